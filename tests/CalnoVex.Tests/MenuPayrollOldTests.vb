' The jobs of the first payroll calculation (Payroll, FBiH localisation; the run list also in RS), each opened from the
' main window as the user does, over two employees of one municipality, whose tax and contribution accounts the first
' test seeds.
<Collection("StandIn")>
Public Class MenuPayrollOldTests

    Private ReadOnly db As StandIn
    ''' <summary>
    ''' Shared across the instances xUnit makes for each test, so the employees are inserted once
    ''' per run of the class rather than once per test.
    ''' </summary>
    Private Shared Seeded As Boolean = False
    ''' <summary>
    ''' User IDs of the two employees, read back by name after their insert; every run seeded later
    ''' attaches its lines to them.
    ''' </summary>
    Private Shared Ana, Bruno As Integer

    Public Sub New(db As StandIn)
        Me.db = db
        ' Seeded is set only after Seed returns, so a seed that throws is tried again by the next
        ' test's constructor.
        If Not Seeded Then Seed()
        Seeded = True
    End Sub

    Private Shared Sub Seed()
        StandIn.Exec("INSERT INTO dbo.tblGradovi (GradNaziv, PLACE_SIFOPCINE, PLACE_POREZ_RACUN, PLACE_PIO_RACUN) VALUES (N'PO Grad', N'077', N'3380000000000077', N'1020000000000077')")
        ' MAX(GradID) is taken to be the city just inserted; both employees are tied to it, and
        ' through it to its municipality code and its tax and pension accounts.
        Dim grad = StandIn.Exec("SELECT MAX(GradID) FROM dbo.tblGradovi")
        ' Koef is the coefficient the first test multiplies by the base: 1.5 × 1000 gives Ana 1500
        ' and 2.0 × 1000 gives Bruno 2000.
        For Each e In {New With {.Name = "PO Ana Anic", .Koef = 1.5}, New With {.Name = "PO Bruno Bric", .Koef = 2.0}}
            StandIn.Exec("INSERT INTO dbo.tblUsers (UserName, LogIn, KOEF, NEPLATE, GradID, MJESTOISPLATE, MJESTOISPLATERACUN) VALUES (@p0, @p0, @p1, 0, @p2, N'PO Banka', N'1990000000000001')", e.Name, e.Koef, grad)
        Next
        Ana = StandIn.Exec("SELECT UserID FROM dbo.tblUsers WHERE UserName = N'PO Ana Anic'")
        Bruno = StandIn.Exec("SELECT UserID FROM dbo.tblUsers WHERE UserName = N'PO Bruno Bric'")
    End Sub

    ' A run of the year and month with a line for each employee: net 1000 and 2000, tax 50 and 100, Ana's loan of 100.
    Private Shared Function SeedRun(godina As Integer, mjesec As Integer) As Integer
        ' One part (Dio 1) of 160 fund hours on a base of 1000, with 25 % employee pension, 10 %
        ' employer pension and 5 % tax; every other rate is zero.
        StandIn.Exec("INSERT INTO dbo.tblPlaZag_FBIH (Godina, Mjesec, Dio, FOND, OSNOV, PIOR_POSTO, ZDRR_POSTO, NEZR_POSTO, PIOF_POSTO, ZDRF_POSTO, NEZF_POSTO, POREZ_POSTO, POREZN_POSTO, POREZV_POSTO) " &
             "VALUES (@p0, @p1, 1, 160, 1000, 25, 0, 0, 10, 0, 0, 5, 0, 0)", godina, mjesec)
        ' The new header's ID, taken as the highest; the lines below and every caller key on it.
        Dim plzid = CInt(StandIn.Exec("SELECT MAX(PLZID) FROM dbo.tblPlaZag_FBIH"))
        For Each e In {New With {.ID = Ana, .Neto = 1000.0, .Ob = 100.0}, New With {.ID = Bruno, .Neto = 2000.0, .Ob = 0.0}}
            ' Each amount is worked out in SQL from the net: for Ana's 1000 that is pension 250
            ' and 100, tax 50, gross 1300 and cash 900 (net less her loan of 100); for Bruno's
            ' 2000 it is 500, 200, 100, 2600 and 2000.
            StandIn.Exec("INSERT INTO dbo.tblPlaSta_FBIH (PLZID, ZaposleniID, SATI, NETO, PIOR_IZNOS, PIOF_IZNOS, POR_IZNOS, BRUTO, OB1_NAZIV, OB1_IZNOS, OB1_BANKA, OB1_RACUN, CASH) " &
                 "VALUES (@p0, @p1, 160, @p2, @p2 * 0.25, @p2 * 0.1, @p2 * 0.05, @p2 * 1.3, N'PO Kredit', @p3, N'PO Kreditna banka', N'1540000000000009', @p2 - @p3)", plzid, e.ID, e.Neto, e.Ob)
        Next
        Return plzid
    End Function

    ' Opens the payroll runs from the main window, in the FBiH localisation, with the given run selected.
    Private Shared Function OpenRun(plzid As Integer) As PlaceFBIH
        ' The menu item opens the payroll form's default instance, which the next line then takes
        ' from My.Forms.
        Ui.Click(Ui.MainWindow().ObracunToolStripMenuItem)
        Dim f = CalnoVex.My.MyProject.Forms.PlaceFBIH
        For Each i As ListViewItem In f.LB.Items
            ' Only the item whose text equals the run ID ends up selected; every other item is
            ' deselected.
            i.Selected = (i.Text = CStr(plzid))
        Next
        Return f
    End Function

    ' Runs a task of the run's services (rb1 .. rb4) as the user does: Services, the task, Next, then Next to run it.
    Private Shared Function Service(f As PlaceFBIH, task As Integer) As PlaceFBIHServisi
        ' The services are started from the selected run, so a run must already be selected when
        ' this is called.
        f.cmdNewSta.PerformClick()
        Dim s = CalnoVex.My.MyProject.Forms.PlaceFBIHServisi
        ' Find also searches nested containers; index 0 throws if no radio button rb<task> exists,
        ' so task must be 1 to 4.
        CType(s.Controls.Find("rb" & task, True)(0), RadioButton).Checked = True
        s.cmdNext.PerformClick()
        ' The first Next moves past the choice of task and the second starts it; Pump then lets
        ' the job and any dialogs finish before the caller checks the database.
        s.cmdNext.PerformClick()
        Ui.Pump()
        Return s
    End Function

    <Fact>
    Public Sub PayrollMakesARunForTheTwoEmployeesAndPrintsItsSummary()
        Ui.WithLocalisation(1, Sub()
                     Using ui As New Ui
                         Ui.Click(Ui.MainWindow().ObracunToolStripMenuItem)
                         Dim f = CalnoVex.My.MyProject.Forms.PlaceFBIH
                         f.cmdNewZag.PerformClick()
                         Ui.Choose(f.cboGodina, "2019")
                         ' Index 4 of the month list is May, which the query below reads back as
                         ' Mjesec = 5.
                         f.cboMjesec.SelectedIndex = 4
                         ' The base is typed with two decimals, as the field shows it.
                         f.txtOsnovica.Text = FormatNumber(1000, 2)
                         f.cmdNewSta.PerformClick()
                         ' The run just entered, found by its year, month and part 1.
                         Dim plzid = CInt(StandIn.Exec("SELECT PLZID FROM dbo.tblPlaZag_FBIH WHERE Godina = 2019 AND Mjesec = 5 AND Dio = 1"))
                         Assert.Equal(1000, CDbl(StandIn.Exec("SELECT OSNOV FROM dbo.tblPlaZag_FBIH WHERE PLZID = @p0", plzid)))
                         ' The full fund of hours at the coefficient times the base, and the pay with the contributions on it.
                         Assert.Equal(1500, CDbl(StandIn.Exec("SELECT NETO FROM dbo.tblPlaSta_FBIH WHERE PLZID = @p0 AND ZaposleniID = @p1", plzid, Ana)))
                         Assert.Equal(2000, CDbl(StandIn.Exec("SELECT NETO FROM dbo.tblPlaSta_FBIH WHERE PLZID = @p0 AND ZaposleniID = @p1", plzid, Bruno)))
                         Assert.Equal(500, CDbl(StandIn.Exec("SELECT PIOR_IZNOS FROM dbo.tblPlaSta_FBIH WHERE PLZID = @p0 AND ZaposleniID = @p1", plzid, Bruno)))
                         ' Column 1 of the lines list holds the employee's name.
                         Assert.Contains("PO Bruno Bric", f.LV.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text))
                         f.cmdPrint.PerformClick()
                         Dim opt = CalnoVex.My.MyProject.Forms.OptionsForm
                         ' Print opens the options form; the first option is printed.
                         opt.rb1.Checked = True
                         opt.cmdPrint.PerformClick()
                         Dim text = Ui.ReportText()
                         Assert.Contains("PO Ana Anic" & vbTab, text)
                         ' CStr(1500.0) is "1500", so Ana's net must appear as a whole number
                         ' between tabs.
                         Assert.Contains(vbTab & CStr(1500.0) & vbTab, text)
                         Assert.Contains("PO Bruno Bric" & vbTab, text)
                         Assert.Contains(vbTab & CStr(2000.0) & vbTab, text)
                         Assert.Empty(ui.Messages)
                     End Using
                 End Sub)
    End Sub

    <Fact>
    Public Sub PayrollPaysSickLeaveAtARateWithDecimals()
        ' Only Ana's line is then given sick hours; Bruno's stays as seeded.
        Dim plzid = SeedRun(2015, 6)
        ' 144 regular and 16 sick hours together make up the fund of 160.
        StandIn.Exec("UPDATE dbo.tblPlaSta_FBIH SET RED_SATI = 144, BOL_SATI = 16, BOL_STOPA = 87.5 WHERE PLZID = @p0 AND ZaposleniID = @p1", plzid, Ana)
        Ui.WithLocalisation(1, Sub()
                     Using ui As New Ui
                         ' Saving the run's header again works out its lines anew.
                         Dim f = OpenRun(plzid)
                         f.cmdModifyZag.PerformClick()
                         f.cmdNewSta.PerformClick()
                         ' Pump lets the recalculation finish before the Using block ends and the
                         ' database is read.
                         Ui.Pump()
                     End Using
                 End Sub)
        ' 16 of the 160 hours at the coefficient 1.5 times the base 1000, paid at 87.5 %.
        Assert.Equal(131.25, CDbl(StandIn.Exec("SELECT BOL_IZNOS FROM dbo.tblPlaSta_FBIH WHERE PLZID = @p0 AND ZaposleniID = @p1", plzid, Ana)))
    End Sub

    <Fact>
    Public Sub PayrollServicesPostTheRunToTheJournal()
        ' With no WHERE, every row of tblSingles gets these accounts: net 230 and 520, deductions
        ' 231, pension 232 and 521, tax 233 and 522.
        StandIn.Exec("UPDATE dbo.tblSingles SET NetoOB = 230, NetoTR = 520, ObustaveOB = N'231', PioOB = N'232', PioTR = N'521', PorOB = N'233', PorTR = N'522'")
        Ui.WithLocalisation(1, Sub()
                     Using ui As New Ui
                         ' Task 3 of the services posts the run to the journal.
                         Service(OpenRun(SeedRun(2018, 3)), 3)
                         Assert.Single(ui.Messages)
                     End Using
                 End Sub)
        ' The journal rows of this posting: type PLAC, with an English description that begins
        ' with the year.
        Const Nalog = "FROM dbo.tblGkMaster WHERE VNID = N'PLAC' AND OpisEng LIKE N'Salaries 2018 %'"
        ' Net pay, the deductions out of it, the pension contributions and the tax, each on its two accounts.
        Assert.Equal(3000, CDbl(StandIn.Exec("SELECT SUM(POTRAZUJE) " & Nalog & " AND Konto = N'230'")))
        ' Net is 1000 + 2000 = 3000, the deductions are Ana's loan of 100, pension is 750 + 300 =
        ' 1050 (25 % and 10 % of 3000), and tax is 5 % of 3000 = 150.
        Assert.Equal(3000, CDbl(StandIn.Exec("SELECT SUM(DUGUJE) " & Nalog & " AND Konto = N'520'")))
        Assert.Equal(100, CDbl(StandIn.Exec("SELECT SUM(POTRAZUJE) " & Nalog & " AND Konto = N'231'")))
        Assert.Equal(1050, CDbl(StandIn.Exec("SELECT SUM(DUGUJE) " & Nalog & " AND Konto = N'521'")))
        Assert.Equal(150, CDbl(StandIn.Exec("SELECT SUM(POTRAZUJE) " & Nalog & " AND Konto = N'233'")))
        ' Both sides come to 4300 = 3000 + 100 + 1050 + 150, so the posting balances.
        Assert.Equal(4300, CDbl(StandIn.Exec("SELECT SUM(DUGUJE) " & Nalog)))
        Assert.Equal(4300, CDbl(StandIn.Exec("SELECT SUM(POTRAZUJE) " & Nalog)))
    End Sub

    <Fact>
    Public Sub PayrollServicesMakeTheTransferOrdersOfTheRun()
        Ui.WithLocalisation(1, Sub()
                     Using ui As New Ui
                         ' Any yes/no question during the job is answered No.
                         ui.OnDialog("YesNoForm", Sub(d) CType(d, YesNoForm).cmdNe.PerformClick())
                         ' Task 4 of the services makes the transfer orders.
                         Service(OpenRun(SeedRun(2017, 4)), 4)
                         Assert.Empty(ui.Messages)
                     End Using
                 End Sub)
        ' Only orders of Vrsta 1 are read, and each is found by its recipient account.
        Const Orders = "FROM dbo.tblVirmani WHERE Vrsta = 1 AND "
        ' The tax and the pension contributions to the municipality's accounts, the loan to its bank, the net pay to
        ' the employees' bank.
        Assert.Equal(150, CDbl(StandIn.Exec("SELECT Iznos " & Orders & "Rac2 = N'3380000000000077'")))
        ' The municipality code comes from the employees' city.
        Assert.Equal("077", StandIn.Exec("SELECT Opcina " & Orders & "Rac2 = N'3380000000000077'"))
        ' 1050 is the pension of both employees together: 250 + 100 for Ana and 500 + 200 for
        ' Bruno.
        Assert.Equal(1050, CDbl(StandIn.Exec("SELECT Iznos " & Orders & "Rac2 = N'1020000000000077'")))
        Assert.Equal(100, CDbl(StandIn.Exec("SELECT Iznos " & Orders & "Rac2 = N'1540000000000009'")))
        Assert.Equal("PO Kreditna banka", StandIn.Exec("SELECT Primalac " & Orders & "Rac2 = N'1540000000000009'"))
        ' The net pay order sums CASH: 900 for Ana (1000 less the loan) and 2000 for Bruno.
        Assert.Equal(2900, CDbl(StandIn.Exec("SELECT Iznos " & Orders & "Rac2 = N'1990000000000001'")))
    End Sub

    <Fact>
    Public Sub PayrollRSListsTheLinesOfTheRunWithTheirGrossPay()
        Dim plzid = SeedRun(2016, 5)
        ' Localisation 3 opens the RS payroll form from the same menu item.
        Ui.WithLocalisation(3, Sub()
                              Using ui As New Ui
                                  Ui.Click(Ui.MainWindow().ObracunToolStripMenuItem)
                                  Dim f = CalnoVex.My.MyProject.Forms.PlaceRS
                                  For Each i As ListViewItem In f.LB.Items
                                      i.Selected = (i.Text = CStr(plzid))
                                  Next
                                  Dim row = f.LV.Items.Cast(Of ListViewItem)().Single(Function(i) i.SubItems(1).Text = "PO Bruno Bric")
                                  ' Columns 3 and 4 hold gross and net, and Bruno's seeded gross
                                  ' is 2000 × 1.3 = 2600.
                                  Assert.Equal({FormatNumber(2600, 2), FormatNumber(2000, 2)}, {row.SubItems(3).Text, row.SubItems(4).Text})
                                  Assert.Empty(ui.Messages)
                              End Using
                          End Sub)
    End Sub

    <Fact>
    Public Sub PayrollReportsPrintTheEmployeesOfTheYear()
        SeedRun(2025, 2)
        ' No localisation is set here, so the report runs in the default one.
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().PlacereportsToolStripMenuItem)
            Dim f = CType(Ui.Opened("PlaceFBIHGodisnji"), PlaceFBIHGodisnji)
            Ui.Choose(f.cboOdGodina, "2025")
            ' The end year takes the same index as the start year, so the report spans 2025 alone.
            f.cboDoGodina.SelectedIndex = f.cboOdGodina.SelectedIndex
            f.rb2.Checked = True
            f.cmdPrint.PerformClick()
            Dim text = Ui.ReportText()
            Assert.Contains("PO Ana Anic" & vbTab, text)
            Assert.Contains("PO Bruno Bric" & vbTab, text)
            ' Bruno's net of 2000, in the form CStr gives it.
            Assert.Contains(vbTab & CStr(2000.0) & vbTab, text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

End Class
