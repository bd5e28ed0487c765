' The jobs of the Technical menu's second half (packaging, revolving, loans, SME, pivots), each opened from the main
' window as the user does, over a project with a loan contract (tender) and an SME contract that the first test seeds.
<Collection("StandInOfItsOwn")>
Public Class MenuTechBTests

    ''' <summary>
    ''' The collection fixture handed to the constructor; tests use it only for `db.Scalar` reads
    ''' that check what a job wrote to the database.
    ''' </summary>
    Private ReadOnly db As StandIn
    ''' <summary>
    ''' Shared across instances: xUnit builds a new instance of the class for every test, so the
    ''' constructor runs once per test, and this flag makes `Seed` run only once in the process.
    ''' </summary>
    Private Shared Seeded As Boolean = False
    ''' <summary>
    ''' Keys of the seeded rows, set by `Seed` and read by the tests to build expected report lines
    ''' and SQL filters.
    ''' </summary>
    Private Shared ProjectID, PartnerID, TenderID, SmeID, Kupac1 As Integer
    ''' <summary>
    ''' February 10 of the current year, the base date of every seeded contract, schedule row,
    ''' posting and decision; e.g. the second repayment falls on `Dan.AddMonths(3)`, May 10.
    ''' </summary>
    Private Shared ReadOnly Dan As New Date(Year(Now), 2, 10)

    Public Sub New(db As StandInOfItsOwn)
        Me.db = db
        ' `Seeded` is set only after `Seed` returns, so a `Seed` that throws leaves the flag False
        ' and the next test's constructor calls `Seed` again.
        If Not Seeded Then Seed()
        Seeded = True
    End Sub

    ' A loan project the administrator may see, with one signed loan contract (its cost, activity, source, town,
    ' partner, unit, a repayment schedule due before today) and an SME contract of project 9 with typed data.
    Private Shared Sub Seed()
        ' Going by its use here, `NewID` inserts a row into the table with the listed columns and
        ' values and returns its key, which the next calls use as a foreign key (this town's
        ' country, the partner's town and so on).
        Dim drzava = StandIn.NewID("tblDrzave", "DrzavaID", "DrzavaNaziv", "TB drzava")
        ' The region "TB kanton" is what the WMS test later expects beside the town in the case
        ' list.
        Dim grad = StandIn.NewID("tblGradovi", "GradID", "GradNaziv, Regija, DrzavaID", "TB grad", "TB kanton", drzava)
        PartnerID = StandIn.NewID("tblPartners", "PartnerID", "PartnerName, PartnerCityID", "TB Zajmoprimac d.o.o.", grad)
        ' Short name "TBPRJ" is the prefix `PrintDates`, `PrintKrediti` and the revolving test
        ' pick the project by; `Krediti` and `Web` are both 1 here, while the due-date test's own
        ' project sets `Web` to 0.
        ProjectID = StandIn.NewID("tblProjects", "ProjectID", "ProjectShortName, ProjectLongNameLoc, ProjectLongNameEng, Krediti, Web", "TBPRJ", "TB projekat", "TB project", 1, 1)
        ' Gives the test user (`gUserID`) access level 2 on the new project; the project combos
        ' and reports of the following tests list this project for that user.
        StandIn.Exec("INSERT INTO dbo.tblUsersProjects (ProjectID, UserID, AccessLevel) VALUES (@p0, @p1, 2)", ProjectID, gUserID)
        Dim obrjed = StandIn.NewID("tblObrJedinice", "ObrJedID", "ObrJedLoc, ObrJedEng", "TB jedinica", "TB unit")
        ' The English names of this group, cost, component and activity are the columns
        ' `PivotIzvoriIIPrintsThePostingsByProject` matches next to the 300,00 posting.
        Dim grupa = StandIn.NewID("tblTroskoviGrupe", "TrosakGrupaID", "TrosakGrupaLoc, TrosakGrupaEng, ProjectID", "TB grupa", "TB group", ProjectID)
        Dim trosak = StandIn.NewID("tblTroskovi", "TrosakID", "TrosakGrupaID, TrosakNazivLOC, TrosakNazivENG", grupa, "TB trosak", "TB cost")
        ' "TB komponenta" is the first column the Pivot and PivotTotal tests expect before the
        ' loan's number and name.
        Dim akt = StandIn.NewID("tblAktivnosti", "AktivnostID", "AktivnostNazivLOC, AktivnostNazivEng, ProjectID", "TB komponenta", "TB component", ProjectID)
        Dim subakt = StandIn.NewID("tblAktivnostiSub", "SubActivnostID", "AktivnostID, SubAktivnostNazivLOC, SubAktivnostNazivENG, ProjectID", akt, "TB aktivnost", "TB activity", ProjectID)
        Dim izvor = StandIn.NewID("tblIzvori", "IzvorID", "ProjectID, IzvorNazivLoc, IzvorNazivEng", ProjectID, "TB izvor", "TB source")
        ' The loan: contracted (`Ugovoreno`) 1000, `PL_Fond` 1200 and `KR_Kamata` 5; the pivots
        ' expect 1.200,00 and 1.000,00, and the loan reports print the 5 after the loan's name.
        TenderID = StandIn.NewID("tblTenderi", "TenderID", "ProjectID, NazivLoc, NazivEng, WBCode, PartnerID, GradID, TrosakID, AktivnostID, ObrJedID, SignedOn, Received, CompletedPlan, Ugovoreno, Aneks, PL_Fond, KR_Privremeni, KR_Metod, KR_VrstaObracuna, KR_Kamata, KR_EurBor, TMPCurrentStatus",
                         ProjectID, "TB kredit", "TB loan", "TB-01", PartnerID, grad, trosak, subakt, obrjed, Dan, Dan, Dan.AddYears(1), 1000, 0, 1200, 0, 1, 1, 5, 0, 1)
        ' Splits the loan over the seeded source with plan 1200 and share 1000; `PivotIzvoriForm`
        ' prints this as "TB izvor / Ugovoreno" and 1.000,00.
        StandIn.Exec("INSERT INTO dbo.tblTenderiPosto (TenderID, IzvorID, [Plan], Posto) VALUES (@p0, @p1, 1200, 1000)", TenderID, izvor)
        ' Schedule row 1 is the pay-out of 1000 on `Dan` with balance 1000; row 2 three months
        ' later repays principal 250 and interest 40, leaving 750. The loan tests rest on these
        ' numbers, e.g. 250 + 40 = 290 in PregledKredita, FMF and the posting test.
        StandIn.Exec("INSERT INTO dbo.tblTenderiOtplatni (TenderID, RBr, Datum, Isplata, Glavnica, Kamata, KNS, Zatvoreno, Balance) VALUES (@p0, 1, @p1, 1000, 0, 0, 0, 0, 1000)", TenderID, Dan)
        StandIn.Exec("INSERT INTO dbo.tblTenderiOtplatni (TenderID, RBr, Datum, Isplata, Glavnica, Kamata, KNS, Zatvoreno, Balance) VALUES (@p0, 2, @p1, 0, 250, 40, 0, 0, 750)", TenderID, Dan.AddMonths(3))

        ' A guarantee document, open (`Zavreno` 0) from `Dan` for a year, which the Documents
        ' report prints beside the partner and "ID-TB kredit".
        StandIn.Exec("INSERT INTO dbo.tblTenderiDokumenti (TenderID, Datum1, Datum2, Opis, Zavreno) VALUES (@p0, @p1, @p2, N'TB garancija', 0)", TenderID, Dan, Dan.AddYears(1))
        ' A second contract of the project marked provisional (`KR_Privremeni` 1) and without
        ' cost, activity or schedule; the Nelogicnosti report is expected to list it and not the
        ' main loan.
        StandIn.Exec("INSERT INTO dbo.tblTenderi (ProjectID, NazivLoc, NazivEng, WBCode, PartnerID, SignedOn, Ugovoreno, Aneks, KR_Privremeni) VALUES (@p0, N'TB privremeni', N'TB provisional', N'TB-02', @p1, @p2, 300, 0, 1)", ProjectID, PartnerID, Dan)
        ' A contract of the fixed project 7 with code "TB-PLRZ";
        ' `OstaloListeReportsTheReportGroups` expects "TB-PLRZ - " followed by its local or
        ' English name.
        StandIn.Exec("INSERT INTO dbo.tblTenderi (ProjectID, NazivLoc, NazivEng, WBCode, PartnerID, SignedOn, Ugovoreno, Aneks, KR_Privremeni) VALUES (7, N'TB fond lokalni', N'TB fund', N'TB-PLRZ', @p0, @p1, 100, 0, 0)", PartnerID, Dan)
        ' The raw inserts above yield no key, so the provisional contract's ID is read back by its
        ' code; `Exec`'s result is used here as the query's single value.
        Dim privremeni = CInt(StandIn.Exec("SELECT MAX(TenderID) FROM dbo.tblTenderi WHERE WBCode = N'TB-02'"))
        StandIn.Exec("INSERT INTO dbo.tblKonta (Konto, KontoTypeID, KontoLoc, KontoEng) VALUES (N'43299', 4, N'TB obaveze', N'TB payables')")
        ' A 300 credit on account 43299 tied to the provisional contract and to the seeded cost,
        ' source and activity; this is the only amount `PivotIzvoriII` is expected to show
        ' (300,00).
        StandIn.Exec("INSERT INTO dbo.tblGkMaster (VNID, Nalog, DatNalog, Konto, ProjectID, PartnerID, DOK, DatDok, DUGUJE, POTRAZUJE, PDVDA, PDVNE, OpisLoc, OpisEng, TRANS, SOE, PDVPovrat, Knjizeno, UgovorID, TrosakID, IzvorID, AktivnostID) " &
             "VALUES (N'TB', 7001, @p0, N'43299', @p1, @p2, N'TB-UF', @p0, 0, 300, 0, 0, N'TB isplata', N'TB payment', 5, 0, 0, 1, @p3, @p4, @p5, @p6)", Dan, ProjectID, PartnerID, privremeni, trosak, izvor, subakt)
        ' A fee decision paid 30 days after its due date (no interest reckoned yet) and one that is not late.
        Kupac1 = StandIn.NewID("tblTenderiKupci", "TenderID", "ProjectID, WBCode, Z_BROJ, NazivLoc, NazivEng, PartnerID, LocationID, Vrsta, Z_NACIN, Z_DATUM, F05_DATUM_DOC, F12_DATUM_DOSTAVA, F16_KAMATA, E_POLUGOD", ProjectID, CStr(Year(Now)), "TB-R-1", "TB kamata jedan", "TB interest one", PartnerID, grad, 0, "TB nacin", Dan, Dan, Dan.AddDays(30), 0, 1)
        ' A second fee decision with no delivery date (`F12_DATUM_DOSTAVA`), so no days late; the
        ' KamataManager list hides it while its filter is on.
        StandIn.NewID("tblTenderiKupci", "TenderID", "ProjectID, WBCode, Z_BROJ, NazivLoc, NazivEng, PartnerID, LocationID, Vrsta, Z_NACIN, Z_DATUM, F16_KAMATA, E_POLUGOD", ProjectID, CStr(Year(Now)), "TB-R-2", "TB kamata dva", "TB interest two", PartnerID, grad, 0, "TB nacin", Dan, 0, 1)
        ' A packaging company reporting packaging (AA) and electrical waste (EE).
        Dim ambalaza = StandIn.NewID("tblPartners", "PartnerID", "PartnerName, PartnerCityID, PartnerJIB", "TB Ambalaza d.o.o.", grad, "4200000000077")
        ' Two register rows of the same packaging partner, one per waste kind; the packaging
        ' register test expects both to merge into one printed line with an X for each kind.
        For Each otpad In {"AA", "EE"}
            StandIn.NewID("tblTenderiKupci", "TenderID", "ProjectID, WBCode, Z_BROJ, NazivLoc, NazivEng, PartnerID, LocationID, Vrsta, A_KAT_OTPAD, A_KATEGORIJA, Z_STATUS, Z_DATUM, E_POLUGOD", ProjectID, CStr(Year(Now)), "TB-A-" & otpad, "TB ambalaza " & otpad, "TB packaging " & otpad, ambalaza, grad, 1, otpad, "01000", "1. Izvještaj zaprimljen u Fond", Dan, 1)
        Next
        StandIn.Exec("INSERT INTO dbo.tblKonta (Konto, KontoTypeID, KontoLoc, KontoEng) VALUES (N'21199', 1, N'TB kupci', N'TB customers')")
        ' Debit 500 and credit 120 against the first fee decision (`UgovorID` = `Kupac1`), so its
        ' open balance is 500 − 120 = 380, the 380,00 that the IOS and legal wizard reports print.
        StandIn.Exec("INSERT INTO dbo.tblGkMaster (VNID, Nalog, DatNalog, Konto, ProjectID, PartnerID, DOK, DatDok, DUGUJE, POTRAZUJE, PDVDA, PDVNE, OpisLoc, OpisEng, TRANS, SOE, PDVPovrat, Knjizeno, UgovorID) " &
             "VALUES (N'TB', 7002, @p0, N'21199', @p1, @p2, N'TB-IF', @p0, 500, 120, 0, 0, N'TB rjesenje', N'TB decision', 0, 0, 0, 1, @p3)", Dan, ProjectID, PartnerID, Kupac1)
        ' Two revolving loans differing in their project kind; the wizard test unchecks
        ' "Industrijski procesi" and expects only the residential one ("TB stambena zgrada") to
        ' remain.
        For Each r In {New Object() {"TB-RV-1", "TB stambena zgrada", "Stambeni objekti", 1500}, New Object() {"TB-RV-2", "TB pogon", "Industrijski procesi", 2500}}
            StandIn.Exec("INSERT INTO dbo.tblRevolving (ProjectID, RedniBroj, BrojProtokola, NazivProjekta, PartnerID, Korisnik, LokacijaID, VrstaKorisnika, VrstaProjekta, KvalifikacijaProjekta, KvalifikacijaPosto, IzvorID, SVE, UGOVORENO) " &
                 "VALUES (@p0, @p1, N'P', @p2, @p3, N'TB Zajmoprimac d.o.o.', @p4, N'Privredne društva', @p5, N'Smanjenje GHG min 20%', 20, @p6, 80, @p7)", ProjectID, r(0), r(1), PartnerID, grad, r(2), izvor, r(3))
        Next
        ' An SME contract of the fixed project 9, signed on `Dan` for 5000; OstaloSME prints its
        ' code, name, partner, "<KM>" and 5000.
        SmeID = StandIn.NewID("tblTenderi", "TenderID", "ProjectID, NazivLoc, NazivEng, WBCode, PartnerID, GradID, SignedOn, Received, Ugovoreno, Aneks, KR_Kamata, KR_EurBor, KR_Privremeni",
                      9, "TB SME ugovor", "TB SME contract", "SME-01", PartnerID, grad, Dan, Dan, 5000, 0, 3, 1, 0)
        ' One typed-data definition per letter group with numbers 111, 222 and 333; the A, B and C
        ' pivots each show only the names starting with their letter.
        For Each t In {New Object() {"A1 TB iznos", 111}, New Object() {"B1 TB broj", 222}, New Object() {"C1 TB ocjena", 333}}
            Dim tip = StandIn.NewID("tblTipDefinicije", "TipID", "ProjectID, TipNazivLoc, TipNazivEng, TipType", 9, t(0), t(0), 0)
            StandIn.Exec("INSERT INTO dbo.tblTipPodaci (TipID, TenderID, Broj, Tekst) VALUES (@p0, @p1, @p2, @p3)", tip, SmeID, t(1), t(0))
        Next
        ' A data row for the fixed type ID 17, which `Seed` does not create itself, attached to
        ' the SME contract with the text "TB mala firma".
        StandIn.Exec("INSERT INTO dbo.tblTipPodaci (TipID, TenderID, Broj, Tekst) VALUES (17, @p0, 0, N'TB mala firma')", SmeID)
    End Sub

    ' ---- pivots ----

    <Fact>
    Public Sub PivotPrintsTheContractsByProject()
        ' Each test opens the main window through a `Ui` harness and disposes it at the end; since
        ' VB ignores case in names, `Ui` inside this block is the local `ui`.
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().PivotToolStripMenuItem)
            CalnoVex.My.MyProject.Forms.PivotForm.cmdPrint.PerformClick()
            Dim text = Ui.PreviewText()
            ' Numbers print with a dot for thousands and a comma for decimals, so plan 1200 and
            ' contract 1000 appear as 1.200,00 and 1.000,00.
            Assert.Matches("TB komponenta \| " & TenderID & " - TB kredit +\| +1\.200,00 \| +1\.000,00", text)
            ' Ends the test as all the others here do: the harness collected no message during the
            ' flow.
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub PivotTotalPrintsPlannedAndContractedValues()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().PivotTotalToolStripMenuItem)
            CalnoVex.My.MyProject.Forms.PivotTotal.cmdPrint.PerformClick()
            Dim text = Ui.PreviewText()
            ' PivotTotal adds two columns after plan and contract; with no invoices the expected
            ' values are 0,00 and then 1.000,00.
            Assert.Matches("TB komponenta \| " & TenderID & " - TB kredit +\| +1\.200,00 \| +1\.000,00 \| +0,00 \| +1\.000,00", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    ' A cleared date falls back to today before the invoiced and paid sums are read.
    <Fact>
    Public Sub PivotTotalRefreshesWithAClearedDate()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().PivotTotalToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.PivotTotal
            ' Emptying the date field before Refresh checks that the form puts today back in it,
            ' compared through `Ui.D`, the same date formatting the other tests type with.
            f.txtNaDan.Text = ""
            f.cmdRefresh.PerformClick()
            Assert.Equal(Ui.D(Today), f.txtNaDan.Text)
            f.cmdPrint.PerformClick()
            Assert.Matches("TB komponenta \| " & TenderID & " - TB kredit +\| +1\.200,00", Ui.PreviewText())
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub PivotIzvoriPrintsTheContractsBySource()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().PivotIzvoriToolStripMenuItem)
            CalnoVex.My.MyProject.Forms.PivotIzvoriForm.cmdPrint.PerformClick()
            ' Pumps the message loop after printing, before the preview text is read.
            Ui.Pump()
            Dim text = Ui.PreviewText()
            Assert.Contains("TB izvor / Ugovoreno", text)
            Assert.Matches(TenderID & " +\| TB kredit \| +1\.000,00", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub PivotIzvoriIIPrintsThePostingsByProject()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().PivotIzvoriIIToolStripMenuItem)
            CalnoVex.My.MyProject.Forms.PivotIzvoriForm2.cmdPrint.PerformClick()
            Dim text = Ui.PreviewText()
            ' Matches by the English names of group, cost, component and activity, the columns
            ' under which the seeded 300 credit is expected.
            Assert.Matches("TB group +\| TB cost +\| TB component +\| TB activity +\| +300,00", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub PivotSmeAShowsTheAValuesAndTheContractTotal()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().AToolStripMenuItem)
            ' The A menu item opens `PivotSMEFrom` for the A group: "A1 TB iznos" and its 111 must
            ' appear, and the B definition must not.
            CalnoVex.My.MyProject.Forms.PivotSMEFrom.cmdPrint.PerformClick()
            Dim text = Ui.PreviewText()
            Assert.Contains("A1 TB iznos", text)
            Assert.Contains("111", text)
            Assert.DoesNotContain("B1 TB broj", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub PivotSmeBShowsTheBValues()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().BToolStripMenuItem)
            CalnoVex.My.MyProject.Forms.PivotSMEFrom.cmdPrint.PerformClick()
            Dim text = Ui.PreviewText()
            Assert.Contains("B1 TB broj", text)
            Assert.DoesNotContain("A1 TB iznos", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub PivotSmeBInEurLeavesTheB0IndicatorsUnconverted()
        ' Adds a definition whose English name starts with B0 and whose local name is "TB
        ' zaposleni", with value 12 on the SME contract; this row is kept only by this test.
        Dim tip = StandIn.NewID("tblTipDefinicije", "TipID", "ProjectID, TipNazivLoc, TipNazivEng, TipType", 9, "TB zaposleni", "B0 TB employees", 0)
        StandIn.Exec("INSERT INTO dbo.tblTipPodaci (TipID, TenderID, Broj, Tekst) VALUES (@p0, @p1, 12, N'TB zaposleni')", tip, SmeID)
        ' The users' own language: the Type column shows the local names, which lack the English B0/B1 prefix.
        Dim before = UserStuff.CurrentUser.Language
        ' `CurrentUser` is shared by every test, so the previous language is saved here and
        ' restored in `Finally`, even when an assertion fails.
        UserStuff.CurrentUser.Language = "Bosanski"
        Try
            Using ui As New Ui
                Ui.Click(Ui.MainWindow().BToolStripMenuItem)
                ' Converting to EUR before printing, the B0 row must still show 12,00,
                ' unconverted.
                CalnoVex.My.MyProject.Forms.PivotSMEFrom.cmdEUR.PerformClick()
                CalnoVex.My.MyProject.Forms.PivotSMEFrom.cmdPrint.PerformClick()
                Dim text = Ui.PreviewText()
                Assert.Matches("TB zaposleni +\| +12,00 \|", text)
                Assert.Empty(ui.Messages)
            End Using
        Finally
            UserStuff.CurrentUser.Language = before
        End Try
    End Sub

    <Fact>
    Public Sub PivotSmeCShowsTheCValues()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().CToolStripMenuItem)
            CalnoVex.My.MyProject.Forms.PivotSMEFrom.cmdPrint.PerformClick()
            Dim text = Ui.PreviewText()
            Assert.Contains("C1 TB ocjena", text)
            Assert.DoesNotContain("B1 TB broj", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    ' ---- the shared date window (SME, loans, projection) ----

    Private Shared Function PrintDates(item As ToolStripMenuItem, Optional odDat As String = Nothing) As String
        ' Helper for the reports sharing the date window: opens it from the given menu item,
        ' selects the project whose name starts with "TBPRJ" (`FindIndex` gives −1, which leaves
        ' the combo with no selection, if none does), sets the period and returns the report's
        ' text.
        Ui.Click(item)
        Dim f = CalnoVex.My.MyProject.Forms.UpitnaDatumiFrom
        f.cboProject.SelectedIndex = f.cboProject.Items.Cast(Of clsComboHolder)().ToList().FindIndex(Function(h) h.Naziv.StartsWith("TBPRJ"))
        ' Without `odDat` the period starts on January 1 of the current year; the loan tests pass
        ' today instead.
        f.txtOdDat.Text = If(odDat, Ui.D(New Date(Year(Now), 1, 1)))
        f.txtDoDat.Text = Ui.D(Now)
        f.cmdPrint.PerformClick()
        Return Ui.ReportText()
    End Function

    <Fact>
    Public Sub OstaloSmeReportsTheSmeContractsSignedInThePeriod()
        Using ui As New Ui
            Dim text = PrintDates(Ui.MainWindow().OstaloSME1ToolStripMenuItem)
            ' The report's columns are tab-separated, so each expected value is wrapped in tabs to
            ' match whole cells.
            Assert.Contains(vbTab & "SME-01" & vbTab & "TB SME contract" & vbTab, text)
            Assert.Contains(vbTab & "TB Zajmoprimac d.o.o." & vbTab & "<KM>" & vbTab & "5000" & vbTab, text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub PregledKreditaReportsTheLoan()
        Using ui As New Ui
            Dim text = PrintDates(Ui.MainWindow().PregledkreditaToolStripMenuItem, Ui.D(Now))
            ' Project, loan ID, name, rate 5, paid out 1000, two zeros, principal 250, interest
            ' 40, 0 and the due total 250 + 40 = 290.
            Assert.Contains("TBPRJ" & vbTab & TenderID & vbTab & "TB kredit" & vbTab & "5" & vbTab & "1000" & vbTab & "0" & vbTab & "0" & vbTab & "250" & vbTab & "40" & vbTab & "0" & vbTab & "290", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub StanjeNaDanReportsTheLoanBalance()
        Using ui As New Ui
            Dim text = PrintDates(Ui.MainWindow().StanjenaDanToolStripMenuItem, Ui.D(Now))
            ' Balance line: paid out 1000, principal 250, interest 40, 0 and remaining 1000 − 250
            ' = 750.
            Assert.Contains(TenderID & vbTab & "TB kredit" & vbTab & "1000" & vbTab & "250" & vbTab & "40" & vbTab & "0" & vbTab & "750", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub FmfReportsTheLoan()
        Using ui As New Ui
            Dim text = PrintDates(Ui.MainWindow().FMFToolStripMenuItem, Ui.D(Now))
            ' FMF keeps only the rate 5, a 0 and the due total 290.
            Assert.Contains("TBPRJ" & vbTab & TenderID & vbTab & "TB kredit" & vbTab & "5" & vbTab & "0" & vbTab & "290", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ProjekcijaReportsTheRepayments()
        Using ui As New Ui
            Dim text = PrintDates(Ui.MainWindow().ProjekcijaToolStripMenuItem)
            ' Only the seeded second instalment's principal and interest (250 and 40) are checked,
            ' as two adjacent tab-wrapped cells.
            Assert.Contains(vbTab & "250" & vbTab & "40" & vbTab, text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    ' ---- loan reports window ----

    Private Shared Function PrintKrediti(item As ToolStripMenuItem, Optional valuta As String = Nothing) As String
        ' Helper for the loan reports window: opens it, selects the TBPRJ project, chooses a
        ' currency only when one is given, sets the end date to today and returns the report text.
        Ui.Click(item)
        Dim f = CalnoVex.My.MyProject.Forms.OptionsKrediti
        f.cboProject.SelectedIndex = f.cboProject.Items.Cast(Of clsComboHolder)().ToList().FindIndex(Function(h) h.Naziv.StartsWith("TBPRJ"))
        If valuta IsNot Nothing Then Ui.Choose(f.cboValuta, valuta)
        f.txtDoDat.Text = Ui.D(Now)
        f.cmdPrint.PerformClick()
        Return Ui.ReportText()
    End Function

    <Fact>
    Public Sub KreditiIzvjestajReportsTheLoanSchedule()
        Using ui As New Ui
            Dim text = PrintKrediti(Ui.MainWindow().KreditiIzvjestajObavPotrToolStripMenuItem)
            Assert.Contains("TB kredit" & vbTab & "TB loan", text)
            ' The schedule's row number prints as 2.0; the row shows pay-out 0, principal 250 and
            ' interest 40.
            Assert.Matches("\t2\.0\t[^\t]*\t0\t250\t40\t", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    ' A foreign currency chosen: the schedule is shown at that currency's rate (2 to the home currency).
    <Fact>
    Public Sub KreditiIzvjestajShowsTheScheduleInTheChosenCurrency()
        ' A GBP rate of 2 dated a year before `Dan`, so it is earlier than the schedule dates.
        StandIn.Exec("INSERT INTO dbo.tblValute (Kurs, Valuta, Datum) VALUES (2, N'GBP', @p0)", Dan.AddYears(-1))
        Using ui As New Ui
            Dim text = PrintKrediti(Ui.MainWindow().KreditiIzvjestajObavPotrToolStripMenuItem, "GBP")
            ' At rate 2 the same row's principal and interest halve: 250 / 2 = 125 and 40 / 2 =
            ' 20.
            Assert.Matches("\t2\.0\t[^\t]*\t0\t125\t20\t", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub DocumentsReportsTheContractDocuments()
        Using ui As New Ui
            Dim text = PrintKrediti(Ui.MainWindow().DocumentsToolStripMenuItem)
            Assert.Contains("TB Zajmoprimac d.o.o." & vbTab & TenderID & "-TB kredit" & vbTab & "TB garancija", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub NelogicnostiReportsTheInconsistencies()
        Using ui As New Ui
            ' The provisional contract must be listed and the complete loan must not.
            Dim text = PrintKrediti(Ui.MainWindow().NelogicnostiToolStripMenuItem)
            Assert.Contains("TB privremeni", text)
            Assert.DoesNotContain("TB kredit", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    ' The loan's plan by due dates (the loan prints window, opened as its callers open it): a paid-out loan of a project
    ' of its own, with repayments in February, on 10 and 31 March and in April, gives one due date for the first
    ' quarter, 31 March, and the next number to April.
    <Fact>
    Public Sub DueDatePlanKeepsTheEntriesOfAQuarterEndMonthUnderOneDueDate()
        ' Two years back, so the whole schedule lies in a past year apart from the seeded one.
        Dim y = Year(Now) - 2
        ' A project of its own, so its schedule does not mix with the TBPRJ loan.
        Dim p = StandIn.NewID("tblProjects", "ProjectID", "ProjectShortName, ProjectLongNameLoc, ProjectLongNameEng, Krediti, Web", "TBDUE", "TB dospjeca", "TB due", 1, 0)
        ' A loan of 300 signed on 10 January with `KR_VrstaObracuna` 3 and rate 5.
        Dim t = StandIn.NewID("tblTenderi", "TenderID", "ProjectID, NazivLoc, NazivEng, WBCode, PartnerID, SignedOn, Ugovoreno, Aneks, KR_Privremeni, KR_Metod, KR_VrstaObracuna, KR_Kamata, KR_EurBor", p, "TB dospjeca", "TB due", "TB-DUE", PartnerID, New Date(y, 1, 10), 300, 0, 0, 1, 3, 5, 0)
        ' Rows are (RBr, date, pay-out, principal): pay-out 300 on 10 Jan; 100 on 10 Feb (RBr 1);
        ' 100 on 10 Mar (RBr 2); 20 on 31 Mar with RBr 0; 80 on 10 Apr (RBr 3). The principals add
        ' up to the 300 paid out.
        For Each r In {New Object() {0, New Date(y, 1, 10), 300, 0}, New Object() {1, New Date(y, 2, 10), 0, 100}, New Object() {2, New Date(y, 3, 10), 0, 100}, New Object() {0, New Date(y, 3, 31), 0, 20}, New Object() {3, New Date(y, 4, 10), 0, 80}}
            StandIn.Exec("INSERT INTO dbo.tblTenderiOtplatni (TenderID, RBr, Datum, Isplata, Glavnica, Kamata, KNS, Zatvoreno, Balance) VALUES (@p0, @p1, @p2, @p3, @p4, 0, 0, 0, 0)", t, r(0), r(1), r(2), r(3))
        Next
        Using ui As New Ui
            ' The prints window is opened by hand: owner set, sender set through `SetPosiljalac`
            ' with the contract ID, then shown and pumped before choosing the report.
            Dim o = CalnoVex.My.MyProject.Forms.OptionsForm
            o.Owner = Ui.MainWindow()
            o.SetPosiljalac("TenderiSingle", t)
            o.Show()
            Ui.Pump()
            o.rb6.Checked = True
            o.cmdPrint.PerformClick()
            Dim text = Ui.ReportText()
            ' First quarter: 100 + 100 + 20 = 220 under one due date, 31 March, numbered 1; the
            ' April 80 follows as number 2.
            Assert.Matches(vbTab & "1" & vbTab & Ui.D(New Date(y, 3, 31)) & "[^\t]*\t\t0\t0\t220\t", text)
            Assert.Matches(vbTab & "2" & vbTab & Ui.D(New Date(y, 4, 10)) & "[^\t]*\t\t0\t0\t80\t", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    ' ---- loan posting ----

    <Fact>
    Public Sub KreditiObracunPostsTheDueInstalment()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().KreditiobracunToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.KreditiObavezePotrazivanjaForm
            ' Posting date today, with journal numbers 7101 for claims and 7102 for obligations,
            ' the first checked below.
            f.txtDatum.Text = Ui.D(Now)
            f.txtNalogPotrazivanja.Text = "7101"
            f.txtNalogObaveza.Text = "7102"
            ' The program names the posted journals and asks whether to print them: not now.
            ui.OnDialog("YesNoForm", Sub(d) CType(d, YesNoForm).cmdNe.PerformClick())
            f.cmdPost.PerformClick()
            ' Journal 7101's debits for the loan must equal the due instalment, principal 250 plus
            ' interest 40.
            Assert.Equal(250.0 + 40.0, CDbl(db.Scalar("SELECT SUM(DUGUJE) FROM dbo.tblGkMaster WHERE NALOG = 7101 AND UgovorID = " & TenderID)))
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    ' ---- repayment plans made on the tender screen ----

    ' A loan of the project with no annex and no Libor date, opened from Technical > Tenders: 6.000 paid out on
    ' 15 December (and 3.000 on each later day given), its plan made on the loan's page by the method, in 4 monthly
    ' payments at 6 % from 1 January.
    Private Shared Function Plan(ui As Ui, code As String, metod As String, godina As Integer, ParamArray kasnije() As Date) As TenderSingleForm
        ' Inserts the contract with `code` as its names and WB code; the list row is then found by
        ' that code. Each caller passes its own code and year, so the plans' rows and dates stay
        ' apart.
        StandIn.Exec("INSERT INTO dbo.tblTenderi (ProjectID, NazivLoc, NazivEng, WBCode, SignedOn, Aneks) VALUES (@p0, @p1, @p1, @p1, @p2, 0)", ProjectID, code, Dan)
        Ui.Click(Ui.MainWindow().TendersToolStripMenuItem)
        Dim list = CalnoVex.My.MyProject.Forms.TenderiForm
        Ui.SelectRow(list.LV, code)
        list.cmdModify.PerformClick()
        ' Pumped after Modify, and again after switching to the loan tab, before the loan buttons
        ' are used.
        Ui.Pump()
        Dim f = CalnoVex.My.MyProject.Forms.TenderSingleForm
        f.TabControl1.SelectedTab = f.TabPage5
        Ui.Pump(50)
        ' First pay-out: 6000 on 15 December of `godina`, entered with New then stored with
        ' Modify.
        f.cmdNewKredit.PerformClick()
        f.txtKR_Datum.Text = Ui.D(New Date(godina, 12, 15))
        f.txtKR_Isplata.Text = "6000"
        f.cmdModifyKredit.PerformClick()
        ' Each extra date adds a 3000 pay-out the same way, e.g. two dates give 6000 + 3000 + 3000
        ' = 12000.
        For Each d In kasnije
            f.cmdNewKredit.PerformClick()
            f.txtKR_Datum.Text = Ui.D(d)
            f.txtKR_Isplata.Text = "3000"
            f.cmdModifyKredit.PerformClick()
        Next
        Ui.Choose(f.cboMetod, metod)
        f.cboGlavnica.SelectedIndex = 3
        f.txtNoPayments.Text = "4"
        f.txtKamata.Text = "6"
        f.txtPrvaGlavnica.Text = Ui.D(New Date(godina + 1, 1, 1))
        ' Interest starts on the same date as the principal, January 1 of the next year, 17 days
        ' after the 15 December pay-out.
        f.txtPrvaKamata.Text = f.txtPrvaGlavnica.Text
        ' The confirmation is answered Yes before Refresh is clicked, so the plan is made.
        ui.OnDialog("YesNoForm", Sub(d) CType(d, YesNoForm).cmdDa.PerformClick())
        f.cmdRefreshKredit.PerformClick()
        Ui.Pump()
        Return f
    End Function

    <Fact>
    Public Sub PlanOfALoanWithoutAnnexOrLiborDateIsMade()
        Using ui As New Ui
            Dim f = Plan(ui, "TB-PLAN-D", "Declining Balance", Year(Now) + 1)
            ' The pay-out, the 4 instalments and the totals' two rows; all 6.000 repaid.
            Assert.Equal({"0", "1", "2", "3", "4", " ", " "}, Ui.Texts(f.LVKrediti, 1))
            ' Column 4 holds principal, and its last row, the totals, equals the 6000 paid out.
            Assert.Equal(FormatNumber(6000, 2), Ui.Texts(f.LVKrediti, 4).Last())
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub SimplePlanHasItsInstalments()
        Using ui As New Ui
            Dim f = Plan(ui, "TB-PLAN-S", "Simple", Year(Now) + 2)
            ' The annuity's principal parts at 0,5 % a month; the first interest the screen reckons for the 17 days since
            ' the pay-out.
            Assert.Equal(7, f.LVKrediti.Items.Count)
            ' Annuity at 6 % / 12 = 0,5 % a month: 6000 × 0,005 = 30 of interest, so the first
            ' principal is 1518,80 − 30 = 1488,80; the four parts add up to 6000.
            Assert.Equal({0, 1488.8, 1496.24, 1503.72, 1511.24}, Ui.Texts(f.LVKrediti, 4).Take(5).Select(Function(t) CDbl(t)))
            ' First interest 6000 × 6 % × 17 / 360 = 17; then 4511,20 × 0,005 = 22,56, 3014,96 ×
            ' 0,005 = 15,07 and 1511,24 × 0,005 = 7,56.
            Assert.Equal({0, 17, 22.56, 15.07, 7.56}, Ui.Texts(f.LVKrediti, 5).Take(5).Select(Function(t) CDbl(t)))
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    ' Three pay-outs, with an instalment between each two: all four instalments come and repay all 12.000.
    <Theory>
    <InlineData("TB-PLAN-3D", "Declining Balance")>
    <InlineData("TB-PLAN-3S", "Simple")>
    Public Sub PlanOfThreePayOutsRepaysThemAllInItsFourInstalments(code As String, metod As String)
        Using ui As New Ui
            Dim godina = Year(Now) + 4
            ' Pay-outs on 15 Dec, 15 Jan and 15 Feb, with instalments from 1 Jan, so one
            ' instalment falls between each two pay-outs.
            Plan(ui, code, metod, godina, New Date(godina + 1, 1, 15), New Date(godina + 1, 2, 15))
            ' Counts and sums schedule rows that repay principal (no pay-out, nonzero `Glavnica`)
            ' of the contract found by its code.
            Dim rate = Function(sql As String) StandIn.Exec(sql & " FROM dbo.tblTenderiOtplatni WHERE Isplata = 0 AND Glavnica <> 0 AND TenderID = (SELECT TenderID FROM dbo.tblTenderi WHERE WBCode = @p0)", code)
            Assert.Equal(4, CInt(rate("SELECT COUNT(*)")))
            ' All three pay-outs repaid: 6000 + 3000 + 3000 = 12000.
            Assert.Equal(12000.0, CDbl(rate("SELECT SUM(Glavnica)")))
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ProjekcijaReportsAPlanMadeOnTheScreen()
        Using ui As New Ui
            Dim godina = Year(Now) + 3
            Plan(ui, "TB-PLAN-P", "Flat", godina)
            Dim text = PrintDates(Ui.MainWindow().ProjekcijaToolStripMenuItem)
            ' Its half year: 4 x 1.500 of principal and 4 x 30 of interest, the first reckoned anew for 17 days; no fee.
            Assert.Contains(godina + 1 & "-I" & vbTab & "6000" & vbTab & "107" & vbTab & "0" & vbTab & "6107" & vbTab, text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    ' ---- other Technical jobs ----

    <Fact>
    Public Sub OstaloListeReportsTheReportGroups()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().OstaloListeToolStripMenuItem)
            Dim text = Ui.ReportText()
            ' The report shows each group name in the current user's language, so the expected
            ' text follows it.
            Assert.Contains("TB-PLRZ - " & If(UserStuff.CurrentUser.Language = "English", "TB fund", "TB fond lokalni"), text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub


    Private Shared Sub Pick(cbo As ComboBox, prefix As String)
        ' `CStr` lets the prefix test run on `Naziv` whatever its type; with no match `FindIndex`
        ' gives −1 and nothing is selected.
        cbo.SelectedIndex = cbo.Items.Cast(Of clsComboHolder)().ToList().FindIndex(Function(h) CStr(h.Naziv).StartsWith(prefix))
    End Sub

    <Fact>
    Public Sub KamateManagerListsTheLateDecisionsAndAllWithoutTheFilter()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().ToolStripMenuItemKamateManager)
            Dim f = CalnoVex.My.MyProject.Forms.KamataManager
            ' `Ui.Rows` joins each row's cells with "|"; the first decision was delivered `Dan` +
            ' 30 days, so its days-late cell is 30.
            Assert.Contains(Ui.Rows(f.LV), Function(r) r.Contains("TB kamata jedan") AndAlso r.Contains("|30|"))
            Assert.DoesNotContain(Ui.Rows(f.LV), Function(r) r.Contains("TB kamata dva"))
            ' With the filter off, the decision that is not late appears too.
            f.chkFilter.Checked = False
            Ui.Pump()
            Assert.Contains(Ui.Rows(f.LV), Function(r) r.Contains("TB kamata dva"))
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub IosFzoPrintsThePartnersOpenBalance()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().IOSFZOToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.UpitnaIOSFZO
            f.txtStanjeNaDan.Text = Ui.D(Now)
            f.txtSifra.Text = CStr(PartnerID)
            f.rbPrikaziSavPromet.Checked = True
            f.cmdPrint.PerformClick()
            Dim text = Ui.PreviewText()
            ' Account 21199, decision name and code, `Kupac1` and the open 500 − 120 = 380,00.
            Assert.Matches("21199 +TB kamata jedan TB-R-1 +" & Kupac1 & " +380,00", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    ' Answers an open-file dialog as the user does: types the file's name and presses Open.
    Private Shared Sub OpenFile(d As Form, name As String)
        ' The file-name box is the empty plain `ComboBox`; the exact type check skips any subclass
        ' of `ComboBox` on the dialog.
        d.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.Text = "").Text = name
        d.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
    End Sub

    <Fact>
    Public Sub CarinaImportsTheCsvRowsWithATaxNumberAndPrintsThem()
        ' A GUID in "N" format makes a unique name in the temp folder.
        Dim csv = Path.Combine(Path.GetTempPath(), "tb-carina-" & Guid.NewGuid().ToString("N") & ".csv")
        ' Semicolon-separated with a header; the third row has no JIB. "1.250" is expected to be
        ' read as 1250, since the imported sum is 1250 + 300 = 1550.
        File.WriteAllLines(csv, {"JIB;Uvoznik;Mjesto;Tarifa;Kolicina", "4200000000091;TB Uvoz;Mostar;4819;1.250", "4200000000092;TB Trgovina;Tuzla;3923;300", ";TB Bez JIB;Zenica;3923;50"})
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().AmbalazaEECarinaToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.CarinaEEImportForm
            f.cboJet.SelectedIndex = 3
            ' The handler is registered before Browse because the open dialog appears during that
            ' click.
            ui.OnDialog("Open CSV file", Sub(d) OpenFile(d, csv))
            f.cmdBrowse.PerformClick()
            ' Only the two rows with a tax number reach the list.
            Assert.Equal(2, f.LV.Items.Count)
            f.cmdImport.PerformClick()
            Assert.Equal(1550, CInt(db.Scalar("SELECT SUM(Kolicina) FROM dbo.tblCarinaEEPodaci WHERE Godina = " & Year(Now))))
            f.cmdPrint.PerformClick()
            Dim text = Ui.PreviewText()
            ' Importer names print with their spaces removed ("TBUvoz").
            Assert.Matches("4200000000091 +TBUvoz +Mostar +4819 +1\.250,00", text)
            Assert.Matches("4200000000092 +TBTrgovina +Tuzla +3923 +300,00", text)
            Assert.DoesNotContain("TBBezJIB", text)
            Assert.Empty(ui.Messages)
        End Using
        File.Delete(csv)
    End Sub

    <Fact>
    Public Sub RevolvingEntersTwoLoansAndRefusesOneWithoutAName()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().RevolvingToolStripMenuItem1)
            Dim f = CalnoVex.My.MyProject.Forms.RevolvingForm
            ' The third, empty name must be refused with one message, checked by `Assert.Single`,
            ' while the first two are saved.
            For Each naziv In {"TB solarni krov", "TB toplotna pumpa", ""}
                f.cmdNew.PerformClick()
                Ui.Pump()
                Dim s = CalnoVex.My.MyProject.Forms.RevolvingSingle
                Pick(s.cboProject, "TBPRJ")
                Pick(s.cboPartner, "TB Zajmoprimac")
                Pick(s.cboLokacija, "TB grad")
                Pick(s.cboIzvor, "TB")
                s.txtNaziv.Text = naziv
                s.txtUgovoreno.Text = "1000"
                s.cmdSave.PerformClick()
                Ui.Pump()
            Next
            Assert.Single(ui.Messages)
            Assert.Contains(Ui.Rows(f.LV), Function(r) r.Contains("TB solarni krov"))
            Assert.Contains(Ui.Rows(f.LV), Function(r) r.Contains("TB toplotna pumpa"))
            Assert.Equal(2, CInt(db.Scalar("SELECT COUNT(*) FROM dbo.tblRevolving WHERE NazivProjekta IN (N'TB solarni krov', N'TB toplotna pumpa')")))
        End Using
    End Sub

    <Fact>
    Public Sub RevolvingWizardPrintsTheLoansOfTheCheckedKinds()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().RevolvingWizardToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.RevolvingWizard
            ' Unchecking this kind must leave out the seeded "TB pogon" loan of that kind.
            f.LVVrsteProjekta.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = "Industrijski procesi").Checked = False
            f.cmdPrint.PerformClick()
            Dim text = Ui.PreviewText()
            Assert.Contains("TB stambena zgrada", text)
            Assert.DoesNotContain("TB pogon", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub AmbalazaPregledPrintsTheRegisterWithBothWasteKindsOnOneLine()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().AmbalazaPregledToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.AmbazalaWizard
            f.cmdPrint.PerformClick()
            ' `Single` also checks that the partner's AA and EE rows gave exactly one line.
            Dim line = Ui.ReportText().Split(CChar(vbLf)).Single(Function(l) l.Contains("TB Ambalaza d.o.o."))
            ' One X per waste kind on the partner's line, after "Uvoznik " and its JIB.
            Assert.Contains(vbTab & "Uvoznik " & vbTab & "4200000000077" & vbTab & "X" & vbTab & "X" & vbTab & ".", line)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub AmbalazaPregledPrintsTheElectricalWasteRegister()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().AmbalazaPregledToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.AmbazalaWizard
            f.rbROEE.Checked = True
            f.cmdPrint.PerformClick()
            Assert.Contains("TB Ambalaza d.o.o.", Ui.ReportText())
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub AmbPravnaWizardPrintsTheDecisionsWithTheirBalance()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().AmbPravnaZizzardToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.PravnaWizardForm
            f.txtStanjeNaDan.Text = Ui.D(Now)
            f.cmdPrint.PerformClick()
            Dim text = Ui.PreviewText()
            ' The date is regex-escaped because its formatted text may hold characters a regex
            ' treats as special; debit 500,00 and credit 120,00 come before the balance 380,00.
            Assert.Matches("TB Zajmoprimac d\.o\.o\. +TB +TB-R-1 +" & System.Text.RegularExpressions.Regex.Escape(Ui.D(Dan)) & " +500,00 +120,00 [^\n]* +380,00", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ImportObmetroListsTheReportsOfAFolderAndImportsAPackagingReport()
        Dim folder = Path.Combine(Path.GetTempPath(), "tb-obmetro-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        ' One packaging report whose reporter ID matches the seeded packaging partner's JIB, for
        ' January 1 to June 30, with 120 imported of category 150101.
        File.WriteAllText(Path.Combine(folder, "PAC_TB_0001.xml"),
            "<report><reporter><full-name>TB Ambalaza d.o.o.</full-name><id-number>4200000000077</id-number>" &
            "<business-activity-code>22.22</business-activity-code><business-activity-name>TB proizvodnja</business-activity-name>" &
            "<authorized-person>TB Osoba</authorized-person><function>direktor</function><phone-number>033 000 000</phone-number></reporter>" &
            "<operator><full-name>TB Operater</full-name><id-number>4200000000099</id-number><phone-number>033 111 111</phone-number></operator>" &
            "<period-from>" & Year(Now) & "-01-01</period-from><period-to>" & Year(Now) & "-06-30</period-to><document-year>" & Year(Now) & "</document-year>" &
            "<items><item><initial-amount>0</initial-amount><imported-amount>120</imported-amount><manufactured-amount>0</manufactured-amount>" &
            "<exported-amount>0</exported-amount><fbih-non-reusable-amount>120</fbih-non-reusable-amount><rs-non-reusable-amount>0</rs-non-reusable-amount>" &
            "<bd-non-reusable-amount>0</bd-non-reusable-amount><fbih-reusable-amount>0</fbih-reusable-amount><rs-reusable-amount>0</rs-reusable-amount>" &
            "<final-amount>0</final-amount><packaged-waste-category><code>150101</code></packaged-waste-category></item></items></report>")
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().ImportObmetroToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.ObmetroImport2
            f.txtPath.Text = folder
            ' The folder dialog is closed with OK, and the list then shows the file typed into the
            ' path field.
            ui.OnDialog("Browse For Folder", Sub(d) d.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick())
            f.cmdBrowse.PerformClick()
            Ui.Pump()
            ' The first three cells are the file name, the reporter and the period from–to.
            Assert.Equal("PAC_TB_0001.xml|TB Ambalaza d.o.o.|" & Ui.D(New Date(Year(Now), 1, 1)) & " - " & Ui.D(New Date(Year(Now), 6, 30)), String.Join("|", Ui.Rows(f.LV).Single().Split("|"c).Take(3)))
            f.LV.Items(0).Checked = True
            f.cmdImport.PerformClick()
            ' The imported row is found by the file name without its extension; its `A_PAPIR_UU`
            ' takes the 120.
            Assert.Equal(120, CInt(db.Scalar("SELECT A_PAPIR_UU FROM dbo.tblTenderiKupci WHERE OBMETRO = N'PAC_TB_0001'")))
            Assert.Equal("TB Ambalaza d.o.o.", db.Scalar("SELECT p.PartnerName FROM dbo.tblTenderiKupci k INNER JOIN dbo.tblPartners p ON p.PartnerID = k.PartnerID WHERE k.OBMETRO = N'PAC_TB_0001'"))
        End Using
        ' Cleanup runs only after the `Using` block ends normally.
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub WmsEntersTwoCasesAndListsThemWithTheirPartners()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().WMSToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.WMSPredmetiForm
            ' For each partner a case is entered with the first year, a period and an authorised
            ' person, then stored with `cmdDelete`, as the two rows counted below show.
            For Each partner In {"TB Ambalaza d.o.o.", "TB Zajmoprimac d.o.o."}
                f.cmdNew.PerformClick()
                f.cboGodina.SelectedIndex = 0
                Pick(f.cboPartner, partner)
                f.txtPeriod.Text = "I-" & Year(Now)
                f.txtOvlastenoLice.Text = "TB Osoba"
                f.cmdDelete.PerformClick()
            Next
            ' After storing, the edit panel is hidden.
            Assert.False(f.PNL.Visible)
            ' A listed case shows the year from the combo's first item, the partner, its town and
            ' the town's region.
            Assert.Contains(Ui.Rows(f.LV), Function(r) r.Contains("|" & f.cboGodina.Items(0).ToString() & "|TB Ambalaza d.o.o.|TB grad|TB kanton|"))
            Assert.Contains(Ui.Rows(f.LV), Function(r) r.Contains("|TB Zajmoprimac d.o.o.|TB grad|"))
            Assert.Equal(2, CInt(db.Scalar("SELECT COUNT(*) FROM dbo.wmsPredmeti WHERE OVLASTENOLICE = N'TB Osoba'")))
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub WmsShowsTheCodeOfItem11AsSaved()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().WMSToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.WMSPredmetiForm
            f.cmdNew.PerformClick()
            f.cboGodina.SelectedIndex = 0
            Pick(f.cboPartner, "TB Ambalaza d.o.o.")
            f.txtOvlastenoLice.Text = "TB Jedanaest"
            f.cmdDelete.PerformClick()
            ' Reads the new case's ID so the same row can be selected again in the list.
            Dim id = CStr(db.Scalar("SELECT ID FROM dbo.wmsPredmeti WHERE OVLASTENOLICE = N'TB Jedanaest'"))
            Ui.SelectRow(f.LV, id)
            f.cmdModify.PerformClick()
            ' Item 11's codes are typed with `chkF2C` checked, stored, and the case reopened to
            ' check that both codes came back.
            f.chkF2C.Checked = True
            f.txtIII_02_10_S.Text = "150110"
            f.txtIII_02_11_S.Text = "150111"
            f.cmdDelete.PerformClick()
            Ui.SelectRow(f.LV, id)
            f.cmdModify.PerformClick()
            Assert.Equal("150110", f.txtIII_02_10_S.Text)
            Assert.Equal("150111", f.txtIII_02_11_S.Text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

End Class
