' Jobs of several menus, each used from the main window as the user does: the budget master's buttons, the web prints,
' the legal wizard's outcome list, a flat repayment schedule, Users > New and Save, and reports of several menus.
<Collection("StandIn")>
Public Class MenuEmptyMembersTests

    ''' <summary>
    ''' The collection's database fixture, handed in by xUnit; being in the "StandIn" collection
    ''' keeps these tests from running in parallel with the collection's other classes. The tests
    ''' reach the database through StandIn's shared Exec and NewID.
    ''' </summary>
    Private ReadOnly db As StandIn

    Public Sub New(db As StandIn)
        Me.db = db
    End Sub

    ' A project the administrator may see (on the web too, with loans), with a source, cost group, component and
    ' activity, unit, town, contract type and partner; gives their IDs by name.
    Private Shared Function Seed(name As String) As Dictionary(Of String, Integer)
        ' Every row is named from the given prefix, so a test finds its project by that text in
        ' the form's lists, and previews show names such as "BMASTER source". NewID takes the
        ' table, its key column, the column list and the values, and its result is kept as the new
        ' row's key.
        Dim d As New Dictionary(Of String, Integer)
        d("Project") = StandIn.NewID("tblProjects", "ProjectID", "ProjectShortName, ProjectLongNameLoc, ProjectLongNameEng, Krediti, Web", name, name, name, 1, 1)
        ' Links the project to the signed-in user (gUserID) with access level 2; every row below
        ' hangs off the project ID returned just above, so the project must come first.
        StandIn.Exec("INSERT INTO dbo.tblUsersProjects (ProjectID, UserID, AccessLevel) VALUES (@p0, @p1, 2)", d("Project"), gUserID)
        d("Izvor") = StandIn.NewID("tblIzvori", "IzvorID", "ProjectID, IzvorNazivLoc, IzvorNazivEng", d("Project"), name & " izvor", name & " source")
        d("Grupa") = StandIn.NewID("tblTroskoviGrupe", "TrosakGrupaID", "TrosakGrupaLoc, TrosakGrupaEng, ProjectID", name & " grupa", name & " group", d("Project"))
        d("Aktivnost") = StandIn.NewID("tblAktivnosti", "AktivnostID", "AktivnostNazivLOC, AktivnostNazivEng, ProjectID", name & " komponenta", name & " component", d("Project"))
        ' The sub-activity points at both the activity made just above and the project, so it must
        ' follow both.
        d("Sub") = StandIn.NewID("tblAktivnostiSub", "SubActivnostID", "AktivnostID, SubAktivnostNazivLOC, SubAktivnostNazivENG, ProjectID", d("Aktivnost"), name & " aktivnost", name & " activity", d("Project"))
        d("ObrJed") = StandIn.NewID("tblObrJedinice", "ObrJedID", "ObrJedLoc, ObrJedEng", name & " jedinica", name & " unit")
        d("Grad") = StandIn.NewID("tblGradovi", "GradID", "GradNaziv, Regija", name & " grad", name & " kanton")
        d("Tip") = StandIn.NewID("tblTipUgovora", "TipUgovoraID", "TipUgovoraNazivLoc, TipUgovoraNazivEng", name & " tip", name & " type")
        ' The partner's city is the town made above, which is why the town is created first.
        d("Partner") = StandIn.NewID("tblPartners", "PartnerID", "PartnerName, PartnerCityID", name & " partner", d("Grad"))
        Return d
    End Function

    ' Answers the next dialogs of this caption with these texts in turn (the program's InputBox).
    Private Shared Sub Type(ui As Ui, caption As String, texts As Queue(Of String))
        ui.OnDialog(caption, Sub(f)
                                 ' Looks for the first TextBox among the dialog's controls and
                                 ' their direct children only; one nested deeper would not be
                                 ' found and First would throw. Dequeue throws on an empty queue,
                                 ' so the queue must hold one text per dialog the form opens.
                                 f.Controls.Cast(Of Control)().SelectMany(Function(c) c.Controls.Cast(Of Control)().Concat({c})).OfType(Of TextBox)().First().Text = texts.Dequeue()
                                 ' While texts remain, the same caption is answered again with the
                                 ' next text, so a form that asks several questions in a row gets
                                 ' them in queue order.
                                 If texts.Count > 0 Then Type(ui, caption, texts)
                                 ' Setting DialogResult on a modal form closes it and hands OK
                                 ' back to the code that showed it.
                                 f.DialogResult = DialogResult.OK
                             End Sub)
    End Sub

    <Fact>
    Public Sub BudgetMasterModifiesDeletesPrintsAndExits()
        Dim s = Seed("BMASTER")
        ' The rows are filed under the current year, but never a year above 2025; in any later
        ' year they go under 2025.
        Dim godina = Math.Min(Year(Now), 2025)
        ' Two rows differing only in Q1 (10 and 20); @p6 fills both Q1 and Total, so each row's
        ' total equals its single quarter.
        For Each q In {10, 20}
            StandIn.Exec("INSERT INTO dbo.tblBudgetMaster (ProjectID, Godina, IzvorID, TrosakID, AktivnostID, ObrJedID, Q1, Q2, Q3, Q4, Total) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, 0, 0, 0, @p6)",
                 s("Project"), godina, s("Izvor"), s("Grupa"), s("Aktivnost"), s("ObrJed"), q)
        Next
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().BudgetmasterToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.BudgetMasterForm
            Ui.SelectRow(f.LB, "BMASTER")
            Assert.Equal(2, f.LV.Items.Count)
            ' The first item's text is the row's ID, used to read that row back after the change.
            Dim prvi = CInt(f.LV.Items(0).Text)

            ' Four answers for the dialogs Modify opens, in queue order; FormatNumber writes 100.5
            ' with the current culture's decimal separator. They add up to 100.5 + 200 + 300 + 400
            ' = 1000.5, the total checked below, and the third, 300, is read back as Q3.
            Type(ui, f.Text, New Queue(Of String)({FormatNumber(100.5, 2), "200", "300", "400"}))
            f.LV.Items(0).Selected = True
            f.cmdModify.PerformClick()
            Ui.Pump()
            Assert.Equal(1000.5, CDbl(StandIn.Exec("SELECT Total FROM dbo.tblBudgetMaster WHERE ID = @p0", prvi)))
            Assert.Equal(300.0, CDbl(StandIn.Exec("SELECT Q3 FROM dbo.tblBudgetMaster WHERE ID = @p0", prvi)))
            ' Column 9 of the list shows the row's total with two decimals.
            Assert.Equal(FormatNumber(1000.5, 2), f.LV.Items(0).SubItems(9).Text)

            ui.OnDialog("YesNoForm", Sub(d) CType(d, YesNoForm).cmdDa.PerformClick())
            f.LV.Items(1).Selected = True
            f.cmdDelete.PerformClick()
            Ui.Pump()
            ' Of the two seeded rows only the modified one remains, in the table and in the list.
            Assert.Equal(1, CInt(StandIn.Exec("SELECT COUNT(*) FROM dbo.tblBudgetMaster WHERE ProjectID = @p0", s("Project"))))
            Assert.Single(f.LV.Items)

            f.cmdPrint.PerformClick()
            ' The preview must show the source's English name from Seed and the new total, so the
            ' print reads the changed row.
            Assert.Contains("BMASTER source", Ui.PreviewText())
            Assert.Contains(FormatNumber(1000.5, 2), Ui.PreviewText())

            f.cmdExit.PerformClick()
            Ui.Pump()
            Assert.False(f.Visible)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub WebAdvertisementsPrintsItsList()
        Dim s = Seed("WEBOGL")
        StandIn.Exec("INSERT INTO dbo.tblOglasi (ProjectID, DatumObjave, DatumZatvaranja, NazivLoc, NazivEng, TekstLocHTML) VALUES (@p0, @p1, @p2, N'Oglas za nabavku', N'Procurement notice', N'<p>Oglas za nabavku</p>')", s("Project"), Today, Today.AddDays(10))
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().WeboglasiToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.WebOglasiForm
            Ui.SelectRow(f.LB, "WEBOGL")
            f.cmdPrint.PerformClick()
            Dim text = Ui.PreviewText()
            Assert.Contains("Oglas za nabavku", text)
            Assert.Contains("Procurement notice", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub WebLinksPrintsItsList()
        Dim s = Seed("WEBLNK")
        StandIn.Exec("INSERT INTO dbo.tblLinks (ProjectID, LinkTitleLoc, LinkTitleEng, Link) VALUES (@p0, N'Fond okolis', N'Environment fund', N'http://fond.example')", s("Project"))
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().WeblinksToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.WebLinksForm
            Ui.SelectRow(f.LB, "WEBLNK")
            f.cmdPrint.PerformClick()
            Dim text = Ui.PreviewText()
            Assert.Contains("Environment fund", text)
            Assert.Contains("http://fond.example", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub LegalWizardListsTheOutcomesTicked()
        Dim s = Seed("PRAVNA")
        ' ISHOD-B is inserted twice and before ISHOD-A, so the checks below see both that
        ' duplicates are merged and that the list is sorted rather than kept in insertion order.
        For Each w In {"ISHOD-B", "ISHOD-A", "ISHOD-B"}
            StandIn.Exec("INSERT INTO dbo.tblTenderiKupci (ProjectID, WBCode, Z_BROJ, NazivLoc, NazivEng, PartnerID, LocationID, Vrsta, Z_DATUM) VALUES (@p0, @p1, N'P-1', N'Pravna', N'Legal', @p2, @p3, 0, @p4)",
                 s("Project"), w, s("Partner"), s("Grad"), Today)
        Next
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().ZagPravnaWizzardToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.PravnaWizardForm
            Dim ishodi = f.LVIshod.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToList()
            Assert.Equal(1, ishodi.Where(Function(t) t = "ISHOD-A").Count())
            Assert.Equal(1, ishodi.Where(Function(t) t = "ISHOD-B").Count())
            Assert.True(ishodi.IndexOf("ISHOD-A") < ishodi.IndexOf("ISHOD-B"))
            Assert.All(f.LVIshod.Items.Cast(Of ListViewItem)(), Sub(i) Assert.True(i.Checked))
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub FlatScheduleRepaysEqualPrincipalWithInterestOnTheWholeLoan()
        Dim s = Seed("FLAT")
        Dim isplata = New Date(Year(Now) - 1, 1, 15)
        ' A contract of 1200 with the loan fields set; KR_Metod, KR_VrstaObracuna and the status
        ' are taken as they stand, and KR_Kamata 12 matches the 12 typed into the form below.
        Dim tender = StandIn.NewID("tblTenderi", "TenderID", "ProjectID, NazivLoc, NazivEng, WBCode, PartnerID, GradID, TrosakID, AktivnostID, ObrJedID, SignedOn, Received, CompletedPlan, Ugovoreno, Aneks, KR_Privremeni, KR_Metod, KR_VrstaObracuna, KR_Kamata, KR_EurBor, TMPCurrentStatus",
                           s("Project"), "FLAT kredit", "FLAT loan", "FLAT-01", s("Partner"), s("Grad"), s("Grupa"), s("Sub"), s("ObrJed"), isplata, isplata, isplata.AddYears(2), 1200, 0, 0, 2, 3, 12, 0, 1)
        ' The only row so far: number 0, the disbursement of 1200. Its Isplata is not 0, which is
        ' how the checks below leave it out and count only instalments.
        StandIn.Exec("INSERT INTO dbo.tblTenderiOtplatni (TenderID, RBr, Datum, Isplata, Glavnica, Kamata, KNS, Zatvoreno, Balance) VALUES (@p0, 0, @p1, 1200, 0, 0, 0, 0, 0)", tender, isplata)
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().TendersToolStripMenuItem)
            Dim l = CalnoVex.My.MyProject.Forms.TenderiForm
            Ui.SelectRow(l.LV, CStr(tender))
            l.cmdModify.PerformClick()
            Ui.Pump()
            Dim t = CalnoVex.My.MyProject.Forms.TenderSingleForm
            t.cboMetod.SelectedIndex = 2
            t.cboGlavnica.SelectedIndex = 3
            ' First principal and first interest both fall on the 1st of March of last year, where
            ' the 12 instalments start.
            t.txtPrvaGlavnica.Text = Ui.D(New Date(Year(Now) - 1, 3, 1))
            t.txtPrvaKamata.Text = Ui.D(New Date(Year(Now) - 1, 3, 1))
            t.txtNoPayments.Text = "12"
            t.txtKamata.Text = FormatNumber(12, 3)
            t.txtEurBor.Text = FormatNumber(0, 3)
            t.txtDatumEuriBor.Text = Ui.D(New Date(Year(Now) - 1, 3, 1))
            ui.OnDialog("YesNoForm", Sub(d) CType(d, YesNoForm).cmdDa.PerformClick())
            ' The loan's page is brought to the front, as the user does before pressing its button.
            Dim page As Control = t.cmdRefreshKredit
            ' Walks up from the button to the tab page holding it; if the button sat on no tab
            ' page the loop would reach Nothing and throw.
            Do Until TypeOf page Is TabPage
                page = page.Parent
            Loop
            CType(page.Parent, TabControl).SelectedTab = CType(page, TabPage)
            Ui.Pump(100)
            t.cmdRefreshKredit.PerformClick()
            Ui.Pump()
            ' Appends the table and filter to a select list, so each check looks only at this
            ' contract's instalment rows, where Isplata is 0.
            Dim rate = Function(sql As String) StandIn.Exec(sql & " FROM dbo.tblTenderiOtplatni WHERE TenderID = @p0 AND Isplata = 0", tender)
            Assert.Equal(12, CInt(rate("SELECT COUNT(*)")))
            Assert.Equal(1200.0, CDbl(rate("SELECT SUM(Glavnica)")))
            ' With equal principal, 1200 over 12 instalments gives 100 each, so the least and the
            ' largest principal are both 100.
            Assert.Equal(100.0, CDbl(rate("SELECT MIN(Glavnica)")))
            Assert.Equal(100.0, CDbl(rate("SELECT MAX(Glavnica)")))
            ' 1% a month on the whole 1200; the first instalment's interest the screen reckons anew from the disbursement day.
            Assert.Equal(12.0, CDbl(rate("SELECT MIN(Kamata)")))
            ' Monthly from the 1st of March of last year, the 12th instalment falls on the 1st of
            ' February of this year: ten from March to December, then January and February.
            Assert.Equal(New Date(Year(Now), 2, 1), CDate(rate("SELECT MAX(Datum)")))
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub UsersNewUserKeepsTheRightsChosenWhileTheAdministratorIsSelected()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().UsersToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.UsersForm
            ' The administrator's row is selected before New, so the check is that the rights
            ' chosen afterwards are not replaced by that user's.
            Ui.SelectRow(f.LV, "FMS.Sys Administrator")
            f.cmdNew.PerformClick()
            Ui.Pump()
            f.txtUserName.Text = "Novi korisnik"
            f.txtLogIn.Text = "novi.prava"
            f.cbNePlate.Checked = True
            f.cboGL.SelectedIndex = 1
            f.cboSY.SelectedIndex = 0
            ' On this form cmdPrint saves the new user; the row is then found by the log-in typed
            ' above, with GL and SY equal to the indexes chosen.
            f.cmdPrint.PerformClick()
            Ui.Pump()
            Assert.Equal(1, CInt(StandIn.Exec("SELECT GL FROM dbo.tblUsers WHERE LogIn = N'novi.prava'")))
            Assert.Equal(0, CInt(StandIn.Exec("SELECT SY FROM dbo.tblUsers WHERE LogIn = N'novi.prava'")))
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub RealizationReportShowsItsRowsByProject()
        Dim s = Seed("REALIZ")
        StandIn.Exec("INSERT INTO dbo.tblTenderi (ProjectID, PartnerID, ObrJedID, TrosakID, AktivnostID, GradID, TipUgovorID, tmpIzvor, WBCode, NazivLoc, NazivEng, Ugovoreno, Aneks, Received, SignedOn, TMPCurrentStatus, PL_Fond) " &
             "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, N'RZ-1', N'REALIZ ugovor', N'REALIZ contract', 1500, 0, @p8, @p8, 164, 2500)",
             s("Project"), s("Partner"), s("ObrJed"), s("Grupa"), s("Sub"), s("Grad"), s("Tip"), s("Izvor"), Today.AddDays(-20))
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().RealizacijaToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.RealizacijaForm
            ' Checks only the project whose second column reads REALIZ and unchecks every other
            ' one.
            For Each i As ListViewItem In f.LVProjekti.Items
                i.Checked = i.SubItems(1).Text = "REALIZ"
            Next
            f.rbProjekti.Checked = True
            f.txtOdDat.Text = Ui.D(New Date(Year(Now), 1, 1))
            f.txtDoDat.Text = Ui.D(Today)
            f.cmdPrint.PerformClick()
            Dim text = Ui.PreviewText()
            ' The project's name must appear after the " po Projektima" heading; without that
            ' heading IndexOf gives -1 and Substring throws.
            Assert.Contains("REALIZ", text.Substring(text.IndexOf(" po Projektima")))
            Assert.Contains(FormatNumber(2500, 2), text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub
End Class

' A database of its own that has no project yet, as on a new user's first start.
Public Class StandInWithoutProject
    Inherits StandIn
End Class

''' <summary>
''' Not in the "StandIn" collection: IClassFixture gives this class its own StandInWithoutProject,
''' built once and shared by its tests, with no project seeded.
''' </summary>
Public Class MenuEmptyMembersNewDatabaseTests
    Implements IClassFixture(Of StandInWithoutProject)

    ''' <summary>
    ''' Taking the fixture makes xUnit build it before the test; the body needs nothing from it.
    ''' </summary>
    Public Sub New(db As StandInWithoutProject)
    End Sub

    <Fact>
    Public Sub UsersNewOpensAnEmptyUserWithNoProject()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().UsersToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.UsersForm
            Assert.Empty(f.cboProject.Items)
            f.cmdNew.PerformClick()
            Ui.Pump()
            Assert.True(f.PN.Visible)
            Assert.Equal("", f.txtUserName.Text)
            ' -1 means no project is selected, the only state an empty list allows.
            Assert.Equal(-1, f.cboProject.SelectedIndex)
            Assert.Empty(ui.Messages)
        End Using
    End Sub
End Class
