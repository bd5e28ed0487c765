' Prints and screens that read their data through stored procedures, each opened from the main window as the
' user does, over project PRN that the first test seeds: two sources, two cost groups with a cost each, two
' sub-activities, two partners of two countries, and two posted payments (PRN-A 700.00 and PRN-B 300.00, both paid
' this year under contract WB-PRN of Partner Alfa).
<Collection("StandIn")>
Public Class MenuPrintsTests

    Private ReadOnly db As StandIn
    Private Shared Seeded As Boolean = False
    ''' <summary>
    ''' IDs kept by the seed for the tests: the project, both sources and contract WB-PRN.
    ''' </summary>
    Private Shared ProjectID, IzvorA, IzvorB, TenderID As Integer
    ''' <summary>
    ''' February 10 of the current year, so each test's range from January 1 to December 31 or to
    ''' March 31 takes in the seeded postings in whatever year the tests run.
    ''' </summary>
    Private Shared ReadOnly Dan As Date = New Date(Now.Year, 2, 10)

    Public Sub New(db As StandIn)
        Me.db = db
        ' Seeded is set only after Seed returns; all tests of the class then share one set of
        ' rows.
        If Not Seeded Then Seed()
        Seeded = True
    End Sub

    Private Shared Sub Seed()
        StandIn.Exec("INSERT INTO dbo.tblProjects (ProjectShortName, ProjectLongNameLoc, ProjectLongNameEng) VALUES (N'PRN', N'Projekat PRN', N'Project PRN')")
        ProjectID = StandIn.Exec("SELECT MAX(ProjectID) FROM dbo.tblProjects")
        ' Gives the current user access level 2 to project PRN.
        StandIn.Exec("INSERT INTO dbo.tblUsersProjects (ProjectID, UserID, AccessLevel) VALUES (@p0, @p1, 2)", ProjectID, gUserID)
        ' 64091 is the cost account the payments are credited to and that the account statements
        ' read; 43291 carries the supplier's invoice.
        StandIn.Exec("INSERT INTO dbo.tblKonta (Konto, KontoTypeID, ProjectID, KontoLoc, KontoEng) VALUES (N'64091', 4, 0, N'PRN troskovi', N'PRN costs')")
        StandIn.Exec("INSERT INTO dbo.tblKonta (Konto, KontoTypeID, KontoLoc, KontoEng) VALUES (N'43291', 2, N'PRN dobavljaci', N'PRN suppliers')")
        StandIn.Exec("INSERT INTO dbo.tblVrsteNaloga (VNID, VNLoc, VNEng) VALUES (N'PR', N'Placanja PRN', N'Payments PRN')")
        StandIn.Exec("INSERT INTO dbo.tblDrzave (DrzavaNaziv) VALUES (N'Bosna i Hercegovina')")
        ' The city belongs to the country just inserted, which the summary prints as the
        ' supplier's country.
        StandIn.Exec("INSERT INTO dbo.tblGradovi (GradNaziv, DrzavaID) VALUES (N'Tuzla', @p0)", StandIn.Exec("SELECT MAX(DrzavaID) FROM dbo.tblDrzave"))
        StandIn.Exec("INSERT INTO dbo.tblPartners (PartnerName, PartnerAddress, PartnerBankAccount1, PartnerCityID) VALUES (N'Partner Alfa', N'Alfina 1', N'1610000011112222', @p0)", StandIn.Exec("SELECT MAX(GradID) FROM dbo.tblGradovi"))
        Dim partner = StandIn.Exec("SELECT MAX(PartnerID) FROM dbo.tblPartners")
        ' Contract WB-PRN of Partner Alfa, signed on Dan and worth 1000 with no annex.
        StandIn.Exec("INSERT INTO dbo.tblTenderi (WBCode, NazivLoc, NazivEng, ProjectID, PartnerID, SignedOn, Ugovoreno, Aneks) VALUES (N'WB-PRN', N'Ugovor PRN', N'Contract PRN', @p0, @p1, @p2, 1000, 0)", ProjectID, partner, Dan)
        TenderID = StandIn.Exec("SELECT MAX(TenderID) FROM dbo.tblTenderi")
        ' Each pass adds a source, a cost group, a cost and a sub-activity of one letter, then a
        ' posted payment tied to all of them; each MAX picks the row inserted earlier in the same
        ' pass.
        For Each x In {"A", "B"}
            StandIn.Exec("INSERT INTO dbo.tblIzvori (ProjectID, IzvorNazivEng, IzvorNazivLoc) VALUES (@p0, @p1, @p1)", ProjectID, "PRN Source " & x)
            StandIn.Exec("INSERT INTO dbo.tblTroskoviGrupe (ProjectID, TrosakGrupaEng, TrosakGrupaLoc) VALUES (@p0, @p1, @p1)", ProjectID, "PRN Group " & x)
            StandIn.Exec("INSERT INTO dbo.tblTroskovi (TrosakGrupaID, TrosakNazivLOC, TrosakNazivENG) VALUES (@p0, @p1, @p1)", StandIn.Exec("SELECT MAX(TrosakGrupaID) FROM dbo.tblTroskoviGrupe"), "PRN Cost " & x)
            StandIn.Exec("INSERT INTO dbo.tblAktivnostiSub (AktivnostID, SubAktivnostNazivENG, SubAktivnostNazivLOC, Pasivan, ProjectID) VALUES (0, @p0, @p0, 0, @p1)", "PRN Activity " & x, ProjectID)
            ' Journal PR number 91: a credit of 700 for A and 300 for B on 64091, TRANS 5, posted
            ' (Knjizeno 1), with DOK PRN-A or PRN-B also used as its description.
            StandIn.Exec("INSERT INTO dbo.tblGkMaster (VNID, Nalog, DatNalog, Konto, ProjectID, PartnerID, UgovorID, DOK, DatDok, DUGUJE, POTRAZUJE, OpisLoc, OpisEng, TRANS, SOE, Knjizeno, IzvorID, TrosakID, AktivnostID) " &
                 "VALUES (N'PR', 91, @p0, N'64091', @p1, @p2, @p3, @p4, @p0, 0, @p5, @p4, @p4, 5, 0, 1, @p6, @p7, @p8)",
                 Dan, ProjectID, partner, TenderID, "PRN-" & x, If(x = "A", 700, 300), StandIn.Exec("SELECT MAX(IzvorID) FROM dbo.tblIzvori"),
                 StandIn.Exec("SELECT MAX(TrosakID) FROM dbo.tblTroskovi"), StandIn.Exec("SELECT MAX(SubActivnostID) FROM dbo.tblAktivnostiSub"))
        Next
        IzvorB = StandIn.Exec("SELECT MAX(IzvorID) FROM dbo.tblIzvori")
        ' This holds only if the two sources got consecutive IDs, with no other source inserted
        ' between the passes.
        IzvorA = IzvorB - 1
        ' The supplier's invoice of the contract, 1000.00.
        StandIn.Exec("INSERT INTO dbo.tblGkMaster (VNID, Nalog, DatNalog, Konto, ProjectID, PartnerID, UgovorID, DOK, DatDok, DUGUJE, POTRAZUJE, OpisLoc, OpisEng, Knjizeno) " &
             "VALUES (N'PR', 90, @p0, N'43291', @p1, @p2, @p3, N'INV-PRN', @p0, 0, 1000, N'Faktura PRN', N'Invoice PRN', 1)", Dan, ProjectID, partner, TenderID)
    End Sub

    <Fact>
    Public Sub PaymentSlipsPrintTheSlipsOfTheTab()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().VirmaniToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.VirmaniForm
            For Each svrha In {"PRN rent", "PRN water"}
                f.cmdNew.PerformClick()
                f.txtUplatio.Text = "PRN Payer"
                f.txtSvrha.Text = svrha
                f.txtPrimalac.Text = "PRN Landlord"
                f.txtIznos.Text = "45"
                f.cmdPrint.PerformClick()
            Next
            ' The click after the loop prints the slips of the tab, which must hold both slips
            ' entered above.
            f.cmdPrint.PerformClick()
            Dim text = Ui.ReportText()
            Assert.Contains("PRN rent", text)
            Assert.Contains("PRN water", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub PaymentSlipTakesOverTheRecipientOfAnInvoice()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().VirmaniToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.VirmaniForm
            f.cmdNew.PerformClick()
            ' The recipient link is clicked through its protected handler, which opens the list of
            ' invoices.
            Raise(f.lblPrimalac, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(f.lblPrimalac.Links(0)))
            Ui.Pump()
            Dim b = CalnoVex.My.MyProject.Forms.BrowseFakture
            ' INV-PRN is the seeded supplier invoice of 1000 under WB-PRN.
            Ui.SelectRow(b.LV, "INV-PRN")
            b.cmdPrihvati.PerformClick()
            ' The recipient is the invoice partner's name and address joined by a line break,
            ' followed below by its first bank account and the invoice amount.
            Assert.Equal("Partner Alfa" & vbCrLf & "Alfina 1", f.txtPrimalac.Text)
            Assert.Equal("1610000011112222", f.txtRac2.Text)
            Assert.Equal(FormatNumber(1000, 2), f.txtIznos.Text)
            ' The purpose ends with the invoice's document number.
            Assert.EndsWith("INV-PRN", f.txtSvrha.Text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub TravelOrdersPrintEachOrder()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().PutninaloziToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.PutniZaposleniForm
            For Each driver In {"PRN Edin", "PRN Lana"}
                f.cmdNew.PerformClick()
                ' Ui.D writes the date in the form the field reads.
                f.txtDatum.Text = Ui.D(Dan)
                f.txtVozac.Text = driver
                f.txtUMjesto.Text = "Bihac"
                f.cmdPrint.PerformClick()
            Next
            For Each driver In {"PRN Edin", "PRN Lana"}
                ' Each order is printed by itself, picked by its driver, and the printout must
                ' carry that driver's name and the destination.
                Ui.SelectRow(f.LV, driver)
                f.cmdPrint.PerformClick()
                Dim text = Ui.ReportText()
                Assert.Contains(driver & vbTab, text)
                Assert.Contains("Bihac", text)
            Next
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub WorkTypesPrintTheWorkTypes()
        For Each v In {"PRN Desk", "PRN Site"}
            ' The English and local names are the same.
            StandIn.Exec("INSERT INTO dbo.tblEvidencijaVrstaRada (VrstaEng, VrstaLoc) VALUES (@p0, @p0)", v)
        Next
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().VrsteradovaToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.VrsteRadovaForm
            f.cmdPrint.PerformClick()
            Dim text = Ui.ReportText()
            Assert.Contains("PRN Desk", text)
            Assert.Contains("PRN Site", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ReconciliationPrintsEachStatement()
        For Each bank In {"PRN Sparkasse", "PRN Addiko"}
            ' Two statements of one project, date and grant, told apart only by the bank; F5 is
            ' 250 on each.
            StandIn.Exec("INSERT INTO dbo.tblReconsiliation (ProjectID, Datum, GrantNo, Bank, F5) VALUES (@p0, @p1, N'G-PRN', @p2, 250)", ProjectID, Dan, bank)
        Next
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().ReconsiliationToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.ReconsiliationForm
            ' The project row is picked first, so that its statements fill the second list.
            Ui.SelectRow(f.LV, "PRN")
            For Each bank In {"PRN Sparkasse", "PRN Addiko"}
                ' Each statement is picked by its bank and printed alone.
                Ui.SelectRow(f.LVStavke, bank)
                f.cmdPrint.PerformClick()
                Dim text = Ui.ReportText()
                Assert.Contains(bank, text)
                Assert.Contains("G-PRN", text)
            Next
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub PaymentOrdersMNPrintTheLinesOfTheOrder()
        ' The header of an MN payment order for Partner Alfa under WB-PRN, document MN-PRN dated
        ' Dan.
        StandIn.Exec("INSERT INTO dbo.tblPaymentOrdersZag_MN (Datum, ProjectID, PartnerID, UgovorID, Details, DOK, DatDok) VALUES (@p0, @p1, @p2, @p3, N'PRN order', N'MN-PRN', @p0)",
             Dan, ProjectID, StandIn.Exec("SELECT PartnerID FROM dbo.tblPartners WHERE PartnerName = N'Partner Alfa'"), TenderID)
        Dim zag = StandIn.Exec("SELECT MAX(ZagID) FROM dbo.tblPaymentOrdersZag_MN")
        For Each konto In {"64091", "43291"}
            ' Two lines: 120 on 64091 and 80 on 43291.
            StandIn.Exec("INSERT INTO dbo.tblPaymentOrdersSta_MN (ZagID, Ukupno, Konto, DC) VALUES (@p0, @p1, @p2, 0)", zag, If(konto = "64091", 120, 80), konto)
        Next
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().PaymentOrdersMNToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.PaymentOrders_MN
            f.LB.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = CStr(ProjectID)).Selected = True
            ' The short pump lets the headers of the selected project load before one of them is
            ' picked.
            Ui.Pump(50)
            f.LVZag.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = CStr(zag)).Selected = True
            f.cmdPrint.PerformClick()
            Dim text = Ui.ReportText()
            Assert.Contains(vbTab & "64091" & vbTab, text)
            Assert.Contains(vbTab & "43291" & vbTab, text)
            ' The contract code and the document number, joined by a space.
            Assert.Contains("WB-PRN MN-PRN", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub WorkContractsMNPrintTheCalculationAndTheFourOrders()
        ' Gross 1000 splits into net 841, pension 55, tax 91 and surtax 13 (841 + 55 + 91 + 13 =
        ' 1000), for February of Dan's year.
        StandIn.Exec("INSERT INTO dbo.tblUgovori_O_Djelu_MN (UserID, Godina, Mjesec, ProjekatID, UgovorID, Bruto, PIO_Iznos, Porez_Iznos, Prirez_Iznos, Neto, Datum, KontoNaloga) " &
             "VALUES (@p0, @p1, 2, @p2, @p3, 1000, 55, 91, 13, 841, @p4, N'64091')", gUserID, Dan.Year, ProjectID, TenderID, Dan)
        Dim id = CStr(StandIn.Exec("SELECT MAX(ID) FROM dbo.tblUgovori_O_Djelu_MN"))
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().UgovoriODjeluMNToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.UgovoriODjelu_MN
            ' The user list is keyed by user ID, and that user's contracts load after the pump.
            f.LB.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = CStr(gUserID)).Selected = True
            Ui.Pump(50)
            f.LV.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = id).Selected = True
            f.cmdPrint.PerformClick()
            ' Print opens the options form, which the pump lets appear.
            Ui.Pump()
            Dim o = CalnoVex.My.MyProject.Forms.OptionsForm
            ' The first option prints the calculation, where the net 841 shows without decimals.
            o.rb1.Checked = True
            o.cmdPrint.PerformClick()
            Dim text = Ui.ReportText()
            Assert.Contains("WB-PRN", text)
            Assert.Contains(vbTab & "841" & vbTab, text)
            ' The second option prints the four transfer orders.
            o.rb2.Checked = True
            o.cmdPrint.PerformClick()
            text = Ui.ReportText()
            ' The contract code, its TenderID in brackets, then the month and year of the
            ' contract: 2 and Dan's year.
            Assert.Contains("WB-PRN [" & TenderID & "] (2/" & Dan.Year & ")", text)
            For Each amount In {841, 55, 91, 13}
                ' Each order prints 0.00 and then its amount with two decimals: the net, the
                ' pension, the tax and the surtax.
                Assert.Contains(vbTab & FormatNumber(0, 2) & vbTab & FormatNumber(amount, 2), text)
            Next
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    ' The statements of the DALDERIA menu over both sources of project PRN in this year: by sub-activity (SOE) and by
    ' payment with its supplier's country (summary sheet).
    <Fact>
    Public Sub IFADSOEPrintsTheSummaryAndTheStatementBySubActivity()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().IFADSOEToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.IFADSOEForm
            Ui.Choose(f.cboProject, "PRN")
            f.txtOdDat.Text = Ui.D(New Date(Dan.Year, 1, 1))
            f.txtDoDat.Text = Ui.D(New Date(Dan.Year, 12, 31))
            For Each i As ListViewItem In f.LVIzvori.Items
                ' Only the two PRN sources are checked, so the statements cover payments A and B.
                i.Checked = i.SubItems(1).Text.StartsWith("PRN Source")
            Next
            ' The statement by sub-activity, which lists the cost group and sub-activity of each
            ' payment.
            f.rbSS2_B_Sin.Checked = True
            f.cmdPrint.PerformClick()
            Dim text = Ui.ReportText()
            Assert.Contains("PRN Group A" & vbTab & "PRN Activity A" & vbTab, text)
            Assert.Contains("PRN Group B" & vbTab & "PRN Activity B" & vbTab, text)
            ' The summary sheet, which lists each payment.
            f.rbSS1_B.Checked = True
            f.cmdPrint.PerformClick()
            text = Ui.ReportText()
            ' Each payment prints as contract / document (date).
            Assert.Contains("WB-PRN / PRN-A (" & Ui.D(Dan) & ")", text)
            Assert.Contains("WB-PRN / PRN-B (" & Ui.D(Dan) & ")", text)
            ' The country of the supplier's city, then the journal type with its number, PR-91.
            Assert.Contains("Bosna i Hercegovina / PR-91", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    ' The statement by sub-activity over all projects (the first entry), which checks every source.
    <Fact>
    Public Sub IFADSOEPrintsTheStatementBySubActivityOfAllProjects()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().IFADSOEToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.IFADSOEForm
            f.cboProject.SelectedIndex = 0
            f.txtOdDat.Text = Ui.D(New Date(Dan.Year, 1, 1))
            f.txtDoDat.Text = Ui.D(New Date(Dan.Year, 12, 31))
            f.rbSS2_B_Sin.Checked = True
            f.cmdPrint.PerformClick()
            Dim text = Ui.ReportText()
            Assert.Contains("PRN Group A" & vbTab & "PRN Activity A" & vbTab, text)
            ' The payment date, Dan, prints as a column of its own.
            Assert.Contains(vbTab & Ui.D(Dan) & vbTab, text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub BudgetExecutionBySourcePrintsWhatEachSourcePaid()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().BudgetIzvrsenjeToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.UpitnaBudget
            For Each i As ListViewItem In f.LVProjekti.Items
                ' Only project PRN is checked.
                i.Checked = (i.SubItems(1).Text = "PRN")
            Next
            ' The report is by sources, in the first currency of the list.
            f.rbIzvori.Checked = True : f.cboValuta.SelectedIndex = 0
            ' The first quarter takes in Dan, February 10.
            f.txtOdDat.Text = Ui.D(New Date(Dan.Year, 1, 1)) : f.txtDoDat.Text = Ui.D(New Date(Dan.Year, 3, 31))
            f.cmdPrint.PerformClick()
            Dim text = Ui.ReportText()
            ' Each source row carries its ID and its name.
            Assert.Contains(vbTab & IzvorA & vbTab & "PRN Source A" & vbTab, text)
            Assert.Contains(vbTab & IzvorB & vbTab & "PRN Source B" & vbTab, text)
            ' The seeded payments: 700 under cost A and 300 under cost B, each shown twice.
            Assert.Contains("PRN Cost A" & vbTab & "700" & vbTab & "700", text)
            Assert.Contains("PRN Cost B" & vbTab & "300" & vbTab & "300", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub AccountStatementOneYearPrintsTheTurnoverOfTheAccount()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().FFAccountStatementToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.UpitnaAccountForm
            Ui.SelectRow(f.LVKonta, "64091")
            Ui.Choose(f.cboProject, "PRN")
            f.rb1e.Checked = True
            f.txtOdDat.Text = Ui.D(New Date(Dan.Year, 1, 1)) : f.txtDoDat.Text = Ui.D(New Date(Dan.Year, 12, 31))
            f.cmdPrint.PerformClick()
            Dim text = Ui.ReportText()
            ' 1000 is the turnover of 64091: the two seeded payments, 700 + 300.
            Assert.Contains(vbTab & "1000" & vbTab, text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    ' For BRITENEX every total of the one-year statement goes by the journal date: a debit of 70 on account 64093 journaled
    ' this year (TRANS 1) under a document of next January closes the year at 70 (account and line taken out at the end).
    <Fact>
    Public Sub AccountStatementOneYearClosesByTheJournalDateForBritenex()
        ' Account 64093 is used by this test alone and is deleted at the end.
        StandIn.Exec("INSERT INTO dbo.tblKonta (Konto, KontoTypeID, ProjectID, KontoLoc, KontoEng) VALUES (N'64093', 4, 0, N'PRN nalog', N'PRN journal')")
        ' Journaled on Dan this year with a document dated January 10 of next year, and TRANS 1.
        StandIn.Exec("INSERT INTO dbo.tblGkMaster (VNID, Nalog, DatNalog, Konto, ProjectID, DOK, DatDok, DUGUJE, POTRAZUJE, TRANS, Knjizeno) VALUES (N'PR', 93, @p0, N'64093', @p1, N'PRN-N', @p2, 70, 0, 1, 1)",
                     Dan, ProjectID, New Date(Dan.Year + 1, 1, 10))
        ' The company's short name is kept so that the Finally block can restore it.
        Dim shortName = MojaFirma.ShortName
        ' Setting the name to BRITENEX is what switches the statement to closing by the journal
        ' date.
        MojaFirma.ShortName = "BRITENEX"
        Try
            Using ui As New Ui
                Ui.Click(Ui.MainWindow().FFAccountStatementToolStripMenuItem)
                Dim f = CalnoVex.My.MyProject.Forms.UpitnaAccountForm
                Ui.SelectRow(f.LVKonta, "64093")
                Ui.Choose(f.cboProject, "PRN")
                f.rb1e.Checked = True
                f.txtOdDat.Text = Ui.D(New Date(Dan.Year, 1, 1)) : f.txtDoDat.Text = Ui.D(New Date(Dan.Year, 12, 31))
                f.cmdPrint.PerformClick()
                ' F3 (opening plus debits), F4A, F4B, F4C, F4 (credits) and F5 (closing balance).
                Assert.Contains(vbTab & "70" & vbTab & "0" & vbTab & "0" & vbTab & "0" & vbTab & "0" & vbTab & "70" & vbTab, Ui.ReportText())
                Assert.Empty(ui.Messages)
            End Using
        Finally
            ' Restoring the name and deleting the account and its line leaves the shared seed as
            ' the other tests of the class expect it.
            MojaFirma.ShortName = shortName
            StandIn.Exec("DELETE FROM dbo.tblGkMaster WHERE Konto = N'64093'")
            StandIn.Exec("DELETE FROM dbo.tblKonta WHERE Konto = N'64093'")
        End Try
    End Sub

    <Fact>
    Public Sub AnnualAccountStatementPrintsTheYearOfTheAccount()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().FFAnualToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.AnnualForm
            Ui.Choose(f.cboProject, "PRN")
            ' The first currency and option 4 are chosen.
            f.cboValuta.SelectedIndex = 0 : f.rb4.Checked = True
            Ui.SelectRow(f.LVKonta, "64091")
            ' Only an end date is set.
            f.txtDoDat.Text = Ui.D(New Date(Dan.Year, 12, 31))
            f.cmdPrint.PerformClick()
            Dim text = Ui.ReportText()
            ' 1000 = 700 + 300 credited on 64091.
            Assert.Contains(vbTab & "1000" & vbTab, text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub PlanPrintsTheContractsOfTheUserAndTheirStages()
        For Each wb In {"WB-PLAN-1", "WB-PLAN-2"}
            ' Two PRN contracts with the current user as PL_User: received on Dan, NODate 20 days
            ' later, signed 45 days after Dan.
            StandIn.Exec("INSERT INTO dbo.tblTenderi (WBCode, NazivLoc, NazivEng, ProjectID, PL_User, TMPCurrentStatus, Received, NODate, SignedOn) VALUES (@p0, @p0, @p0, @p1, @p2, 164, @p3, @p4, @p5)",
                 wb, ProjectID, gUserID, Dan, Dan.AddDays(20), Dan.AddDays(45))
        Next
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().PlanToolStripMenuItem)
            ' The plan's print button opens the print form, which the pump lets appear.
            CalnoVex.My.MyProject.Forms.PlanForm.cmdPrint.PerformClick()
            Ui.Pump()
            Dim f = CalnoVex.My.MyProject.Forms.PlanPrintanjeForm
            For Each i As ListViewItem In f.LVProjekti.Items
                i.Checked = (i.SubItems(1).Text = "PRN")
            Next
            For Each i As ListViewItem In f.LVKorisnici.Items
                ' Only the current user is checked.
                i.Checked = (i.Text = CStr(gUserID))
            Next
            f.rb1.Checked = True
            f.cmdPrint.PerformClick()
            Dim text = Ui.ReportText()
            Assert.Contains(vbTab & "WB-PLAN-1" & vbTab, text)
            Assert.Contains(vbTab & "WB-PLAN-2" & vbTab, text)
            ' The second option prints the stages of each contract.
            f.rb2.Checked = True
            f.cmdPrint.PerformClick()
            text = Ui.ReportText()
            Assert.Contains(vbTab & "WB-PLAN-1" & vbTab, text)
            Assert.Contains(vbTab & "WB-PLAN-2" & vbTab, text)
            ' 20 days from receipt to NODate, and 25 days from NODate to signing (45 − 20).
            Assert.Contains(vbTab & "20" & vbTab & "25" & vbTab, text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub OtherDataPrintsTheFieldOfTheProjectsContracts()
        ' A field definition of PRN with TipType 1 and Izbornik 0.
        StandIn.Exec("INSERT INTO dbo.tblTipDefinicije (ProjectID, TipNazivLoc, TipNazivEng, TipType, Izbornik) VALUES (@p0, N'PRN Lokacija', N'PRN Lokacija', 1, 0)", ProjectID)
        Dim tip = StandIn.Exec("SELECT MAX(TipID) FROM dbo.tblTipDefinicije")
        ' A second contract of PRN, with no partner or dates.
        StandIn.Exec("INSERT INTO dbo.tblTenderi (WBCode, NazivLoc, NazivEng, ProjectID) VALUES (N'WB-PRN-2', N'Ugovor PRN 2', N'Contract PRN 2', @p0)", ProjectID)
        For Each wb In {"WB-PRN", "WB-PRN-2"}
            ' The insert takes each contract's ID from its WB code, so each contract gets its own
            ' text.
            StandIn.Exec("INSERT INTO dbo.tblTipPodaci (TipID, TenderID, Tekst) SELECT @p0, TenderID, @p1 FROM dbo.tblTenderi WHERE WBCode = @p2", tip, "Site of " & wb, wb)
        Next
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().OstalipodaciToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.UpitnaOstaliForm
            Ui.SelectRow(f.LB, "PRN")
            Ui.SelectRow(f.LV1, "PRN Lokacija")
            f.cbZajedno.Checked = True
            f.cmdPrint.PerformClick()
            Dim text = Ui.ReportText()
            ' The text of each contract must appear in the printout.
            Assert.Contains("Site of WB-PRN" & vbTab, text)
            Assert.Contains("Site of WB-PRN-2" & vbTab, text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    ' A date field of a new contract WB-PRN-3 left empty prints as "<n/a>".
    <Fact>
    Public Sub OtherDataPrintsNaForAnEmptyDateField()
        ' A field definition of PRN with TipType 2.
        StandIn.Exec("INSERT INTO dbo.tblTipDefinicije (ProjectID, TipNazivLoc, TipNazivEng, TipType, Izbornik) VALUES (@p0, N'PRN Rok', N'PRN Rok', 2, 0)", ProjectID)
        StandIn.Exec("INSERT INTO dbo.tblTenderi (WBCode, NazivLoc, NazivEng, ProjectID) VALUES (N'WB-PRN-3', N'Ugovor PRN 3', N'Contract PRN 3', @p0)", ProjectID)
        ' Tekst is left out, so the field of WB-PRN-3 has no value.
        StandIn.Exec("INSERT INTO dbo.tblTipPodaci (TipID, TenderID) SELECT @p0, TenderID FROM dbo.tblTenderi WHERE WBCode = N'WB-PRN-3'", StandIn.Exec("SELECT MAX(TipID) FROM dbo.tblTipDefinicije"))
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().OstalipodaciToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.UpitnaOstaliForm
            Ui.SelectRow(f.LB, "PRN")
            Ui.SelectRow(f.LV1, "PRN Rok")
            f.cbZajedno.Checked = True
            f.cmdPrint.PerformClick()
            Assert.Contains("<n/a>" & vbTab, Ui.ReportText())
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    ' Raises an event of a control of the program that a click of the user raises (a double click on a list, a link).
    Private Shared Sub Raise(c As Control, method As String, e As EventArgs)
        ' The handler is looked up as a non-public instance method of the control's type; a name
        ' the type lacks yields Nothing and the call throws. Pump(50) then lets whatever the
        ' handler opened appear.
        c.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {e})
        Ui.Pump(50)
    End Sub

    ' Brings up the tab that holds the control, as the user's click on the tab does.
    Private Shared Sub ShowTab(c As Control)
        ' Walks up the parents to the nearest TabPage; a control with no tab page above it runs
        ' out of parents and the loop throws.
        Do Until TypeOf c Is TabPage
            c = c.Parent
        Loop
        ' The page's parent is cast to TabControl, so the page must sit directly in a TabControl.
        CType(c.Parent, TabControl).SelectedTab = CType(c, TabPage)
        Ui.Pump(50)
    End Sub

    ' Contract WB-PRN opened from the list of contracts, and each tab of its screen filled once.
    <Fact>
    Public Sub TenderScreenOpensASavedContractAndFillsEachTab()
        ' One row is seeded for each tab first: a field of WB-PRN, a percentage and a
        ' first-quarter budget for source A, and a status type.
        StandIn.Exec("INSERT INTO dbo.tblTipDefinicije (ProjectID, TipNazivLoc, TipNazivEng, TipType, Izbornik) VALUES (@p0, N'PRN Napomena', N'PRN Napomena', 1, 0)", ProjectID)
        StandIn.Exec("INSERT INTO dbo.tblTipPodaci (TipID, TenderID) VALUES (@p0, @p1)", StandIn.Exec("SELECT MAX(TipID) FROM dbo.tblTipDefinicije"), TenderID)
        StandIn.Exec("INSERT INTO dbo.tblTenderiPosto (TenderID, IzvorID, Posto, [Plan]) VALUES (@p0, @p1, 0, 0)", TenderID, IzvorA)
        StandIn.Exec("INSERT INTO dbo.tblTenderiBudget (TenderID, IzvorID, Godina, Kvartal, IznosKM, Valuta, IznosVAL) VALUES (@p0, @p1, @p2, 1, 0, N'KM', 0)", TenderID, IzvorA, Dan.Year)
        StandIn.Exec("INSERT INTO dbo.tblStatusTip (StatusEng, StatusLoc) VALUES (N'PRN review', N'PRN review')")
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().TendersToolStripMenuItem)
            Dim list = CalnoVex.My.MyProject.Forms.TenderiForm
            Ui.SelectRow(list.LV, "WB-PRN")
            ' Modify opens the screen of the saved contract, which the pump lets appear.
            list.cmdModify.PerformClick()
            Ui.Pump()
            Dim f = CalnoVex.My.MyProject.Forms.TenderSingleForm
            Assert.True(f.Visible)
            ' Other data
            ShowTab(f.LVOstalo)
            Ui.SelectRow(f.LVOstalo, "PRN Napomena")
            ' The first click opens the row for editing and the second stores the text.
            f.cmdModify.PerformClick()
            f.txtOstalo.Text = "PRN remark"
            f.cmdModify.PerformClick()
            Assert.Equal("PRN remark", f.LVOstalo.SelectedItems(0).SubItems(2).Text)
            ' Percentages
            ShowTab(f.LVPosto)
            Ui.SelectRow(f.LVPosto, "PRN Source A")
            ' A double click opens the selected percentage for editing.
            Raise(f.LVPosto, "OnDoubleClick", EventArgs.Empty)
            f.txtPosto.Text = "60"
            f.cmdPosto.PerformClick()
            ' Monitoring
            ShowTab(f.LVMonitoring)
            Ui.Choose(f.cboStatusNew, "PRN review")
            f.txtStatusNewDate.Text = Ui.D(Dan)
            f.cmdStatusNew.PerformClick()
            ' Credits
            ShowTab(f.LVKrediti)
            f.cmdNewKredit.PerformClick()
            f.txtKR_Datum.Text = Ui.D(Dan)
            f.txtKR_Isplata.Text = "500"
            f.cmdModifyKredit.PerformClick()
            ' Co-financing
            ShowTab(f.LVKofinansiranje)
            f.cmdNoviKofin.PerformClick()
            f.txtOpisKofin.Text = "PRN municipality"
            f.txtOpcinaIznos.Text = "250"
            f.cmdModifyKofin.PerformClick()
            ' Documents
            ShowTab(f.LVDokumenti)
            ' The new-document link is clicked through its protected handler.
            Raise(f.lnkNewDocument, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(f.lnkNewDocument.Links(0)))
            f.txtOpis.Text = "PRN permit"
            f.cmdSaveDok.PerformClick()
            ' Budget
            ShowTab(f.LVBudget)
            Ui.SelectRow(f.LVBudget, "PRN Source A")
            ' As on the other data tab, the first click edits the row and the second stores 900.
            f.cmdBudgetModify.PerformClick()
            f.txtBudgetIznosKM.Text = "900"
            f.cmdBudgetModify.PerformClick()
            ' The database holds what each tab saved: the text, 60 %, one status, the payout of
            ' 500, 250 of co-financing, the document and a budget of 900.
            Assert.Equal("PRN remark", db.Scalar("SELECT Tekst FROM dbo.tblTipPodaci WHERE TenderID = " & TenderID))
            Assert.Equal(60.0, CDbl(db.Scalar("SELECT Posto FROM dbo.tblTenderiPosto WHERE TenderID = " & TenderID)))
            Assert.Equal(1, CInt(db.Scalar("SELECT COUNT(*) FROM dbo.tblStatusi WHERE TenderID = " & TenderID)))
            Assert.Equal(500.0, CDbl(db.Scalar("SELECT Isplata FROM dbo.tblTenderiOtplatni WHERE TenderID = " & TenderID)))
            Assert.Equal(250.0, CDbl(db.Scalar("SELECT Opcina_Iznos FROM dbo.tblTenderiOpcine WHERE TenderID = " & TenderID)))
            Assert.Equal("PRN permit", db.Scalar("SELECT Opis FROM dbo.tblTenderiDokumenti WHERE TenderID = " & TenderID))
            Assert.Equal(900.0, CDbl(db.Scalar("SELECT IznosKM FROM dbo.tblTenderiBudget WHERE TenderID = " & TenderID)))
            ' The lists on the screen must show the saved rows too.
            Assert.Single(f.LVMonitoring.Items)
            Assert.Contains(f.LVKrediti.Items.Cast(Of ListViewItem)(), Function(i) i.SubItems(3).Text = FormatNumber(500, 2))
            Assert.Contains(f.LVKofinansiranje.Items.Cast(Of ListViewItem)(), Function(i) i.SubItems(2).Text = "PRN municipality")
            Assert.Contains(f.LVDokumenti.Items.Cast(Of ListViewItem)(), Function(i) i.SubItems(1).Text = "PRN permit")
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    ' Posting a work contract asks first for the journal type, from the list of journal types.
    <Fact>
    Public Sub WorkContractsPostingOffersTheJournalTypes()
        ' A work contract of Partner Alfa with a gross of 400, on project PRN.
        StandIn.Exec("INSERT INTO dbo.tblUgovoriOD (PartnerID, Datum, BrojUgovora, Bruto, ProjectID) SELECT PartnerID, @p0, N'UOD-PRN', 400, @p1 FROM dbo.tblPartners WHERE PartnerName = N'Partner Alfa'", Dan, ProjectID)
        Dim offered As New List(Of String)
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().UgovoriODjeluToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.UgovoriODForm
            Ui.SelectRow(f.LV, "UOD-PRN")
            ' The question before posting is answered Yes.
            ui.OnDialog("YesNoForm", Sub(d) CType(d, YesNoForm).cmdDa.PerformClick())
            ' The journal-type dialog records each offered type as its ID and name, then closes
            ' without a choice.
            ui.OnDialog("PovratNalogaForm", Sub(d)
                                                 Dim p = CType(d, PovratNalogaForm)
                                                 offered.AddRange(p.LV.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & " " & i.SubItems(1).Text))
                                                 p.cmdExit.PerformClick()
                                             End Sub)
            f.cmdKnjizi.PerformClick()
            ' PR is the journal type seeded with the English name Payments PRN.
            Assert.Contains("PR Payments PRN", offered)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub DropDownChoicesEntersTwoChoicesOfAField()
        ' Izbornik 1 gives the field a list of choices.
        StandIn.Exec("INSERT INTO dbo.tblTipDefinicije (ProjectID, TipNazivLoc, TipNazivEng, TipType, Izbornik) VALUES (@p0, N'PRN Vrsta', N'PRN Kind', 1, 1)", ProjectID)
        Dim tip = CInt(StandIn.Exec("SELECT MAX(TipID) FROM dbo.tblTipDefinicije"))
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().CustomdataToolStripMenuItem)
            Dim c = CalnoVex.My.MyProject.Forms.CustomDataForm
            Ui.SelectRow(c.LV, "PRN")
            ' The field's row is found by its TipID.
            Ui.SelectRow(c.LVStavke, CStr(tip))
            c.cmdModify.PerformClick()
            ' The choices form opens, and the pump lets it appear.
            c.cmdIzbornik.PerformClick()
            Ui.Pump()
            Dim f = CalnoVex.My.MyProject.Forms.IzbornikForm
            For Each choice In {"PRN Road", "PRN Bridge"}
                f.cmdNew.PerformClick()
                f.txtTekst.Text = choice
                ' On the choices form this button stores the new choice.
                f.cmdPrint.PerformClick()
            Next
            ' The names are sorted first, so the check holds in whatever order the list shows
            ' them.
            Assert.Equal({"PRN Bridge", "PRN Road"}, f.LV.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text).OrderBy(Function(s) s).ToArray())
            ' Exactly the two choices are saved for the field.
            Assert.Equal(2, CInt(db.Scalar("SELECT COUNT(*) FROM dbo.tblTipIzbornik WHERE TipID = " & tip)))
            Assert.Empty(ui.Messages)
        End Using
    End Sub
End Class
