' The jobs of the General ledger menu, each opened from the main window as the user does, over a posted journal
' (GL 901 on the first day of this month: a cost, a supplier invoice with VAT, a customer invoice and its income)
' that the class seeds once.
<Collection("StandIn")>
Public Class MenuGLTests

    ''' <summary>
    ''' The StandIn that xUnit passes to the constructor for the "StandIn" collection; tests use it
    ''' through Scalar to read counts back and, in the gross balance test, to run a transaction that
    ''' is rolled back.
    ''' </summary>
    Private ReadOnly db As StandIn
    ''' <summary>
    ''' Shared, because xUnit builds a new instance of the class for every test; the flag lets the
    ''' seed rows be inserted once per run, and every later test reads the same partners, project
    ''' and journal 901.
    ''' </summary>
    Private Shared Seeded As Boolean = False
    ''' <summary>
    ''' Ids read back right after each seed insert. They are shared so that later test instances can
    ''' still type them into forms; they stay 0 until Seed has run.
    ''' </summary>
    Private Shared ProjectID, KupacID, DobavljacID, ObrJedID As Integer
    ''' <summary>
    ''' First day of the current month at midnight. Seeded lines take their dates from it, so they
    ''' always fall inside the period from 1 January to Today that the tests type in (for example,
    ''' on 17 March, Dan is 1 March).
    ''' </summary>
    Private Shared ReadOnly Dan As New Date(Year(Now), Month(Now), 1)

    Public Sub New(db As StandIn)
        Me.db = db
        ' Seeded is set only after Seed returns, so if Seed throws, the flag stays False and the
        ' next test constructed tries the seed again.
        If Not Seeded Then Seed()
        Seeded = True
    End Sub

    ''' <summary>
    ''' Inserts rows in the order their keys are needed: journal type GL, the accounts, then
    ''' country, city and partners (each city and partner row needs the id read just before), then
    ''' project, user access and unit, and last the four posted lines of journal 901. Each new id is
    ''' taken as the MAX of its table straight after the insert.
    ''' </summary>
    Private Shared Sub Seed()
        ' Both name columns get @p1, so "Temeljnica GL" is the name that the quick journal report
        ' is expected to show.
        StandIn.Exec("INSERT INTO dbo.tblVrsteNaloga (VNID, VNLoc, VNEng) VALUES (@p0, @p1, @p1)", "GL", "Temeljnica GL")
        ' Each entry is account code, KontoTypeID and name. The name fills both the local and the
        ' English name columns through the repeated @p2.
        For Each k In {New Object() {"21190", 1, "GL kupci"}, New Object() {"43290", 2, "GL dobavljaci"}, New Object() {"65090", 0, "GL troskovi"},
                       New Object() {"65091", 0, "GL unos"}, New Object() {"65092", 0, "GL povrat"}, New Object() {"76090", 0, "GL prihodi"}}
            StandIn.Exec("INSERT INTO dbo.tblKonta (Konto, KontoTypeID, KontoLoc, KontoEng) VALUES (@p0, @p1, @p2, @p2)", k(0), k(1), k(2))
        Next
        StandIn.Exec("INSERT INTO dbo.tblDrzave (DrzavaNaziv) VALUES (@p0)", "GL drzava")
        ' The value Exec returns for the SELECT MAX is the new country id, which the city row
        ' takes.
        Dim drzava = StandIn.Exec("SELECT MAX(DrzavaID) FROM dbo.tblDrzave")
        StandIn.Exec("INSERT INTO dbo.tblGradovi (GradNaziv, DrzavaID) VALUES (@p0, @p1)", "GL grad", drzava)
        Dim grad = StandIn.Exec("SELECT MAX(GradID) FROM dbo.tblGradovi")
        ' The supplier below differs only in name, address and the two tax numbers. The purchase
        ' ledger and eKUF tests later look for the supplier's 200000000002 and 4200000000002 in
        ' their output.
        StandIn.Exec("INSERT INTO dbo.tblPartners (PartnerName, PartnerAddress, PartnerCityID, PartnerJIB, PIB) VALUES (@p0, @p1, @p2, @p3, @p4)", "GL Kupac d.o.o.", "Ulica 1", grad, "4200000000001", "200000000001")
        KupacID = StandIn.Exec("SELECT MAX(PartnerID) FROM dbo.tblPartners")
        StandIn.Exec("INSERT INTO dbo.tblPartners (PartnerName, PartnerAddress, PartnerCityID, PartnerJIB, PIB) VALUES (@p0, @p1, @p2, @p3, @p4)", "GL Dobavljac d.o.o.", "Ulica 2", grad, "4200000000002", "200000000002")
        DobavljacID = StandIn.Exec("SELECT MAX(PartnerID) FROM dbo.tblPartners")
        StandIn.Exec("INSERT INTO dbo.tblProjects (ProjectShortName, ProjectLongNameLoc) VALUES (@p0, @p0)", "GLPRJ")
        ProjectID = StandIn.Exec("SELECT MAX(ProjectID) FROM dbo.tblProjects")
        ' The project is linked to gUserID. Data entry types the project's id into txtProject, and
        ' the EU reports choose it by its short name GLPRJ.
        StandIn.Exec("INSERT INTO dbo.tblUsersProjects (ProjectID, UserID, AccessLevel) VALUES (@p0, @p1, 2)", ProjectID, gUserID)
        StandIn.Exec("INSERT INTO dbo.tblObrJedinice (ObrJedLoc, ObrJedEng) VALUES (@p0, @p0)", "GL jedinica")
        ' Every seeded line carries this unit, so the account-unit card for 65090 finds the 100,00
        ' of TR-1 under it.
        ObrJedID = StandIn.Exec("SELECT MAX(ObrJedID) FROM dbo.tblObrJedinice")
        ' The four lines on Dan: a debit of 100 on cost account 65090, a credit of 117 with 17 of
        ' VAT and PDVPovrat 1 for the supplier on 43290, and a debit of 234 for the customer on
        ' 21190 with the matching credit on 76090. Later assertions follow from these numbers: 0 −
        ' 117 gives the supplier balance −117,00, and 234 − 0 gives the customer balance 234,00.
        Posted(901, "65090", 0, "TR-1", 100, 0, 0, 0)
        Posted(901, "43290", DobavljacID, "UF-17", 0, 117, 17, 1)
        Posted(901, "21190", KupacID, "IF-5", 234, 0, 0, 0)
        Posted(901, "76090", 0, "IF-5", 0, 234, 0, 0)
    End Sub

    Private Shared Sub Posted(nalog As Integer, konto As String, partner As Integer, dok As String, duguje As Double, potrazuje As Double, pdv As Double, povrat As Integer, Optional dana As Integer = 0)
        StandIn.Exec("INSERT INTO dbo.tblGkMaster (VNID, Nalog, DatNalog, Konto, ProjectID, ObrJedID, PartnerID, DOK, DatDok, DUGUJE, POTRAZUJE, PDVDA, PDVNE, OpisLoc, OpisEng, TRANS, SOE, PDVPovrat, Knjizeno) " &
             "VALUES (N'GL', @p0, @p1, @p2, @p3, @p4, @p5, @p6, @p1, @p7, @p8, @p9, 0, @p6, @p6, 0, 0, @p10, 1)",
             nalog, Dan.AddDays(dana), konto, ProjectID, ObrJedID, partner, dok, duguje, potrazuje, pdv, povrat)
    End Sub

    ''' <summary>
    ''' Collects every control below c, depth first, with each child before its own children; c
    ''' itself is not in the list. The save-dialog handlers need it because the name box and the
    ''' Save button sit inside nested containers, not directly in d.Controls.
    ''' </summary>
    Private Shared Function Descendants(c As Control) As List(Of Control)
        Dim all As New List(Of Control)
        For Each child As Control In c.Controls
            all.Add(child)
            all.AddRange(Descendants(child))
        Next
        Return all
    End Function

    <Fact>
    Public Sub DataEntryAddsTwoLinesRefusesOneWithoutDocumentAndPostsTheJournal()
        ' The Using block wraps each test, and ui.Messages is read inside it before disposal.
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().DataentryToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.GKDnevniForm
            ' cmdNew on the journal list is what brings up GKSingleForm, which the loop then
            ' fills.
            f.cmdNew.PerformClick()
            Ui.Pump()
            Dim s = CalnoVex.My.MyProject.Forms.GKSingleForm
            ' Each entry is document, debit, credit: 50 debit and 50 credit under TR-77, then a
            ' debit of 10 with an empty document.
            For Each line In {New String() {"TR-77", "50", "0"}, New String() {"TR-77", "0", "50"}, New String() {"", "10", "0"}}
                ' Every field is typed again on each pass, so each line stands on its own whatever
                ' the form leaves in its boxes after a save.
                s.txtVN.Text = "GL" : s.txtNalog.Text = "77" : s.txtDatNalog.Text = Ui.D(Today)
                s.txtKonto.Text = "65091" : s.txtProject.Text = CStr(ProjectID)
                s.txtDok.Text = line(0) : s.txtDatDok.Text = Ui.D(Today)
                s.txtDuguje.Text = line(1) : s.txtPotrazuje.Text = line(2) : s.txtOpisLoc.Text = "Unos " & line(1)
                s.cmdSave.PerformClick()
                Ui.Pump()
            Next
            ' After three saves the test expects exactly one entry in ui.Messages and, on the next
            ' line, only two unposted rows for journal 77. The line without a document is
            ' therefore the one not stored.
            Assert.Single(ui.Messages)
            Assert.Equal(2, CInt(db.Scalar("SELECT COUNT(*) FROM dbo.tblGkMaster WHERE VNID='GL' AND Nalog=77 AND Knjizeno=0")))
            Dim rows = Ui.Rows(f.LV)
            ' The list holds 4 rows for the two saved lines, and the last one carries 50,00 debit,
            ' 50,00 credit and 0,00 difference. The refused 10 is in neither sum.
            Assert.Equal(4, rows.Count)
            Assert.Contains(rows, Function(r) r.Contains("65091|GL unos|GLPRJ||TR-77"))
            Assert.Contains("50,00|50,00|0,00", rows.Last())
            f.cmdPost.PerformClick()
            Ui.Pump()
            ' After cmdPost, the same two rows are counted again as posted, and the count in
            ' ui.Messages is still one, so posting adds nothing to it.
            Assert.Equal(2, CInt(db.Scalar("SELECT COUNT(*) FROM dbo.tblGkMaster WHERE VNID='GL' AND Nalog=77 AND Knjizeno=1")))
            Assert.Single(ui.Messages)
        End Using
    End Sub

    ' A cost paid from a source of the project: the line on the cost account (type 3) finds transaction 5 (expenditure) by its code.
    <Fact>
    Public Sub DataEntryPostsACostLineOnTransaction5AndEUReportsListIt()
        ' The cost account of type 3 is created here, not in Seed, so that it exists only for this
        ' test and the ones after it.
        StandIn.Exec("INSERT INTO dbo.tblKonta (Konto, KontoTypeID, KontoLoc, KontoEng) VALUES (@p0, 3, @p1, @p1)", "60990", "GL materijal")
        StandIn.Exec("INSERT INTO dbo.tblIzvori (ProjectID, IzvorNazivEng, IzvorNazivLoc) VALUES (@p0, @p1, @p1)", ProjectID, "GL izvor")
        StandIn.Exec("INSERT INTO dbo.tblTroskovi (TrosakNazivLOC, TrosakNazivENG) VALUES (@p0, @p0)", "GL gorivo")
        ' The cost is given a POSTO of 100 for the project from Dan on, and the sub-activity below
        ' hangs on the activity just inserted, found by MAX(AktivnostID).
        StandIn.Exec("INSERT INTO dbo.tblTroskoviProcenti (TrosakID, ProjectID, Datum, POSTO) VALUES ((SELECT MAX(TrosakID) FROM dbo.tblTroskovi), @p0, @p1, 100)", ProjectID, Dan)
        StandIn.Exec("INSERT INTO dbo.tblAktivnosti (AktivnostNazivEng, AktivnostNazivLOC, ProjectID) VALUES (@p0, @p0, @p1)", "GL komponenta", ProjectID)
        StandIn.Exec("INSERT INTO dbo.tblAktivnostiSub (AktivnostID, SubAktivnostNazivENG, SubAktivnostNazivLOC, Pasivan, ProjectID) VALUES ((SELECT MAX(AktivnostID) FROM dbo.tblAktivnosti), @p0, @p0, 0, @p1)", "GL aktivnost", ProjectID)
        ' The ids in order: source, cost and sub-activity, which go into txtIzvor, txtTrosak and
        ' txtAktivnost in that order.
        Dim fms = {StandIn.Exec("SELECT MAX(IzvorID) FROM dbo.tblIzvori"), StandIn.Exec("SELECT MAX(TrosakID) FROM dbo.tblTroskovi"), StandIn.Exec("SELECT MAX(SubActivnostID) FROM dbo.tblAktivnostiSub")}
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().DataentryToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.GKDnevniForm
            f.cmdNew.PerformClick()
            Ui.Pump()
            Dim s = CalnoVex.My.MyProject.Forms.GKSingleForm
            ' Each entry is account, debit, credit and transaction code: 60 debit on 65091 without
            ' a transaction, then 60 credit on 60990 on transaction 5.
            For Each line In {New String() {"65091", "60", "0", ""}, New String() {"60990", "0", "60", "5"}}
                s.txtVN.Text = "GL" : s.txtNalog.Text = "78" : s.txtDatNalog.Text = Ui.D(Today)
                s.txtKonto.Text = line(0) : s.txtProject.Text = CStr(ProjectID)
                s.txtDok.Text = "TR-78" : s.txtDatDok.Text = Ui.D(Today)
                s.txtDuguje.Text = line(1) : s.txtPotrazuje.Text = line(2) : s.txtOpisLoc.Text = "Gorivo" : s.txtOpisEng.Text = "Fuel for the field trip"
                s.txtTransakcija.Text = line(3)
                ' The private Leave handler is called through reflection, as leaving the box would
                ' call it, so the transaction code is looked up before the save. With the Instance
                ' and NonPublic flags, GetMethod finds only a non-public instance method; if the
                ' handler is renamed or made Shared, GetMethod returns Nothing and Invoke throws.
                s.GetType().GetMethod("txtTransakcija_Leave", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(s, {s, EventArgs.Empty})
                ' A single-line If: all three ids are set only on the line that has a transaction
                ' code.
                If line(3) <> "" Then s.txtIzvor.Text = CStr(fms(0)) : s.txtTrosak.Text = CStr(fms(1)) : s.txtAktivnost.Text = CStr(fms(2))
                s.cmdSave.PerformClick()
                Ui.Pump()
            Next
            ' The saved cost line must show its transaction as "5 Expenditure" next to the source
            ' name "GL izvor".
            Assert.Contains(Ui.Rows(f.LV), Function(r) r.Contains("60990|GL materijal|GLPRJ||TR-78") AndAlso r.Contains("|5 Expenditure|GL izvor"))
            f.cmdPost.PerformClick()
            Ui.Pump()
            Assert.Equal(2, CInt(db.Scalar("SELECT COUNT(*) FROM dbo.tblGkMaster WHERE VNID='GL' AND Nalog=78 AND Knjizeno=1")))
            ' After posting, the EU report for GLPRJ with rb1 must carry the English description
            ' of the line and the name of the component its sub-activity belongs to.
            Ui.Click(Ui.MainWindow().EUReportsToolStripMenuItem1)
            Dim eu = CalnoVex.My.MyProject.Forms.EUForms
            Ui.Choose(eu.cboProject, "GLPRJ")
            eu.rb1.Checked = True
            eu.cmdPrint.PerformClick()
            Assert.Contains("Fuel for the field trip", Ui.ReportText())
            Assert.Contains("GL komponenta", Ui.ReportText())
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    ' A supplier line on a contract that names no default SOE, cost or activity: the line keeps the contract and takes none.
    <Fact>
    Public Sub DataEntryTakesAContractWithoutDefaultsOnASupplierLine()
        ' The value NewID returns is used as the contract number typed into txtUgovor. The
        ' contract row sets only project, partner and the two names.
        Dim ugovor = StandIn.NewID("tblTenderi", "TenderID", "ProjectID, PartnerID, NazivLoc, NazivEng", ProjectID, DobavljacID, "GL ugovor", "GL contract")
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().DataentryToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.GKDnevniForm
            f.cmdNew.PerformClick()
            Ui.Pump()
            Dim s = CalnoVex.My.MyProject.Forms.GKSingleForm
            s.txtKonto.Text = "43290" : s.txtProject.Text = CStr(ProjectID) : s.txtUgovor.Text = CStr(ugovor)
            ' Calls the private handler as leaving the box would, so that the form looks up the
            ' contract it was given.
            s.GetType().GetMethod("txtUgovor_Leave", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(s, {s, EventArgs.Empty})
            ' A filled lbnUgovor shows the contract was found. The three checks after it are the
            ' "takes none" of the comment above: SOE stays at index 0, and cost and activity stay
            ' "0".
            Assert.NotEqual("", s.lbnUgovor.Text)
            Assert.Equal(0, s.cboSOE.SelectedIndex)
            Assert.Equal("0", s.txtTrosak.Text)
            Assert.Equal("0", s.txtAktivnost.Text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    ' A closing entered again under the number of a posted one: deleting the new journal (Delete on the journal list)
    ' leaves the posted lines of that number.
    <Fact>
    Public Sub DataEntryDeletesAnUnpostedJournalAndKeepsThePostedLinesOfItsNumber()
        StandIn.Exec("INSERT INTO dbo.tblVrsteNaloga (VNID, VNLoc, VNEng) VALUES (@p0, @p1, @p1)", "GZ", "Zatvaranje GZ")
        ' Two zero-amount lines of GZ journal 1: the first is posted (1), the second unposted (0),
        ' so one number has both kinds.
        For Each knjizeno In {1, 0}
            StandIn.Exec("INSERT INTO dbo.tblGkMaster (VNID, Nalog, DatNalog, Konto, ProjectID, ObrJedID, DOK, DatDok, DUGUJE, POTRAZUJE, TRANS, SOE, Knjizeno) " &
                 "VALUES (N'GZ', 1, @p0, N'65091', @p1, @p2, N'Z-1', @p0, 0, 0, 0, 0, @p3)", Dan, ProjectID, ObrJedID, knjizeno)
        Next
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().DataentryToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.GKDnevniForm
            Ui.SelectRow(f.LB, "GZ")
            ' The lambda answers YesNoForm with cmdDa. It is set up before the Delete key is sent,
            ' because that key is what is expected to ask for confirmation.
            ui.OnDialog("YesNoForm", Sub(d) CType(d, YesNoForm).cmdDa.PerformClick())
            ' LB_KeyDown is private, so it is invoked through reflection with f.LB as sender and a
            ' Delete KeyEventArgs, the same call a key press on the list would make.
            f.GetType().GetMethod("LB_KeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {f.LB, New KeyEventArgs(Keys.Delete)})
            Ui.Pump()
            ' Only the unposted line of GZ 1 may go; the posted one with the same type and number
            ' must still be counted.
            Assert.Equal(0, CInt(db.Scalar("SELECT COUNT(*) FROM dbo.tblGkMaster WHERE VNID='GZ' AND Knjizeno=0")))
            Assert.Equal(1, CInt(db.Scalar("SELECT COUNT(*) FROM dbo.tblGkMaster WHERE VNID='GZ' AND Knjizeno=1")))
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub CustomerQuickAccountListsThePostedLinesOfTheCustomer()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().CustquickaccountToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.BrzaForm
            f.txtSifra.Text = CStr(KupacID)
            ' The period runs from 1 January to Today, which always takes in Dan. The same period
            ' is typed in most tests below.
            f.txtOdDat.Text = Ui.D(New Date(Year(Now), 1, 1)) : f.txtDoDat.Text = Ui.D(Today)
            f.cmdPrint.PerformClick()
            Dim rows = Ui.Rows(f.LV)
            ' Three rows are expected: rows(1) holds the IF-5 line, and rows(2) ends with debit,
            ' credit and balance, 234 − 0 = 234,00.
            Assert.Equal(3, rows.Count)
            Assert.Contains("IF-5", rows(1))
            Assert.EndsWith("234,00|0,00|234,00", rows(2))
            Assert.Contains("IF-5", Ui.PreviewText())
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub SupplierQuickAccountListsThePostedLinesOfTheSupplier()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().SupquickacountToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.BrzaForm
            f.txtSifra.Text = CStr(DobavljacID)
            f.txtOdDat.Text = Ui.D(New Date(Year(Now), 1, 1)) : f.txtDoDat.Text = Ui.D(Today)
            f.cmdPrint.PerformClick()
            Dim rows = Ui.Rows(f.LV)
            Assert.Equal(3, rows.Count)
            Assert.Contains("UF-17", rows(1))
            ' For the supplier, debit 0 minus credit 117 gives the balance −117,00.
            Assert.EndsWith("0,00|117,00|-117,00", rows(2))
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub AccountQuickAccountListsThePostedLinesOfTheAccount()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().QuickacountToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.BrzaForm
            f.txtSifra.Text = "65090"
            f.txtOdDat.Text = Ui.D(New Date(Year(Now), 1, 1)) : f.txtDoDat.Text = Ui.D(Today)
            f.cmdPrint.PerformClick()
            Dim rows = Ui.Rows(f.LV)
            Assert.Equal(3, rows.Count)
            Assert.Contains("TR-1", rows(1))
            ' The only line on 65090 is TR-1, a debit of 100, so the balance is 100 − 0 = 100,00.
            Assert.EndsWith("100,00|0,00|100,00", rows(2))
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub CustomerTurnoverReportsTheCustomersOnly()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().CustturnoverToolStripMenuItem)
            ' Nothing is typed here: the report text is read straight after the menu click.
            Dim text = Ui.ReportText()
            Assert.Contains("GL Kupac d.o.o.", text)
            Assert.Contains("234", text)
            Assert.DoesNotContain("GL Dobavljac", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub SupplierTurnoverReportsTheSuppliersOnly()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().SupturnoverToolStripMenuItem)
            Dim text = Ui.ReportText()
            Assert.Contains("GL Dobavljac d.o.o.", text)
            ' The supplier's balance is 0 − 117, so its report must show the minus sign.
            Assert.Contains("-117", text)
            Assert.DoesNotContain("GL Kupac", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    ' Checks the list row whose first column is the code, and unchecks the others.
    Private Shared Sub CheckOnly(lv As ListView, code As String)
        ' Every item is set, so items that were already checked are cleared. If no item has the
        ' code as its text, nothing stays checked.
        For Each i As ListViewItem In lv.Items
            i.Checked = (i.Text = code)
        Next
    End Sub

    <Fact>
    Public Sub CustomerCardsPrintTheCheckedCustomer()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().CustsladokontiToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.KarticeForm
            ' For the customer menu, partners are keyed by their id as text, so the seeded
            ' customer's id selects its card.
            CheckOnly(f.LVKonta, CStr(KupacID))
            f.txtOdDat.Text = Ui.D(New Date(Year(Now), 1, 1)) : f.txtDoDat.Text = Ui.D(Today)
            f.cmdPrint.PerformClick()
            Dim text = Ui.ReportText()
            Assert.Contains("GL Kupac d.o.o.", text)
            Assert.Contains("IF-5", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub SupplierCardsPrintTheCheckedSupplier()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().SupsaldokontiToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.KarticeForm
            CheckOnly(f.LVKonta, CStr(DobavljacID))
            f.txtOdDat.Text = Ui.D(New Date(Year(Now), 1, 1)) : f.txtDoDat.Text = Ui.D(Today)
            f.cmdPrint.PerformClick()
            Dim text = Ui.ReportText()
            Assert.Contains("GL Dobavljac d.o.o.", text)
            Assert.Contains("UF-17", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    ' A new supplier's bill UF-30 (the day before, reversed with a negative credit the same day) and a later bill UF-31 of
    ' 20,00 (journal 903, taken out again at the end): the open-item statement closes UF-30 with its reversal.
    <Fact>
    Public Sub SupplierOpenItemsCloseABillWithItsReversal()
        ' This partner has no city and exists only for this test, so the open-item statement lists
        ' no bill but these three.
        StandIn.Exec("INSERT INTO dbo.tblPartners (PartnerName, PartnerAddress, PartnerJIB, PIB) VALUES (@p0, @p1, @p2, @p3)", "GL Storno d.o.o.", "Ulica 3", "4200000000003", "200000000003")
        Dim storno As Integer = StandIn.Exec("SELECT MAX(PartnerID) FROM dbo.tblPartners")
        ' UF-30 (50 credit) and its reversal UF-30S (−50 credit) fall on the day before Dan, and
        ' UF-31 (20) falls on Dan.
        Posted(903, "43290", storno, "UF-30", 0, 50, 0, 0, -1)
        Posted(903, "43290", storno, "UF-30S", 0, -50, 0, 0, -1)
        Posted(903, "43290", storno, "UF-31", 0, 20, 0, 0)
        Try
            Using ui As New Ui
                Ui.Click(Ui.MainWindow().SupsaldokontiToolStripMenuItem)
                Dim f = CalnoVex.My.MyProject.Forms.KarticeForm
                CheckOnly(f.LVKonta, CStr(storno))
                ' With rb3 the statement is asked for open items up to Today. 50 + (−50) = 0
                ' closes UF-30, and only the 20 of UF-31 stays open.
                f.rb3.Checked = True
                f.txtDoDat.Text = Ui.D(Today)
                f.cmdPrint.PerformClick()
                Dim text = Ui.ReportText()
                Assert.Contains("UF-31", text)
                ' The check on "UF-30" also fails on "UF-30S", so neither the bill nor its
                ' reversal may appear.
                Assert.DoesNotContain("UF-30", text)
                Assert.Empty(ui.Messages)
            End Using
        Finally
            ' Journal 903 is removed even when an assertion fails, because the ledger test and the
            ' return test later post their own lines under 903. The partner row stays.
            StandIn.Exec("DELETE FROM dbo.tblGkMaster WHERE VNID = N'GL' AND Nalog = @p0", 903)
        End Try
    End Sub

    <Fact>
    Public Sub AccountCardsPrintTheCheckedAccount()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().AccountstatamentToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.KarticeForm
            ' For the account statement menu, the items are keyed by account code, so the seeded
            ' cost account is checked by "65090".
            CheckOnly(f.LVKonta, "65090")
            f.txtOdDat.Text = Ui.D(New Date(Year(Now), 1, 1)) : f.txtDoDat.Text = Ui.D(Today)
            f.cmdPrint.PerformClick()
            Dim text = Ui.ReportText()
            Assert.Contains("GL troskovi", text)
            Assert.Contains("TR-1", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub SupplierPivotShowsTheSupplierBalance()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().PivotToolStripMenuItem1)
            Dim f = CalnoVex.My.MyProject.Forms.PivotPartneri
            f.txtDoDat.Text = Ui.D(Today)
            f.cmdGenerate.PerformClick()
            ' The pivot's data come back as a DataTable from f.PG.DataSource, and the supplier's
            ' row is found by its Partner column.
            Dim dt = CType(f.PG.DataSource, DataTable)
            ' Single throws when the supplier's name is on no row or on more than one, so the
            ' supplier must come out as exactly one row.
            Dim row = dt.Rows.Cast(Of DataRow)().Single(Function(r) CStr(r("Partner")) = "GL Dobavljac d.o.o.")
            ' StanjeKM is the supplier's balance, 0 − 117 = −117.
            Assert.Equal(-117.0, CDbl(row("StanjeKM")))
            f.cmdPrint.PerformClick()
            Assert.Contains("GL Dobavljac d.o.o.", Ui.PreviewText())
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    ' Opens UpitnaDatumiFrom from the menu item with the period of this year.
    Private Shared Function Upitna(menu As ToolStripMenuItem) As UpitnaDatumiFrom
        ' Shared by the ledger and journal reports. It opens the form through the menu, fills in
        ' this year's period and returns the form, so the caller only has to press cmdPrint.
        Ui.Click(menu)
        Dim f = CalnoVex.My.MyProject.Forms.UpitnaDatumiFrom
        f.txtOdDat.Text = Ui.D(New Date(Year(Now), 1, 1)) : f.txtDoDat.Text = Ui.D(Today)
        Return f
    End Function

    <Fact>
    Public Sub PurchaseLedgerListsTheSupplierInvoiceWithItsVat()
        Using ui As New Ui
            Dim f = Upitna(Ui.MainWindow().KUFToolStripMenuItem)
            f.cmdPrint.PerformClick()
            Dim text = Ui.ReportText()
            Assert.Contains("UF-17", text)
            ' Besides the invoice number and its 117, the purchase ledger must print the
            ' supplier's PIB.
            Assert.Contains("200000000002", text)
            Assert.Contains("117", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub DueObligationsListTheUnpaidSupplierInvoice()
        Using ui As New Ui
            Dim f = Upitna(Ui.MainWindow().DospjeleObavezeToolStripMenuItem)
            f.cmdPrint.PerformClick()
            Dim text = Ui.ReportText()
            Assert.Contains("GL Dobavljac d.o.o.", text)
            ' UF-17 was credited to the supplier and never paid, so it counts as due.
            Assert.Contains("UF-17", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    ' A new supplier's bill UF-40 of 60,00 booked as a negative debit (journal 905, taken out again at the end) and never
    ' paid: the due obligations keep it.
    <Fact>
    Public Sub DueObligationsKeepAnUnpaidBillBookedAsANegativeDebit()
        StandIn.Exec("INSERT INTO dbo.tblPartners (PartnerName, PartnerAddress, PartnerJIB, PIB) VALUES (@p0, @p1, @p2, @p3)", "GL Minus d.o.o.", "Ulica 4", "4200000000004", "200000000004")
        Dim minus As Integer = StandIn.Exec("SELECT MAX(PartnerID) FROM dbo.tblPartners")
        ' The bill is booked as −60 debit and no credit, on Dan in journal 905, which is deleted
        ' in Finally.
        Posted(905, "43290", minus, "UF-40", -60, 0, 0, 0)
        Try
            Using ui As New Ui
                Dim f = Upitna(Ui.MainWindow().DospjeleObavezeToolStripMenuItem)
                f.cmdPrint.PerformClick()
                Dim text = Ui.ReportText()
                Assert.Contains("GL Minus d.o.o.", text)
                Assert.Contains("UF-40", text)
                Assert.Empty(ui.Messages)
            End Using
        Finally
            StandIn.Exec("DELETE FROM dbo.tblGkMaster WHERE VNID = N'GL' AND Nalog = @p0", 905)
        End Try
    End Sub

    <Fact>
    Public Sub JournalsListTheLinesOfThePeriod()
        Using ui As New Ui
            Dim f = Upitna(Ui.MainWindow().NaloziToolStripMenuItem)
            f.cmdPrint.PerformClick()
            Dim text = Ui.ReportText()
            ' The type and number of the seeded journal are printed together, as "GL - 901".
            Assert.Contains("GL - 901", text)
            Assert.Contains("GL troskovi", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    ' With two more bills of the supplier (800,00 and 1.170,50, journal 902, taken out again at the end), the file
    ' writes the amounts with a decimal point and no grouping, as the format wants.
    <Fact>
    Public Sub ElectronicPurchaseLedgerWritesTheSupplierInvoiceToTheFile()
        ' Both extra bills are credits for the seeded supplier on Dan, so they fall in the same
        ' month as UF-17.
        Posted(902, "43290", DobavljacID, "UF-800", 0, 800, 0, 0)
        Posted(902, "43290", DobavljacID, "UF-1170", 0, 1170.5, 0, 0)
        Try
            Using ui As New Ui
                Ui.Click(Ui.MainWindow().EKUFeKIFToolStripMenuItem)
                Dim f = CalnoVex.My.MyProject.Forms.eKUFKIFForm
                f.rbEKUF.Checked = True
                ' Months are counted from index 0, so January is 0 and Dan.Month − 1 picks the
                ' month of the seeded lines.
                f.cboMjesec.SelectedIndex = Dan.Month - 1
                ' A GUID in the name keeps each run's file apart in the temp folder.
                Dim file = Path.Combine(Path.GetTempPath(), "gl-ekuf-" & Guid.NewGuid().ToString("N") & ".csv")
                ui.OnDialog("DialogForm", Sub(d)
                                              ' The user types the file name into the dialog's name box and presses Save.
                                              Dim all = Descendants(d)
                                              ' The file name box is taken to be the first visible
                                              ' ComboBox with the DropDown style among all nested
                                              ' controls, and Save the first button with that
                                              ' text.
                                              all.OfType(Of ComboBox)().First(Function(c) c.Visible AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                                              all.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                                          End Sub)
                ' The lambda for "DialogForm" is set up before this click, which is what starts
                ' the export.
                f.cmdPrint.PerformClick()
                Dim text = IO.File.ReadAllText(file)
                Assert.Contains("UF-17", text)
                ' The file must carry the supplier's JIB, not only the invoice number.
                Assert.Contains("4200000000002", text)
                Assert.Contains(";800.00;800.00;0.00;", text)
                Assert.Contains(";1170.50;1170.50;0.00;", text)
                Assert.Empty(ui.Messages)
            End Using
        Finally
            ' Journal 902 is removed even when an assertion fails, so no other test sees the two
            ' extra bills.
            StandIn.Exec("DELETE FROM dbo.tblGkMaster WHERE VNID = N'GL' AND Nalog = @p0", 902)
        End Try
    End Sub

    ' A customer without a tax number (PIB) with an invoice of 117,00 that carries 17,00 of VAT (journal 903, taken out
    ' again at the end): the sales ledger repeats that VAT in the trailing columns of its line, and the totals line
    ' totals those columns as the lines have them.
    <Fact>
    Public Sub ElectronicSalesLedgerTotalsTheTrailingVatColumnsAsItsLines()
        ' The new customer takes the seeded customer's city. It is left without a PIB, which is
        ' the case the test is about.
        Dim grad = StandIn.Exec("SELECT PartnerCityID FROM dbo.tblPartners WHERE PartnerID = @p0", KupacID)
        Dim kupac = StandIn.NewID("tblPartners", "PartnerID", "PartnerName, PartnerAddress, PartnerCityID, PartnerJIB", "GL Kupac bez PIB-a", "Ulica 3", grad, "4200000000003")
        ' Debit 117 with 17 of VAT on 21190, on Dan in journal 903.
        Posted(903, "21190", kupac, "IF-117", 117, 0, 17, 0)
        Try
            Using ui As New Ui
                Ui.Click(Ui.MainWindow().EKUFeKIFToolStripMenuItem)
                Dim f = CalnoVex.My.MyProject.Forms.eKUFKIFForm
                f.rbEKIF.Checked = True
                f.cboMjesec.SelectedIndex = Dan.Month - 1
                Dim file = Path.Combine(Path.GetTempPath(), "gl-ekif-" & Guid.NewGuid().ToString("N") & ".csv")
                ui.OnDialog("DialogForm", Sub(d)
                                              Dim all = Descendants(d)
                                              all.OfType(Of ComboBox)().First(Function(c) c.Visible AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                                              all.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                                          End Sub)
                f.cmdPrint.PerformClick()
                Dim lines = IO.File.ReadAllLines(file)
                ' Only lines starting with "2;" are taken as item lines, and each one is split on
                ' ";" into its columns.
                Dim stavke = lines.Where(Function(l) l.StartsWith("2;")).Select(Function(l) l.Split(";"c)).ToList()
                ' The IF-117 line must end with 17.00;0.00;0.00, the last three columns joined
                ' again with ";".
                Assert.Contains(stavke, Function(l) l.Contains("IF-117") AndAlso String.Join(";", l.Skip(l.Length - 3)) = "17.00;0.00;0.00")
                ' A line ends with the three trailing columns; the totals line has the count of lines after them.
                Dim ukupno = lines.Last().Split(";"c)
                ' Parsed with the invariant culture, so "17.00" reads as 17 even where the machine
                ' culture writes decimals with a comma, as the list views in this class do
                ' ("234,00").
                Dim broj = Function(t As String) Decimal.Parse(t, Globalization.CultureInfo.InvariantCulture)
                For k = 1 To 3
                    ' k is copied into kolona so that the lambda captures a variable of its own
                    ' pass rather than the loop variable.
                    Dim kolona = k
                    ' Item column Length − k is compared with totals column Length − 1 − k,
                    ' because the totals line has one more field at its end. For example, k = 1
                    ' compares the last item column with the totals' second-to-last column.
                    Assert.Equal(stavke.Sum(Function(l) broj(l(l.Length - kolona))), broj(ukupno(ukupno.Length - 1 - kolona)))
                Next
                Assert.Empty(ui.Messages)
            End Using
        Finally
            ' The journal lines are deleted first, then the customer they point to.
            StandIn.Exec("DELETE FROM dbo.tblGkMaster WHERE VNID = N'GL' AND Nalog = @p0", 903)
            StandIn.Exec("DELETE FROM dbo.tblPartners WHERE PartnerID = @p0", kupac)
        End Try
    End Sub

    ' A 100% BRITENEX statement imported into the unposted journal 904 (taken out again at the end) whose second line has
    ' no decimal point: the first line is credited and the debit on 111112-04 balances it.
    <Fact>
    Public Sub BritenexImportSkipsALineWithoutAPointAndBalancesTheJournal()
        ' Posts a line of 1 on 65090 and then sets it back to unposted, so that journal 904 exists
        ' as an open journal that can be selected in the data entry list.
        Posted(904, "65090", 0, "BR-1", 1, 0, 0, 0)
        StandIn.Exec("UPDATE dbo.tblGkMaster SET Knjizeno = 0 WHERE VNID = N'GL' AND Nalog = 904")
        Dim txt = Path.Combine(Path.GetTempPath(), "gl-britenex-" & Guid.NewGuid().ToString("N") & ".txt")
        ' The first line carries 123.45 with a decimal point, the second 12345 without one. Only
        ' the first is expected to be imported.
        IO.File.WriteAllLines(txt, {"  010  614114  005       123.45 ", "  010  614114  006       12345 "})
        Dim shortName = MojaFirma.ShortName
        ' The import under test runs with the company short name BRITENEX. The old name is kept so
        ' that Finally restores it for the other tests.
        MojaFirma.ShortName = "BRITENEX"
        Try
            Using ui As New Ui
                Ui.Click(Ui.MainWindow().DataentryToolStripMenuItem)
                Dim f = CalnoVex.My.MyProject.Forms.GKDnevniForm
                Ui.SelectRow(f.LB, "904")
                ' The import form is taken from My.Forms after this index is selected.
                f.cboServisi.SelectedIndex = 3
                Dim import = CalnoVex.My.MyProject.Forms.GKImportBRITENEX
                import.rb100.Checked = True
                ui.OnDialog("Open TXT file", Sub(d)
                                                 ' The path goes into the first ComboBox of exactly
                                                 ' the ComboBox type (derived types are skipped)
                                                 ' whose text is still empty, and then Open is
                                                 ' clicked.
                                                 d.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.Text = "").Text = txt
                                                 d.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                                             End Sub)
                import.cmdImport.PerformClick()
                ' A WHERE clause for journal 904 ending in "AND", so each query only appends its
                ' account condition.
                Const Journal = "FROM dbo.tblGkMaster WHERE VNID = N'GL' AND Nalog = 904 AND "
                ' Only the 123.45 of the first line is credited on the 614114 accounts. The second
                ' line adds nothing to the sum.
                Assert.Equal(123.45, CDbl(db.Scalar("SELECT SUM(POTRAZUJE) " & Journal & "Konto LIKE N'614114%'")))
                ' The debit on 111112-04 equals that credit, so the imported lines balance each
                ' other.
                Assert.Equal(123.45, CDbl(db.Scalar("SELECT SUM(DUGUJE) " & Journal & "Konto = N'111112-04'")))
                Assert.Empty(ui.Messages)
            End Using
        Finally
            MojaFirma.ShortName = shortName
            ' The name is restored before journal 904 is deleted, and both happen even when an
            ' assertion fails.
            StandIn.Exec("DELETE FROM dbo.tblGkMaster WHERE VNID = N'GL' AND Nalog = @p0", 904)
        End Try
    End Sub

    <Fact>
    Public Sub AccountTurnoverSumsThePostedLinesByMonth()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().PrometkontaToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.PrometKontaForm
            f.txtSifra.Text = "76090"
            f.txtOdDat.Text = Ui.D(New Date(Year(Now), 1, 1)) : f.txtDoDat.Text = Ui.D(Today)
            f.cmdPrint.PerformClick()
            Dim rows = Ui.Rows(f.LV)
            Assert.Equal(3, rows.Count)
            ' rows(1) is the month of Dan as MM/yyyy, with debit 0,00, credit 234,00 and balance 0
            ' − 234 = −234,00.
            Assert.Equal(Format(Dan, "MM/yyyy") & "|0,00|234,00|-234,00", rows(1))
            Assert.Contains("234,00", Ui.PreviewText())
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub AccountTurnoverFromTheSecondMenuAsksForTheAccount()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().ToolStripMenuItemPrometKonta2)
            Dim f = CalnoVex.My.MyProject.Forms.PrometKontaForm
            ' The account is left empty on purpose. With no account, the test expects one entry in
            ' ui.Messages and no rows.
            f.txtSifra.Text = ""
            f.cmdPrint.PerformClick()
            Ui.Pump()
            Assert.Single(ui.Messages)
            Assert.Empty(f.LV.Items)
        End Using
    End Sub

    <Fact>
    Public Sub GrossBalanceListsTheAccountsWithTheirTurnover()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().BlaToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.BrutoForm
            f.txtOdDat.Text = Ui.D(New Date(Year(Now), 1, 1)) : f.txtDoDat.Text = Ui.D(Today)
            f.cmdPrint.PerformClick()
            Dim rows = Ui.Rows(f.LV)
            ' The whole row text for 65090 must match, with the 100,00 of TR-1 in its columns and
            ' the account name from the seed.
            Assert.Contains("65090|GL troskovi|0,00|0,00|100,00|0,00|100,00|0,00|100,00", rows)
            Assert.Contains("GL prihodi", Ui.PreviewText())
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    ' Date suggestion E (from the first posting to today) while nothing is posted yet: the journal is emptied in a
    ' transaction that is rolled back afterwards.
    <Fact>
    Public Sub GrossBalanceSuggestsTheDatesFromTheFirstPostingOnAnEmptyJournal()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().BlaToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.BrutoForm
            ' The transaction runs through db.Scalar, and the rollback in Finally puts journal 901
            ' back even when an assertion fails. Without it, every later test would find no posted
            ' lines.
            db.Scalar("BEGIN TRANSACTION")
            Try
                db.Scalar("DELETE FROM dbo.tblGkMaster")
                f.cboDatum.SelectedIndex = 4
                ' With no postings, the from date is expected to be 1 January 2000 and the to date
                ' Today.
                Assert.Equal(Ui.D(New Date(2000, 1, 1)), f.txtOdDat.Text)
                Assert.Equal(Ui.D(Today), f.txtDoDat.Text)
            Finally
                db.Scalar("ROLLBACK TRANSACTION")
            End Try
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub CustomerTurnoverListsTheCustomers()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().KupdobPrometToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.BrutoForm
            f.txtOdDat.Text = Ui.D(New Date(Year(Now), 1, 1)) : f.txtDoDat.Text = Ui.D(Today)
            f.cmdPrint.PerformClick()
            Dim rows = Ui.Rows(f.LV)
            ' The row starts with the customer's id, then its name, then the 234,00 of IF-5 in its
            ' turnover columns.
            Assert.Contains(KupacID & "|GL Kupac d.o.o.|0,00|0,00|234,00|0,00|234,00|0,00|234,00", rows)
            Assert.DoesNotContain(rows, Function(r) r.Contains("GL Dobavljac"))
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub SupplierTurnoverListsTheSuppliers()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().DobprometToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.BrutoForm
            f.txtOdDat.Text = Ui.D(New Date(Year(Now), 1, 1)) : f.txtDoDat.Text = Ui.D(Today)
            f.cmdPrint.PerformClick()
            Dim rows = Ui.Rows(f.LV)
            ' The supplier's 117,00 credit appears in its credit columns, and its balance is 0 −
            ' 117 = −117,00.
            Assert.Contains(DobavljacID & "|GL Dobavljac d.o.o.|0,00|0,00|0,00|117,00|0,00|117,00|-117,00", rows)
            Assert.DoesNotContain(rows, Function(r) r.Contains("GL Kupac"))
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub AccountPartnerCardListsThePartnersLinesOnTheAccount()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().KontoPartnerToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.KarticaPartner
            ' Both the account and the partner are given, and the card must list the one line of
            ' UF-17 between the first and last of its three rows.
            f.txtKonto.Text = "43290" : f.txtPartner.Text = CStr(DobavljacID)
            f.txtOdDat.Text = Ui.D(New Date(Year(Now), 1, 1)) : f.txtDoDat.Text = Ui.D(Today)
            f.cmdPrint.PerformClick()
            Dim rows = Ui.Rows(f.LV)
            Assert.Equal(3, rows.Count)
            Assert.Contains("UF-17", rows(1))
            Assert.Contains("UF-17", Ui.PreviewText())
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub AccountPartnerCardFromTheSecondMenuAsksForThePartner()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().KontoPartner2ToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.KarticaPartner
            ' The partner is left empty, so the test expects one entry in ui.Messages and no rows.
            f.txtKonto.Text = "43290" : f.txtPartner.Text = ""
            f.cmdPrint.PerformClick()
            Ui.Pump()
            Assert.Single(ui.Messages)
            Assert.Empty(f.LV.Items)
        End Using
    End Sub

    <Fact>
    Public Sub AccountUnitCardListsTheUnitsLinesOnTheAccount()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().KontoObrJedToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.KarticaPartner
            ' Opened from the unit menu, the form has isObrJed set, so txtPartner takes a unit id
            ' instead of a partner id.
            Assert.True(f.isObrJed)
            f.txtKonto.Text = "65090" : f.txtPartner.Text = CStr(ObrJedID)
            f.txtOdDat.Text = Ui.D(New Date(Year(Now), 1, 1)) : f.txtDoDat.Text = Ui.D(Today)
            f.cmdPrint.PerformClick()
            Dim rows = Ui.Rows(f.LV)
            Assert.Equal(3, rows.Count)
            ' All seeded lines carry ObrJedID, so on 65090 the unit has the 100 debit of TR-1 and
            ' a balance of 100,00.
            Assert.EndsWith("100,00|0,00|100,00", rows(2))
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub AccountPartnerTurnoverListsThePartnersOfTheAccount()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().KontoPartnerPrometToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.KontoPartnerPromet
            f.txtKonto.Text = "21190"
            f.txtOdDat.Text = Ui.D(New Date(Year(Now), 1, 1)) : f.txtDoDat.Text = Ui.D(Today)
            f.cmdPrint.PerformClick()
            Dim rows = Ui.Rows(f.LV)
            ' Journal 901 puts only the customer on 21190, with a debit of 234.
            Assert.Contains(KupacID & "|GL Kupac d.o.o.|0,00|0,00|234,00|0,00|234,00|0,00|234,00", rows)
            Assert.Contains("GL Kupac d.o.o.", Ui.PreviewText())
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub JournalTurnoverReportsTheAccountsOfTheCheckedJournalType()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().PrometNalogaToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.PrometNalogaUpitna
            ' Only the GL journal type is checked, and every account of journal 901 must then
            ' appear in the report.
            CheckOnly(f.LVVN, "GL")
            f.txtOdDat.Text = Ui.D(New Date(Year(Now), 1, 1)) : f.txtDoDat.Text = Ui.D(Today)
            f.cmdPrint.PerformClick()
            Dim text = Ui.ReportText()
            Assert.Contains("43290", text)
            Assert.Contains("GL prihodi", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ReturnSetsThePostedJournalBackToEntry()
        ' A posted line of 5 on 65092 in journal 903, which this test returns to entry.
        Posted(903, "65092", 0, "TR-3", 5, 0, 0, 0)
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().PovratToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.PovratNalogaForm
            f.cboValuta.SelectedIndex = 1
            Ui.Pump()
            ' The journal is found by type "GL" in Text and number "903" in SubItems(2). Single
            ' throws if the line is missing or listed twice.
            Dim row = f.LV.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = "GL" AndAlso i.SubItems(2).Text = "903")
            ' The selection is cleared first, so cmdPovrat acts on journal 903 alone.
            f.LV.SelectedItems.Clear()
            row.Selected = True
            f.cmdPovrat.PerformClick()
            Ui.Pump()
            Assert.Equal(1, CInt(db.Scalar("SELECT COUNT(*) FROM dbo.tblGkMaster WHERE VNID='GL' AND Nalog=903 AND Knjizeno=0")))
            ' In GKDnevniForm's list, the number sits in SubItems(1), not in SubItems(2) as in
            ' PovratNalogaForm.
            Assert.Contains(CalnoVex.My.MyProject.Forms.GKDnevniForm.LB.Items.Cast(Of ListViewItem)(), Function(i) i.Text = "GL" AndAlso i.SubItems(1).Text = "903")
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub QuickJournalPrintsTheSelectedPostedJournal()
        Using ui As New Ui
            ' This menu item opens PovratNalogaForm. For it, cmdPovrat prints the selected journal
            ' rather than setting it back, as the report text checked below shows.
            Ui.Click(Ui.MainWindow().AccountturnoverToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.PovratNalogaForm
            Dim row = f.LV.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = "GL" AndAlso i.SubItems(2).Text = "901")
            f.LV.SelectedItems.Clear()
            row.Selected = True
            f.cmdPovrat.PerformClick()
            Dim text = Ui.ReportText()
            Assert.Contains("UF-17", text)
            ' The journal report carries the name of the journal type as Seed stored it.
            Assert.Contains("Temeljnica GL", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ReportCreatorSavesAReportAndPrintsItsAccounts()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().ReportcreatorToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.ReportCreatorForm
            f.cmdNew.PerformClick()
            f.txtReportName.Text = "GL izvjestaj"
            f.NewrecapToolStripMenuItem.PerformClick()
            ' The recap is the first root node; the group added under it becomes
            ' Nodes(0).Nodes(0), and the account is added under that group.
            f.TV.SelectedNode = f.TV.Nodes(0)
            f.NewgroupToolStripMenuItem.PerformClick()
            f.TV.SelectedNode = f.TV.Nodes(0).Nodes(0)
            f.NewkontoToolStripMenuItem.PerformClick()
            Ui.Pump()
            Dim b = CalnoVex.My.MyProject.Forms.BrowseKonta
            ' The account is picked in BrowseKonta by its code, and cmdPrihvati hands it back to
            ' the report being built.
            Dim konto = b.LV.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = "65090")
            b.LV.SelectedItems.Clear()
            konto.Selected = True
            b.cmdPrihvati.PerformClick()
            Ui.Pump()
            ' This first cmdPrint, on the new report, saves it: the row for "GL izvjestaj" with
            ' account 65090 is counted right after it.
            f.cmdPrint.PerformClick()
            Assert.Equal(1, CInt(db.Scalar("SELECT COUNT(*) FROM dbo.tblReports WHERE ReportName='GL izvjestaj' AND Konto='65090'")))
            Dim saved = f.LV.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = "GL izvjestaj")
            f.LV.SelectedItems.Clear()
            saved.Selected = True
            ' With the saved report selected, cmdPrint opens ReportCreatorPrint, where this year's
            ' period is typed in before printing.
            f.cmdPrint.PerformClick()
            Ui.Pump()
            Dim p = CalnoVex.My.MyProject.Forms.ReportCreatorPrint
            p.txtOdDat.Text = Ui.D(New Date(Year(Now), 1, 1)) : p.txtDoDat.Text = Ui.D(Today)
            p.cmdPrint.PerformClick()
            Dim text = Ui.ReportText()
            Assert.Contains("GL troskovi", text)
            ' The report must list the name of the one account it holds and its 100 from TR-1.
            Assert.Contains("100", text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    ' A new report under the name of a saved one is refused, and the saved report keeps its account.
    <Fact>
    Public Sub ReportCreatorRefusesANewReportUnderTheNameOfASavedOne()
        ' The saved report has both its recap and its group named "GL rekap" (@p1 is used twice)
        ' and holds account 65090.
        StandIn.Exec("INSERT INTO dbo.tblReports (ReportName, Rekapitulacija, Grupa, Konto) VALUES (@p0, @p1, @p1, @p2)", "GL postojeci", "GL rekap", "65090")
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().ReportcreatorToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.ReportCreatorForm
            f.cmdNew.PerformClick()
            f.txtReportName.Text = "GL postojeci"
            ' The name is already taken, so the test expects one entry in ui.Messages, and the
            ' count after it shows the saved row is neither doubled nor changed.
            f.cmdPrint.PerformClick()
            Ui.Pump()
            Assert.Single(ui.Messages)
            Assert.Equal(1, CInt(db.Scalar("SELECT COUNT(*) FROM dbo.tblReports WHERE ReportName='GL postojeci' AND Konto='65090'")))
        End Using
    End Sub
End Class
