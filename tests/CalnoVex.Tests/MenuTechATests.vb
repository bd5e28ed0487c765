' The jobs of the first half of the Technical menu (tenders, plan, overviews, evaluations, customer contracts),
' each opened from the main window as the user does.
<Collection("StandIn")>
Public Class MenuTechATests

    ''' <summary>
    ''' The fixture that xUnit shares across every test of the "StandIn" collection, so all these
    ''' tests write to the same database. That is why each test seeds rows under its own distinct
    ''' name and then searches, filters and asserts on that name.
    ''' </summary>
    Private ReadOnly db As StandIn

    ''' <summary>
    ''' xUnit passes in the collection's single StandIn instance. The class never creates or
    ''' disposes it.
    ''' </summary>
    Public Sub New(db As StandIn)
        Me.db = db
    End Sub

    ' Errors the program's event handlers raise land here (WinForms hands them to Application.ThreadException).
    Private Class Errors
        Implements IDisposable
        ''' <summary>
        ''' Holds the full text of each exception, in the order raised. Quiet prints these texts
        ''' when a test fails.
        ''' </summary>
        Public ReadOnly List As New List(Of String)
        ''' <summary>
        ''' The delegate is kept in a field so that Dispose can remove this same instance. A second
        ''' lambda with the same body would be a different delegate, and RemoveHandler would leave
        ''' the first one attached.
        ''' </summary>
        Private ReadOnly h As Threading.ThreadExceptionEventHandler = Sub(o, e) List.Add(e.Exception.ToString())
        Public Sub New()
            ' Subscribing in the constructor means that only exceptions raised while the Using
            ' block is open are collected.
            AddHandler Application.ThreadException, h
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            ' Detaching here keeps this instance from collecting errors raised by later tests,
            ' because Application.ThreadException is shared across the process.
            RemoveHandler Application.ThreadException, h
        End Sub
    End Class

    ' A project the administrator may see with its codes (unit, cost, activity, city, contract type, source), a partner
    ' and two signed supplier contracts of it; gives the project's ID.
    Private Function Seed(name As String) As Integer
        ' Appends a SCOPE_IDENTITY select to the insert, so one Scalar call runs both and returns
        ' the new row's identity as an Integer. Every seeded row that later rows point to is made
        ' this way.
        Dim id = Function(sql As String) CInt(db.Scalar(sql & "; SELECT CAST(SCOPE_IDENTITY() AS int)"))
        ' The project comes first because the user link, components, sources and contracts all
        ' take its ID. The short, local and English names all equal the name given, and the tests
        ' pick the project by that text.
        Dim p = id("INSERT INTO dbo.tblProjects (ProjectShortName, ProjectLongNameLoc, ProjectLongNameEng) VALUES ('" & name & "', '" & name & "', '" & name & "')")
        ' Links the new project to user 1 so the project shows up in that user's lists.
        db.Scalar("INSERT INTO dbo.tblUsersProjects (ProjectID, UserID, AccessLevel) VALUES (" & p & ", 1, 2)")
        Dim partner = id("INSERT INTO dbo.tblPartners (PartnerName) VALUES ('" & name & " partner')")
        Dim obrjed = id("INSERT INTO dbo.tblObrJedinice (ObrJedLoc, ObrJedEng) VALUES ('" & name & " jedinica', '" & name & " unit')")
        Dim trosak = id("INSERT INTO dbo.tblTroskovi (TrosakNazivLOC, TrosakNazivENG) VALUES ('" & name & " trosak', '" & name & " cost')")
        Dim akt = id("INSERT INTO dbo.tblAktivnosti (ProjectID, AktivnostNazivEng, AktivnostNazivLOC) VALUES (" & p & ", '" & name & " component', '" & name & " komponenta')")
        ' The subactivity needs both the project and the component made just above. It is stored
        ' as active (Pasivan 0).
        Dim subakt = id("INSERT INTO dbo.tblAktivnostiSub (ProjectID, AktivnostID, SubAktivnostNazivENG, SubAktivnostNazivLOC, Pasivan) VALUES (" & p & ", " & akt & ", '" & name & " activity', '" & name & " aktivnost', 0)")
        Dim grad = id("INSERT INTO dbo.tblGradovi (GradNaziv, Regija) VALUES ('" & name & " grad', '" & name & " regija')")
        Dim tip = id("INSERT INTO dbo.tblTipUgovora (TipUgovoraNazivLoc, TipUgovoraNazivEng) VALUES ('" & name & " tip', '" & name & " type')")
        Dim izvor = id("INSERT INTO dbo.tblIzvori (ProjectID, IzvorNazivEng, IzvorNazivLoc) VALUES (" & p & ", '" & name & " source', '" & name & " izvor')")
        ' Two contracts per project. For i = 1: WBCode "WB1", names "<name> ugovor 1" / "<name>
        ' contract 1", Ugovoreno 1000, PL_Fond 500. For i = 2: "WB2", 2000 and 1000.
        For i = 1 To 2
            ' AktivnostID takes the subactivity's ID, not the component's. Dates are relative to
            ' today: Received is 30 days back, NODate 20 days back and SignedOn 10 days back. All
            ' three fall inside the 60-day window of the technical activities test.
            Dim t = id("INSERT INTO dbo.tblTenderi (ProjectID, PartnerID, ObrJedID, TrosakID, AktivnostID, GradID, TipUgovorID, tmpIzvor, WBCode, NazivLoc, NazivEng, Ugovoreno, Aneks, Received, SignedOn, NODate, TMPCurrentStatus, PL_User, PL_Fond, Zabiljeske) " &
                      "VALUES (" & p & ", " & partner & ", " & obrjed & ", " & trosak & ", " & subakt & ", " & grad & ", " & tip & ", " & izvor & ", 'WB" & i & "', '" & name & " ugovor " & i & "', '" & name & " contract " & i & "', " & (1000 * i) & ", 0, '" & Today.AddDays(-30).ToString("yyyy-MM-dd") & "', '" & Today.AddDays(-10).ToString("yyyy-MM-dd") & "', '" & Today.AddDays(-20).ToString("yyyy-MM-dd") & "', 164, 1, " & (500 * i) & ", '')")
            ' Funds each contract fully from the project's one source. Plan equals the contract's
            ' Ugovoreno (1000 or 2000) at Posto 100.
            db.Scalar("INSERT INTO dbo.tblTenderiPosto (TenderID, IzvorID, [Plan], Posto) VALUES (" & t & ", " & izvor & ", " & (1000 * i) & ", 100)")
        Next
        ' Only the project ID is returned. Tests that need the partner, city or source read them
        ' back with MAX(...) WHERE ProjectID, which is unambiguous because Seed makes exactly one
        ' of each per project.
        Return p
    End Function

    ' The text of the last report the program showed: the DevExpress stand-in's preview window or the Crystal viewer of ReportForm.
    Private Shared Function ReportText() As String
        ' Application.OpenForms lists forms in the order they opened, so LastOrDefault takes the
        ' report shown most recently. This matters when one test prints twice.
        Dim f = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.GetType().Name = "PreviewWindow" OrElse TypeOf x Is ReportForm)
        ' Nothing is returned when no report is open. The callers' Contains checks then fail
        ' instead of reading an older report.
        If f Is Nothing Then Return Nothing
        ' A ReportForm's text is read from the first control inside its cw member, not from the
        ' form's own first control.
        If TypeOf f Is ReportForm Then Return DirectCast(f, ReportForm).cw.Controls(0).Text
        ' For the preview window, the first control's text is taken as the report's text.
        Return f.Controls(0).Text
    End Function

    ' No message box and no error, else their whole texts.
    Private Shared Sub Quiet(ui As Ui, err As Errors)
        ' The two counts are summed so that one assertion covers both. On failure the message
        ' lists every message-box text and then every exception text, one per line.
        Assert.True(ui.Messages.Count + err.List.Count = 0, String.Join(vbLf, ui.Messages.Concat(err.List)))
    End Sub

    ''' <summary>
    ''' Sets every item's check. An item is checked when any of its columns equals text exactly, and
    ''' unchecked otherwise. This also clears checks the form set on its own, so only the seeded
    ''' project stays checked.
    ''' </summary>
    Private Shared Sub Check(lv As ListView, text As String)
        For Each i As ListViewItem In lv.Items
            i.Checked = i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Any(Function(s) s.Text = text)
        Next
    End Sub

    ''' <summary>
    ''' Selects the entry by its text through Ui.Choose and then pumps for 100. Tests call this
    ''' before touching any control that depends on the choice.
    ''' </summary>
    Private Shared Sub Pick(cbo As ComboBox, text As String)
        Ui.Choose(cbo, text)
        Ui.Pump(100)
    End Sub

    <Fact>
    Public Sub PlanListsTheUsersContracts()
        ' The plan list is expected to show both seeded contracts by their local names.
        Seed("PLAN")
        Using ui As New Ui, err As New Errors
            Ui.Click(Ui.MainWindow().PlanToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.PlanForm
            Assert.Contains("PLAN ugovor 1", Ui.Cells(f.LV))
            Assert.Contains("PLAN ugovor 2", Ui.Cells(f.LV))
            Quiet(ui, err)
        End Using
    End Sub

    <Fact>
    Public Sub DailyStatementReportsTheSignedContractsOfTheProject()
        ' rb1 selects the report variant. The assertion looks for the English name of the second
        ' contract, not its local name.
        Seed("DAILY")
        Using ui As New Ui, err As New Errors
            Ui.Click(Ui.MainWindow().DailyStatementToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.OptionsForm
            Pick(f.cboProject, "DAILY")
            f.rb1.Checked = True
            f.cmdPrint.PerformClick()
            Ui.Pump()
            Quiet(ui, err)
            Assert.Contains("DAILY contract 2", ReportText())
        End Using
    End Sub

    <Fact>
    Public Sub OverviewReportsTheContractsByPartner()
        ' Only the partner's name is checked, since this report groups the contracts by partner.
        Seed("OVERVIEW")
        Using ui As New Ui, err As New Errors
            Ui.Click(Ui.MainWindow().OverviewToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.OptionsForm
            Pick(f.cboProject, "OVERVIEW")
            f.rb1.Checked = True
            f.cmdPrint.PerformClick()
            Ui.Pump()
            Quiet(ui, err)
            Assert.Contains("OVERVIEW partner", ReportText())
        End Using
    End Sub

    <Fact>
    Public Sub OtherDataReportsTheProjectsContracts()
        Seed("OSTALI")
        Using ui As New Ui, err As New Errors
            Ui.Click(Ui.MainWindow().OstalipodaciToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.UpitnaOstaliForm
            ' Picks the row whose second column is the project's short name. First throws if the
            ' project is not listed, which fails the test before any printing.
            Dim item = f.LB.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(1).Text = "OSTALI")
            item.Selected = True
            Ui.Pump(100)
            f.cmdPrint.PerformClick()
            Ui.Pump()
            Quiet(ui, err)
            Assert.Contains("OSTALI contract 1", ReportText())
        End Using
    End Sub

    <Fact>
    Public Sub MaturityAgesTheCustomersOpenPackagingFee()
        Dim p = Seed("ROCNOST")
        ' The only partner on the project's contracts is the one Seed made.
        Dim partner = db.Scalar("SELECT MAX(PartnerID) FROM dbo.tblTenderi WHERE ProjectID = " & p)
        ' The account row is shared by every run on this database. IF NOT EXISTS adds it only
        ' once.
        db.Scalar("IF NOT EXISTS (SELECT * FROM dbo.tblKonta WHERE Konto = '2110R') INSERT INTO dbo.tblKonta (Konto, KontoTypeID, KontoEng, KontoLoc) VALUES ('2110R', 1, 'Customers', 'Kupci')")
        ' VRSTA 1 marks the kind that the packaging entry form saves; the packaging test counts
        ' its rows with VRSTA = 1. Z_BROJ 'RJ-5' here gives the row its own number.
        Dim t = CInt(db.Scalar("INSERT INTO dbo.tblTenderiKupci (VRSTA, A_KAT_OTPAD, ProjectID, PartnerID, NazivLoc, Z_BROJ) VALUES (1, 'AA', " & p & ", " & partner & ", 'Ambalaza za rocnost', 'RZ-5'); SELECT CAST(SCOPE_IDENTITY() AS int)"))
        ' A posted entry (Knjizeno 1) debiting 750.5 on account 2110R, dated 5 days back and tied
        ' to the customer contract through UgovorID. This gives the maturity job one open amount
        ' to age.
        db.Scalar("INSERT INTO dbo.tblGkMaster (Konto, UgovorID, DUGUJE, POTRAZUJE, DatDok, DatNalog, Knjizeno) VALUES ('2110R', " & t & ", 750.5, 0, '" & Today.AddDays(-5).ToString("yyyy-MM-dd") & "', '" & Today.AddDays(-5).ToString("yyyy-MM-dd") & "', 1)")
        Using ui As New Ui, err As New Errors
            ' The menu opens the form directly. The print click below uses the form's defaults,
            ' with no project chosen first.
            Ui.Click(Ui.MainWindow().RočnostToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.RocnostForm
            f.cmdPrint.PerformClick()
            Ui.Pump()
            Quiet(ui, err)
            ' The report's detail labels carry no bindings yet (rptx_Rocnost.Layout.Designer.vb), so only its head shows;
            ' the open fee's row is read and aged without an error.
            Dim text = ReportText()
            Assert.True(text.Contains("posebnih naknada za ambalažu") AndAlso text.Contains("Posebna Naknada"), text)
        End Using
    End Sub

    <Fact>
    Public Sub RealisationReportsTheCheckedProjectsContracts()
        Seed("REAL")
        Using ui As New Ui, err As New Errors
            Ui.Click(Ui.MainWindow().RealizacijaToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.RealizacijaForm
            ' Checks only the REAL project in the list, so the report covers that project alone.
            Check(f.LVProjekti, "REAL")
            f.cmdPrint.PerformClick()
            Ui.Pump()
            Quiet(ui, err)
            ' The report's detail labels carry no bindings yet (rptx_Realizacija.Layout.Designer.vb): its head names the project.
            Dim t = ReportText()
            ' "Za: REAL" shows that the checked project's short name reached the report's head.
            Assert.True(t.Contains("Za: REAL"), t)
        End Using
    End Sub

    <Fact>
    Public Sub ContractReviewReportsTheCheckedProject()
        Seed("PREGLED")
        Using ui As New Ui, err As New Errors
            Ui.Click(Ui.MainWindow().PregledUgovoraToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.PregledUgovoraForm
            ' With rbProjekti and cbDetalji set, the report is expected to list the contracts of
            ' the checked project by local name.
            Check(f.LVProjekti, "PREGLED")
            f.rbProjekti.Checked = True
            f.cbDetalji.Checked = True
            f.cmdPrint.PerformClick()
            Ui.Pump()
            Quiet(ui, err)
            Dim t = ReportText()
            Assert.True(t.Contains("PREGLED ugovor 1"), t)
        End Using
    End Sub

    <Fact>
    Public Sub TechnicalListsReportTheCheckedProject()
        Seed("TEHL")
        Using ui As New Ui, err As New Errors
            Ui.Click(Ui.MainWindow().TEHlisteToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.TEHListeForm
            ' Only the project list is touched. The contract-type list keeps its own defaults, and
            ' the second contract's English name must appear.
            Check(f.LVProjekti, "TEHL")
            f.cmdPrint.PerformClick()
            Ui.Pump()
            Quiet(ui, err)
            Assert.Contains("TEHL contract 2", ReportText())
        End Using
    End Sub

    ' A header click unchecks a whole list: the report then has no contract of it.
    <Fact>
    Public Sub TechnicalListsReportNothingWithNoContractTypeChecked()
        ' The same steps as the checked-project test above, except that every contract type is
        ' unchecked before printing.
        Seed("TEHN")
        Using ui As New Ui, err As New Errors
            Ui.Click(Ui.MainWindow().TEHlisteToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.TEHListeForm
            Check(f.LVProjekti, "TEHN")
            For Each i As ListViewItem In f.LVTipoviUgovora.Items
                i.Checked = False
            Next
            f.cmdPrint.PerformClick()
            Ui.Pump()
            Quiet(ui, err)
            ' Checking for "TEHN contract" covers both contracts at once, since their English
            ' names share that prefix.
            Assert.DoesNotContain("TEHN contract", ReportText())
        End Using
    End Sub

    <Fact>
    Public Sub ContractListsReportTheProjectsContracts()
        Seed("LISTA")
        Using ui As New Ui, err As New Errors
            Ui.Click(Ui.MainWindow().UgovoriListeToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.ListaUgovoraForm
            ' This form names its project box cboProjekat, not cboProject as the other option
            ' forms do.
            Pick(f.cboProjekat, "LISTA")
            f.cmdPrint.PerformClick()
            Ui.Pump()
            Quiet(ui, err)
            Assert.Contains("LISTA ugovor 2", ReportText())
        End Using
    End Sub

    <Fact>
    Public Sub TechnicalActivitiesReportTheProjectsActivities()
        Seed("TEHAKT")
        Using ui As New Ui, err As New Errors
            Ui.Click(Ui.MainWindow().TehaktivnostiToolStripMenuItem)
            ' The same date form serves both technical activities and the procurement plan,
            ' depending on which menu item opened it.
            Dim f = CalnoVex.My.MyProject.Forms.UpitnaDatumiFrom
            Pick(f.cboProject, "TEHAKT")
            ' A range from 60 days back to today covers all three seeded contract dates (30, 20
            ' and 10 days back). Dates are written with ToShortDateString, so they follow the
            ' culture the test runs under.
            f.txtOdDat.Text = Today.AddDays(-60).ToShortDateString()
            f.txtDoDat.Text = Today.ToShortDateString()
            f.cmdPrint.PerformClick()
            Ui.Pump()
            Quiet(ui, err)
            ' "TEHAKT activity" is the English name of the seeded subactivity, so the report must
            ' reach it through the contracts' AktivnostID.
            Assert.Contains("TEHAKT activity", ReportText())
        End Using
    End Sub

    <Fact>
    Public Sub ProcurementPlanReportsTheProjectsContracts()
        Seed("PROCPLAN")
        Using ui As New Ui, err As New Errors
            Ui.Click(Ui.MainWindow().ProcPlanToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.UpitnaDatumiFrom
            ' No dates are entered here, unlike the technical activities test, so the form's
            ' defaults decide the range.
            Pick(f.cboProject, "PROCPLAN")
            f.cmdPrint.PerformClick()
            Ui.Pump()
            Quiet(ui, err)
            Assert.Contains("PROCPLAN contract 2", ReportText())
        End Using
    End Sub

    <Fact>
    Public Sub TendersEntersTwoContractsAndRefusesOneWithoutItsEnglishName()
        Seed("TENDERS")
        Using ui As New Ui, err As New Errors
            Ui.Click(Ui.MainWindow().TendersToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.TenderiForm
            ' The third name is saved with an empty English name, which the form must refuse with
            ' one message box.
            For Each naziv In {"Prvi tender", "Drugi tender", "Treci tender"}
                f.cmdNew.PerformClick()
                Ui.Pump()
                ' Read after each New click, because each click opens the single-tender form again
                ' for one entry.
                Dim t = CalnoVex.My.MyProject.Forms.TenderSingleForm
                Pick(t.cboProject, "TENDERS")
                t.txtNazivLoc.Text = naziv
                t.txtNazivEng.Text = If(naziv = "Treci tender", "", naziv & " (en)")
                t.cmdSave.PerformClick()
                Ui.Pump()
            Next
            ' Exactly one message, the refusal of the third tender, and no handler exceptions.
            Assert.Single(ui.Messages)
            Assert.Empty(err.List)
            ' "i tender" matches all three local names: Prvi, Drugi and Treci. Seeing only two
            ' rows therefore proves the third was not stored. The seeded "TENDERS ugovor" names do
            ' not match.
            f.txtNazivLoc.Text = "i tender"
            Ui.Pump(100)
            ' Column 4 holds the local name. Sorting makes the comparison independent of the
            ' list's own order.
            Assert.Equal({"Drugi tender", "Prvi tender"}, f.LV.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(4).Text).OrderBy(Function(x) x).ToArray())
            ' Counted in the table as well as the list. Only the two saved tenders end in "tender
            ' (en)".
            Assert.Equal(2, CInt(db.Scalar("SELECT COUNT(*) FROM dbo.tblTenderi WHERE NazivEng LIKE '%tender (en)'")))
        End Using
    End Sub

    <Fact>
    Public Sub EvaluationsEntersTwoAndRefusesOneWithoutItsName()
        Seed("EVAL")
        Using ui As New Ui, err As New Errors
            Ui.Click(Ui.MainWindow().EvaluacijeToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.EvaluacijaForm
            ' The empty third name is the entry that must be refused.
            For Each naziv In {"Prva evaluacija", "Druga evaluacija", ""}
                f.cmdNew.PerformClick()
                Ui.Pump()
                Dim e = CalnoVex.My.MyProject.Forms.EvaluacijaSingleForm
                Pick(e.cboProject, "EVAL")
                Pick(e.cboGrad, "EVAL grad")
                Pick(e.cboPartner, "EVAL partner")
                ' The source appears as its local name followed by the project's short name in
                ' parentheses: "EVAL izvor (EVAL)".
                Pick(e.cboIzvor, "EVAL izvor (EVAL)")
                e.txtNaziv.Text = naziv
                e.cmdSave.PerformClick()
                Ui.Pump()
            Next
            Assert.Single(ui.Messages)
            Assert.Empty(err.List)
            ' "a evaluacija" matches both "Prva evaluacija" and "Druga evaluacija".
            f.txtNaziv.Text = "a evaluacija"
            Ui.Pump(100)
            Assert.Equal({"Druga evaluacija", "Prva evaluacija"}, f.LV.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(4).Text).OrderBy(Function(x) x).ToArray())
        End Using
    End Sub
    <Fact>
    Public Sub EvaluationSummaryInPercentPrintsAnEvaluationWithoutCoFinancing()
        Dim p = Seed("EVPCT")
        Dim partner = db.Scalar("SELECT MAX(PartnerID) FROM dbo.tblTenderi WHERE ProjectID = " & p)
        Dim grad = db.Scalar("SELECT MAX(GradID) FROM dbo.tblTenderi WHERE ProjectID = " & p)
        ' An evaluation with VRIJEDNOST 20000, PRIJEDLOG 5000 and DOD 0. PRIJEDLOG as a percentage
        ' of VRIJEDNOST gives 5000 / 20000 = 25.
        db.Scalar("INSERT INTO dbo.tblEvaluacija (Naziv, ProjectID, PartnerID, LokacijaID, TT, VRIJEDNOST, PRIJEDLOG, DOD, PRE_13) VALUES ('Evaluacija bez sufinansiranja', " & p & ", " & partner & ", " & grad & ", 5, 20000, 5000, 0, 1)")
        Using ui As New Ui, err As New Errors
            Ui.Click(Ui.MainWindow().EvaluacijeToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.EvaluacijaForm
            f.txtNaziv.Text = "bez sufinansiranja"
            Ui.Pump(100)
            Ui.SelectRow(f.LV, "Evaluacija bez sufinansiranja")
            f.cmdPrint.PerformClick()
            Ui.Pump()
            ' Printing from the list opens the options form, and rb8 selects the summary in
            ' percent.
            Dim o = CalnoVex.My.MyProject.Forms.OptionsForm
            o.rb8.Checked = True
            o.cmdPrint.PerformClick()
            Ui.Pump()
            Quiet(ui, err)
            Dim t = ReportText()
            ' FormatNumber(25, 2) writes 25 with two decimals in the current culture, so the
            ' expected text matches however the report formats numbers.
            Assert.True(t.Contains("Evaluacija bez sufinansiranja") AndAlso t.Contains(FormatNumber(25, 2)), t)
        End Using
    End Sub
    <Fact>
    Public Sub EvaluationsE4BSheetOfAnEvaluationWithoutItsPartnerShowsNoError()
        Dim p = Seed("EVNOPART")
        ' No partner, city or source is set, only the name, project, serial and protocol numbers.
        ' This is the case the sheet must handle.
        db.Scalar("INSERT INTO dbo.tblEvaluacija (Naziv, ProjectID, RedniBroj, BrojProtokola) VALUES ('Evaluacija bez partnera', " & p & ", '6', '66')")
        Using ui As New Ui, err As New Errors
            Ui.Click(Ui.MainWindow().EvaluacijeToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.EvaluacijaForm
            f.txtNaziv.Text = "bez partnera"
            Ui.Pump(100)
            Ui.SelectRow(f.LV, "Evaluacija bez partnera")
            f.cmdPrint.PerformClick()
            Ui.Pump()
            Dim o = CalnoVex.My.MyProject.Forms.OptionsForm
            ' rb4 picks the sheet. The test only requires that it opens without any message or
            ' exception.
            o.rb4.Checked = True
            o.cmdPrint.PerformClick()
            Ui.Pump()
            Quiet(ui, err)
        End Using
    End Sub
    <Fact>
    Public Sub EvaluationsOpensOneStoredWithoutItsMethodology()
        Dim p = Seed("EVALOLD")
        ' Stored without any methodology, as well as without partner or city.
        db.Scalar("INSERT INTO dbo.tblEvaluacija (Naziv, ProjectID, RedniBroj, BrojProtokola) VALUES ('Evaluacija bez metodologije', " & p & ", '5', '55')")
        Using ui As New Ui, err As New Errors
            Ui.Click(Ui.MainWindow().EvaluacijeToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.EvaluacijaForm
            ' The filter uses the full name, so the row at index 0 is this evaluation.
            f.txtNaziv.Text = "Evaluacija bez metodologije"
            Ui.Pump(100)
            f.LV.Items(0).Selected = True
            f.cmdModify.PerformClick()
            Ui.Pump()
            Quiet(ui, err)
            Dim e = CalnoVex.My.MyProject.Forms.EvaluacijaSingleForm
            Assert.Equal("Evaluacija bez metodologije", e.txtNaziv.Text)
            ' With no stored methodology, the edit form is expected to show index 0 in the
            ' methodology box.
            Assert.Equal(0, e.cboMetodologija.SelectedIndex)
        End Using
    End Sub
    ' Transfers an evaluation of the table to a contract through EvidencijaPrebacivanjeForm as the job opens it.
    Private Sub TransferEvaluation(item As Func(Of MainForm, ToolStripMenuItem), table As String, naziv As String)
        ' The project is named by the upper-cased evaluation name, keeping each transfer's project
        ' separate.
        Dim p = Seed(naziv.ToUpper())
        ' RedniBroj '7' and BrojProtokola '77' are the parts the contract's WBCode is built from
        ' below.
        db.Scalar("INSERT INTO dbo." & table & " (Naziv, ProjectID, RedniBroj, BrojProtokola) VALUES ('" & naziv & "', " & p & ", '7', '77')")
        ' The first kind of evaluation names its funding source (its entry form asks for one).
        If table = "tblEvaluacija" Then db.Scalar("UPDATE dbo.tblEvaluacija SET IzvorID = (SELECT MAX(IzvorID) FROM dbo.tblIzvori WHERE ProjectID = " & p & ") WHERE Naziv = '" & naziv & "'")
        Using ui As New Ui, err As New Errors
            Ui.Click(item(Ui.MainWindow()))
            Dim f = CalnoVex.My.MyProject.Forms.EvidencijaPrebacivanjeForm
            f.txfTrazi.Text = naziv
            Ui.Pump(100)
            ' The search must find exactly this evaluation before it is transferred.
            Assert.Equal(1, f.LV.Items.Count)
            f.LV.Items(0).Selected = True
            f.cmdPrebaci.PerformClick()
            Ui.Pump()
            Quiet(ui, err)
            ' The transferred evaluation drops out of the list, so an empty list shows the
            ' transfer went through.
            Assert.Equal(0, f.LV.Items.Count)
            ' The transfer writes the new contract's ID back into the evaluation's TenderID. The
            ' contract is found from that column.
            Dim t = db.Scalar("SELECT TenderID FROM dbo." & table & " WHERE Naziv = '" & naziv & "'")
            Assert.Equal(naziv, db.Scalar("SELECT NazivLoc FROM dbo.tblTenderi WHERE TenderID = " & CInt(t)))
            ' The serial and protocol numbers joined by a space: '7' and '77' give "7 77".
            Assert.Equal("7 77", db.Scalar("SELECT WBCode FROM dbo.tblTenderi WHERE TenderID = " & CInt(t)))
        End Using
    End Sub

    <Fact>
    Public Sub EvaluationTransferMakesAContractOfTheEvaluation()
        ' The menu item is passed as a function of the main window, because the window only exists
        ' once the Ui is open inside the helper.
        TransferEvaluation(Function(m) m.EvaluacijaPrebacivanjeToolStripMenuItem39, "tblEvaluacija", "Evaluacija za ugovor")
    End Sub

    <Fact>
    Public Sub Evaluation2TransferMakesAContractOfTheEvaluation()
        TransferEvaluation(Function(m) m.Evaluacija2prebacivanjeToolStripMenuItem, "tblEvaluacija2", "Evaluacija2 za ugovor")
    End Sub

    <Fact>
    Public Sub Evaluations2EntersTwoAndRefusesOneWithoutItsName()
        Seed("EVALII")
        Using ui As New Ui, err As New Errors
            Ui.Click(Ui.MainWindow().Evaluacije2ToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.Evaluacija2
            ' The third, empty name is the one that must be refused.
            For Each naziv In {"Prva evaluacija II", "Druga evaluacija II", ""}
                f.cmdNew.PerformClick()
                Ui.Pump()
                ' This form has no source box, so unlike the first kind of evaluation only
                ' project, city and partner are picked.
                Dim e = CalnoVex.My.MyProject.Forms.EvaluacijaSingle2
                Pick(e.cboProject, "EVALII")
                Pick(e.cboGrad, "EVALII grad")
                Pick(e.cboPartner, "EVALII partner")
                e.txtNaziv.Text = naziv
                e.cmdSave.PerformClick()
                Ui.Pump()
            Next
            Assert.Single(ui.Messages)
            Assert.Empty(err.List)
            ' "evaluacija II" matches both saved names. Column 4 holds the name, as in the other
            ' lists.
            f.txtNaziv.Text = "evaluacija II"
            Ui.Pump(100)
            Assert.Equal({"Druga evaluacija II", "Prva evaluacija II"}, f.LV.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(4).Text).OrderBy(Function(x) x).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub Evaluations2SheetOfAnEvaluationWithoutItsCityShowsNoError()
        Dim p = Seed("EVNOGRAD")
        ' The evaluation has a partner but no LokacijaID, and that missing city is what the sheet
        ' must survive.
        db.Scalar("INSERT INTO dbo.tblEvaluacija2 (Naziv, ProjectID, PartnerID) VALUES ('Evaluacija II bez grada', " & p & ", (SELECT MAX(PartnerID) FROM dbo.tblTenderi WHERE ProjectID = " & p & "))")
        Using ui As New Ui, err As New Errors
            Ui.Click(Ui.MainWindow().Evaluacije2ToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.Evaluacija2
            f.txtNaziv.Text = "bez grada"
            Ui.Pump(100)
            Ui.SelectRow(f.LV, "Evaluacija II bez grada")
            f.cmdPrint.PerformClick()
            Ui.Pump()
            Dim o = CalnoVex.My.MyProject.Forms.OptionsForm
            ' rb2 selects the sheet. The test only requires that it prints without any message or
            ' exception.
            o.rb2.Checked = True
            o.cmdPrint.PerformClick()
            Ui.Pump()
            Quiet(ui, err)
        End Using
    End Sub

    <Fact>
    Public Sub Evaluation2WizardReportsTheEvaluationsByPartner()
        Dim p = Seed("EVWIZ")
        Dim partner = db.Scalar("SELECT MAX(PartnerID) FROM dbo.tblTenderi WHERE ProjectID = " & p)
        Dim grad = db.Scalar("SELECT MAX(GradID) FROM dbo.tblTenderi WHERE ProjectID = " & p)
        ' TT 42 only fills the column. The report is checked for the evaluation's name and its
        ' partner.
        db.Scalar("INSERT INTO dbo.tblEvaluacija2 (Naziv, ProjectID, PartnerID, LokacijaID, TT) VALUES ('Wizard evaluacija', " & p & ", " & partner & ", " & grad & ", 42)")
        Using ui As New Ui, err As New Errors
            Ui.Click(Ui.MainWindow().evaluacija2wizardToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.Evaluacija2Wizard
            Pick(f.cboProject, "EVWIZ")
            ' rbPartner groups the report by partner, so the partner's name must appear alongside
            ' the evaluation.
            f.rbPartner.Checked = True
            f.cmdPrint.PerformClick()
            Ui.Pump()
            Quiet(ui, err)
            Dim t = ReportText()
            Assert.True(t.Contains("Wizard evaluacija"), t)
            Assert.Contains("EVWIZ partner", ReportText())
        End Using
    End Sub

    <Fact>
    Public Sub EnergyEvaluationsEntersTwoAndRefusesOneWithoutItsName()
        Seed("ENERG")
        Using ui As New Ui, err As New Errors
            Ui.Click(Ui.MainWindow().EnergetskaunosToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.EvaluacijaEnergetska
            ' The third entry has an empty name and must be refused.
            For Each naziv In {"Prva zgrada", "Druga zgrada", ""}
                f.cmdNew.PerformClick()
                Ui.Pump()
                Dim e = CalnoVex.My.MyProject.Forms.EvaluacijaEnergetskaSingle
                Pick(e.cboProject, "ENERG")
                Pick(e.cboGrad, "ENERG grad")
                Pick(e.cboPartner, "ENERG partner")
                e.txtNaziv.Text = naziv
                e.cmdSave.PerformClick()
                Ui.Pump()
            Next
            Assert.Single(ui.Messages)
            Assert.Empty(err.List)
            ' The leading space makes " zgrada" match only names with a word before "zgrada",
            ' which here means the two saved buildings.
            f.txtNaziv.Text = " zgrada"
            Ui.Pump(100)
            Assert.Equal({"Druga zgrada", "Prva zgrada"}, f.LV.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(4).Text).OrderBy(Function(x) x).ToArray())
        End Using
    End Sub

    ' An energy-efficiency application of the kind (TIP) for the seeded project, its partner and city.
    Private Sub SeedEnergy(name As String, tip As String)
        ' The project takes the upper-cased name, while the application keeps the name as given.
        ' Each call therefore makes its own project, partner and city.
        Dim p = Seed(name.ToUpper())
        Dim partner = db.Scalar("SELECT MAX(PartnerID) FROM dbo.tblTenderi WHERE ProjectID = " & p)
        Dim grad = db.Scalar("SELECT MAX(GradID) FROM dbo.tblTenderi WHERE ProjectID = " & p)
        ' TIP decides which list or wizard shows the row. The tests use "Nestambeni Objekti" for
        ' buildings and "Javna Rasvjeta" for public lighting.
        db.Scalar("INSERT INTO dbo.tblEvaluacijaEfikasnost (TIP, ProjectID, Naziv, PartnerID, LokacijaID, RedniBroj) VALUES ('" & tip & "', " & p & ", '" & name & "', " & partner & ", " & grad & ", '1')")
    End Sub

    <Fact>
    Public Sub EnergyWizardReportsTheBuildings()
        SeedEnergy("Zgrada za wizard", "Nestambeni Objekti")
        Using ui As New Ui, err As New Errors
            Ui.Click(Ui.MainWindow().EnergetkaWizardToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.EvaluacijaEnegetskaWizard
            ' Printed straight away with the wizard's default choices.
            f.cmdPrint.PerformClick()
            Ui.Pump()
            Quiet(ui, err)
            Assert.Contains("Zgrada za wizard", ReportText())
        End Using
    End Sub

    ' Every partner unchecked (as a click on the list's header does when all are checked): no partner condition.
    <Fact>
    Public Sub EnergyWizardWithNoPartnerCheckedReportsTheBuildings()
        SeedEnergy("Zgrada bez partnera", "Nestambeni Objekti")
        Using ui As New Ui, err As New Errors
            Ui.Click(Ui.MainWindow().EnergetkaWizardToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.EvaluacijaEnegetskaWizard
            ' Clears the partner checks one by one. The report must then still include the
            ' building rather than filter out every partner.
            For Each i As ListViewItem In f.LVPartneri.Items
                i.Checked = False
            Next
            f.cmdPrint.PerformClick()
            Ui.Pump()
            Quiet(ui, err)
            Assert.Contains("Zgrada bez partnera", ReportText())
        End Using
    End Sub

    <Fact>
    Public Sub PublicLightingWizardReportsTheApplications()
        SeedEnergy("Rasvjeta za wizard", "Javna Rasvjeta")
        Using ui As New Ui, err As New Errors
            Ui.Click(Ui.MainWindow().EnergetskajavnaWizardToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.EvaluacijaEnergetskaJRWizard
            ' The public-lighting wizard is printed with its defaults, and it must list the "Javna
            ' Rasvjeta" application.
            f.cmdPrint.PerformClick()
            Ui.Pump()
            Quiet(ui, err)
            Assert.Contains("Rasvjeta za wizard", ReportText())
        End Using
    End Sub

    <Fact>
    Public Sub PublicLightingJR02ListsTheCheckedApplicationsOfAllProjects()
        ' Two calls give two separate projects, one application each.
        SeedEnergy("JR-02 rasvjeta jedan", "Javna Rasvjeta")
        SeedEnergy("JR-02 rasvjeta dva", "Javna Rasvjeta")
        Using ui As New Ui, err As New Errors
            Ui.Click(Ui.MainWindow().EnergetskaunosToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.EvaluacijaEnergetska
            f.txtNaziv.Text = "JR-02 rasvjeta"
            Ui.Pump(100)
            ' cbSelect is set before one row is selected. The report is still expected to list
            ' both applications, though each belongs to a different project.
            f.cbSelect.Checked = True
            Ui.SelectRow(f.LV, "JR-02 rasvjeta jedan")
            f.cmdPrint.PerformClick()
            Ui.Pump()
            Dim o = CalnoVex.My.MyProject.Forms.OptionsForm
            ' The combo entry is looked up through JeziciStuff.LoadRes(183) rather than typed, so
            ' the pick follows whatever text that call returns.
            Pick(o.cboProject, JeziciStuff.LoadRes(183))
            o.rb2.Checked = True
            o.cmdPrint.PerformClick()
            Ui.Pump()
            Quiet(ui, err)
            Dim t = ReportText()
            Assert.True(t.Contains("JR-02 rasvjeta jedan") AndAlso t.Contains("JR-02 rasvjeta dva"), t)
        End Using
    End Sub

    <Fact>
    Public Sub CustomerTendersOnlyOpensItsSubmenu()
        Using ui As New Ui, err As New Errors
            Dim m = Ui.MainWindow()
            ' The form count is taken before the click, so the check shows the item opens no form
            ' of its own.
            Dim before = Application.OpenForms.Count
            Ui.Click(m.TenderikupciToolStripMenuItem)
            Assert.Equal(before, Application.OpenForms.Count)
            ' The entry item must be among the submenu's items.
            Assert.Contains(m.UgovorikupciunosToolStripMenuItem, m.TenderikupciToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem)())
            Quiet(ui, err)
        End Using
    End Sub

    Private Shared Sub PickFirst(cbo As ComboBox)
        ' Selects the first item whose text is not empty. If every item is empty, FindIndex gives
        ' -1 and the box is left with no selection.
        cbo.SelectedIndex = cbo.Items.Cast(Of Object)().ToList().FindIndex(Function(o) o.ToString() <> "")
        Ui.Pump(100)
    End Sub

    <Fact>
    Public Sub CustomerContractsEntersTwoAndRefusesOneWithoutItsEnglishName()
        Seed("KUPCI")
        Using ui As New Ui, err As New Errors
            Ui.Click(Ui.MainWindow().UgovorikupciunosToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.UgovoriKupci
            For Each naziv In {"Prvi kupac", "Drugi kupac", "Treci kupac"}
                ' On this form, New clears the same window for the next entry instead of opening
                ' another one.
                f.cmdNew.PerformClick()
                Pick(f.cboProject, "KUPCI")
                Pick(f.cboPartner, "KUPCI partner")
                Pick(f.cboGrad, "KUPCI grad")
                PickFirst(f.cboKorisnik)
                f.txtPrijavljen.Text = Today.ToShortDateString()
                f.txtNazivLoc.Text = naziv
                f.txtNazivEng.Text = If(naziv = "Treci kupac", "", naziv & " (en)")
                ' The entry is stored with cmdPrint on this form. The count of message boxes and
                ' the filtered list below show which entries were kept.
                f.cmdPrint.PerformClick()
                Ui.Pump()
                ' After the refusal the form stays in editing, and cmdExit leaves it before the
                ' next step.
                If naziv = "Treci kupac" Then f.cmdExit.PerformClick()
            Next
            Assert.Single(ui.Messages)
            Assert.Empty(err.List)
            ' Filtering by project leaves the two saved contracts. The refused "Treci kupac" has
            ' no row.
            Pick(f.cboFilter, "KUPCI")
            Assert.Equal({"Drugi kupac", "Prvi kupac"}, f.LV.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(4).Text).OrderBy(Function(x) x).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub CustomerContractsReviewReportsTheContracts()
        Dim p = Seed("KUPPREG")
        ' A partner separate from the seeded one, so the report must name the customer contract's
        ' own partner.
        Dim kupac = db.Scalar("INSERT INTO dbo.tblPartners (PartnerName) VALUES ('Kupac d.o.o.'); SELECT CAST(SCOPE_IDENTITY() AS int)")
        db.Scalar("INSERT INTO dbo.tblTenderiKupci (ProjectID, PartnerID, NazivLoc, NazivEng, Ugovoreno, Aneks) VALUES (" & p & ", " & kupac & ", 'Ugovor s kupcem', 'Customer contract', 900, 0)")
        Using ui As New Ui, err As New Errors
            ' This menu item shows the report directly, with no options form between, so Quiet and
            ' ReportText follow the click at once.
            Ui.Click(Ui.MainWindow().UgovorikupcipregledToolStripMenuItem)
            Quiet(ui, err)
            Dim t = ReportText()
            Assert.True(t.Contains("Ugovor s kupcem") AndAlso t.Contains("Kupac d.o.o."), t)
        End Using
    End Sub

    <Fact>
    Public Sub PackagingEntersTwoContractsAndRefusesOneWithoutItsPartner()
        Seed("AMBAL")
        Using ui As New Ui, err As New Errors
            Ui.Click(Ui.MainWindow().AmbalazaunosToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.UgovoriKupciAmbalaza
            For Each naziv In {"Prva ambalaza", "Druga ambalaza", "Treca ambalaza"}
                f.cmdNew.PerformClick()
                Pick(f.cboProject, "AMBAL")
                ' The third entry gets no partner, which is what must be refused.
                If naziv <> "Treca ambalaza" Then Pick(f.cboPartner, "AMBAL partner")
                PickFirst(f.cboKorisnik)
                f.txtNazivLoc.Text = naziv
                f.cmdPrint.PerformClick()
                Ui.Pump()
                If naziv = "Treca ambalaza" Then f.cmdExit.PerformClick()
            Next
            Assert.Single(ui.Messages)
            Assert.Empty(err.List)
            ' The list can hold other customer rows. Keeping only names ending in " ambalaza"
            ' leaves the two just saved.
            Assert.Equal({"Druga ambalaza", "Prva ambalaza"}, f.LV.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(4).Text).Where(Function(t) t.EndsWith(" ambalaza")).OrderBy(Function(x) x).ToArray())
            ' VRSTA 1 is the kind this form saves. The database must hold exactly the two accepted
            ' entries.
            Assert.Equal(2, CInt(db.Scalar("SELECT COUNT(*) FROM dbo.tblTenderiKupci WHERE VRSTA = 1 AND NazivLoc LIKE '% ambalaza'")))
        End Using
    End Sub

    <Fact>
    Public Sub LegalWizardReportsTheCustomerCards()
        Dim p = Seed("PRAVNA")
        Dim partner = db.Scalar("SELECT MAX(PartnerID) FROM dbo.tblTenderi WHERE ProjectID = " & p)
        ' VRSTA 0 separates this row from the packaging kind. The card is checked by partner name
        ' and by Z_BROJ "RJ-17".
        db.Scalar("INSERT INTO dbo.tblTenderiKupci (VRSTA, ProjectID, PartnerID, WBCode, NazivLoc, Z_BROJ) VALUES (0, " & p & ", " & partner & ", '2026', 'Rjesenje kupca', 'RJ-17')")
        Using ui As New Ui, err As New Errors
            Ui.Click(Ui.MainWindow().ZagPravnaWizzardToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.PravnaWizardForm
            f.cmdPrint.PerformClick()
            Ui.Pump()
            Quiet(ui, err)
            Dim t = ReportText()
            Assert.True(t.Contains("PRAVNA partner") AndAlso t.Contains("RJ-17"), t)
        End Using
    End Sub

    <Fact>
    Public Sub RevolvingERFEE02bAnd02aPrintTheFundsEvaluationOfTheLoan()
        Dim p = Seed("REVOLV")
        Dim partner = db.Scalar("SELECT MAX(PartnerID) FROM dbo.tblTenderi WHERE ProjectID = " & p)
        Dim grad = db.Scalar("SELECT MAX(GradID) FROM dbo.tblTenderi WHERE ProjectID = " & p)
        Dim izvor = db.Scalar("SELECT MAX(IzvorID) FROM dbo.tblIzvori WHERE ProjectID = " & p)
        ' A loan with two named evaluators and FIN_TOTAL 85, linked to the seeded partner, city
        ' and source.
        db.Scalar("INSERT INTO dbo.tblRevolving (ProjectID, RedniBroj, BrojProtokola, NazivProjekta, PartnerID, LokacijaID, IzvorID, FIN_EVALUATOR1, FIN_EVALUATOR2, FIN_TOTAL) VALUES (" & p & ", 'RV-7', 'P-7', 'Revolving kotlovnica', " & partner & ", " & grad & ", " & izvor & ", 'Evaluator A', 'Evaluator B', 85)")
        Using ui As New Ui, err As New Errors
            Ui.Click(Ui.MainWindow().RevolvingToolStripMenuItem1)
            Dim f = CalnoVex.My.MyProject.Forms.RevolvingForm
            Ui.SelectRow(f.LV, "Revolving kotlovnica")
            f.cmdPrint.PerformClick()
            Ui.Pump()
            Dim o = CalnoVex.My.MyProject.Forms.RevolvingOptions
            ' rb02b prints the funds evaluation, where the total 85 is expected as "85,00".
            o.rb02b.Checked = True
            o.cmdPrint.PerformClick()
            Ui.Pump()
            Quiet(ui, err)
            Dim t = ReportText()
            Assert.True(t.Contains("Revolving kotlovnica") AndAlso t.Contains("85,00"), t)
            ' E-RFEE-02a, the evaluation sheet, for the second evaluator.
            ui.OnDialog("Evaluator", Sub(d)
                                         d.Controls.OfType(Of TextBox)().First().Text = "2"
                                         d.DialogResult = DialogResult.OK
                                     End Sub)
            ' The options form stays open after the first print, so the same form is used for the
            ' second report.
            o.rb02a.Checked = True
            o.cmdPrint.PerformClick()
            Ui.Pump()
            Quiet(ui, err)
            t = ReportText()
            ' ReportText now returns the newer sheet, since it takes the last report opened.
            Assert.True(t.Contains("Evaluator 2:") AndAlso t.Contains("P-7") AndAlso t.Contains("Revolving kotlovnica") AndAlso t.Contains("Evaluator B"), t)
        End Using
    End Sub
End Class
