' The jobs of the new payroll calculation, each opened from the main window as the user does, for two paid employees
' that the first test seeds: a new run of the FBiH and of the RS localisation with its printed summary, the posting of
' a FBiH run with its GIP 1023 specification, and the yearly report and GIP 1022 of a year.
<Collection("StandIn")>
Public Class MenuPayrollNewTests

    Private ReadOnly db As StandIn
    ''' <summary>
    ''' Shared rather than per instance because xUnit builds a new instance for every test; the flag
    ''' makes the two employees be inserted once, and it is set only after Seed returns, so a Seed
    ''' that throws is tried again by the next test.
    ''' </summary>
    Private Shared Seeded As Boolean = False
    ''' <summary>
    ''' Maps each seeded UserID to its name; the tests loop over its keys to look up rows and list
    ''' items, and over its values to find names in the report text.
    ''' </summary>
    Private Shared Employees As New Dictionary(Of Integer, String)

    Public Sub New(db As StandIn)
        Me.db = db
        If Not Seeded Then Seed()
        Seeded = True
    End Sub

    ' Two employees who are paid, with their coefficients (1.5 and 2 of the base) and a tax factor of 1.
    Private Shared Sub Seed()
        For Each e In {New With {.Name = "PN Ana Anic", .Koef = 1.5}, New With {.Name = "PN Bojan Bojic", .Koef = 2.0}}
            ' JMB is "0101990" followed by the name's length, so the two rows get different
            ' values: "010199011" for the 11-character first name and "010199014" for the
            ' 14-character second one.
            StandIn.Exec("INSERT INTO dbo.tblUsers (UserName, NEPLATE, KOEF, KoefPorez, GODINE, JMB) VALUES (@p0, 0, @p1, 1, 0, @p2)", e.Name, e.Koef, "0101990" & e.Name.Length)
            ' The highest UserID right after the insert is taken as the ID of the row just added;
            ' this relies on IDs only growing.
            Employees(CInt(StandIn.Exec("SELECT MAX(UserID) FROM dbo.tblUsers"))) = e.Name
        Next
    End Sub

    ' Chooses the item of a combo of the program whose ID is id.
    Private Shared Sub Choose(cbo As ComboBox, id As Integer)
        ' FindIndex gives -1 when no item carries the ID, which leaves the combo with nothing
        ' selected. Cast throws if any item is not a clsComboHolder.
        cbo.SelectedIndex = cbo.Items.Cast(Of clsComboHolder)().ToList().FindIndex(Function(o) CInt(o.ID) = id)
    End Sub

    ' The summary of the selected run (or the report of the option), printed as the user does: Print, the report, Print.
    Private Shared Function PrintSummary(cmdPrint As Button, Optional option_ As Func(Of OptionsForm, RadioButton) = Nothing) As String
        ' The first click opens OptionsForm, and Pump lets it appear before Ui.Opened looks for
        ' it.
        cmdPrint.PerformClick()
        Ui.Pump()
        Dim o = CType(Ui.Opened("OptionsForm"), OptionsForm)
        ' rb1 is the default choice when the caller names no option; otherwise the caller's radio
        ' button is picked from the open form.
        If option_ Is Nothing Then o.rb1.Checked = True Else option_(o).Checked = True
        o.cmdPrint.PerformClick()
        Return Ui.ReportText()
    End Function

    ' A run of the given table for the two employees, as a saved calculation leaves it.
    Private Shared Function SeedFBiHRun(godina As Integer, mjesec As Integer) As Integer
        ' The header holds fixed values, and the payment date is the 28th, which exists in every
        ' month. LICNIODBITAK 300 is the deduction that the GIP 1023 test subtracts.
        StandIn.Exec("INSERT INTO dbo.tblNewPlaZag_FBIH (Godina, Mjesec, Dio, FOND, OSNOV, PIOR_POSTO, ZDRR_POSTO, NEZR_POSTO, PIOF_POSTO, ZDRF_POSTO, NEZF_POSTO, POREZ_POSTO, POREZN_POSTO, POREZV_POSTO, LICNIODBITAK, DATUM_ISPLATE) " &
             "VALUES (@p0, @p1, 1, 160, 1000, 17, 12.5, 1.5, 6, 4, 0.5, 10, 0.5, 0.5, 300, @p2)", godina, mjesec, New Date(godina, mjesec, 28))
        Dim plzid = CInt(StandIn.Exec("SELECT MAX(PLZID) FROM dbo.tblNewPlaZag_FBIH"))
        ' i is 1 for the first employee and 2 for the second. So the gross is 1000 and 2000 and
        ' OB1 is 51 and 102, while NETO 651, PIOR 170 and PIOF 60 are the same for both.
        Dim i = 0
        For Each id In Employees.Keys
            i += 1
            StandIn.Exec("INSERT INTO dbo.tblNewPlaSta_FBIH (PLZID, ZaposleniID, SATI, BRUTO, PIOR_IZNOS, ZDRR_IZNOS, NEZR_IZNOS, POR_IZNOS, NETO, PIOF_IZNOS, ZDRF_IZNOS, NEZF_IZNOS, PORN_IZNOS, POREZV_IZNOS, OB1_IZNOS, CASH, KoefPorez) " &
                 "VALUES (@p0, @p1, 160, @p2, 170, 125, 15, 39, 651, 60, 40, 5, 3, 3, @p3, 600, 1)", plzid, id, 1000 * i, 51 * i)
        Next
        Return plzid
    End Function

    <Fact>
    Public Sub NewFBiHRunCalculatesTheTwoEmployeesAndPrintsTheirSummary()
        ' Under localisation 1 the menu opens NewPlaceFBIH; the RS test uses 3 and gets
        ' NewPlaceRS.
        Ui.WithLocalisation(1, Sub()
                                   Using ui As New Ui
                                       Ui.Click(Ui.MainWindow().ObracunNoviToolStripMenuItem)
                                       Dim f = CType(Ui.Opened("NewPlaceFBIH"), NewPlaceFBIH)
                                       ' cmdNewZag starts a header and cmdNewSta then calculates
                                       ' its rows; the year, month, part and base have to be
                                       ' filled in between the two.
                                       f.cmdNewZag.PerformClick()
                                       Choose(f.cboGodina, 2024) : Choose(f.cboMjesec, 3) : Choose(f.cboDio, 1)
                                       ' The base goes in through FormatNumber, so it is written
                                       ' the way the current culture reads numbers back.
                                       f.txtOsnovica.Text = FormatNumber(1000, 2)
                                       f.cmdNewSta.PerformClick()
                                       ' The run is found by year, month and part, so only one run
                                       ' for March 2024 part 1 may exist.
                                       Dim plzid = CInt(db.Scalar("SELECT PLZID FROM dbo.tblNewPlaZag_FBIH WHERE Godina = 2024 AND Mjesec = 3 AND Dio = 1"))
                                       Assert.Equal(1000.0, CDbl(db.Scalar("SELECT OSNOV FROM dbo.tblNewPlaZag_FBIH WHERE PLZID = " & plzid)))
                                       Assert.Equal(CStr(plzid), f.LB.SelectedItems(0).Text)
                                       Dim text = PrintSummary(f.cmdPrint)
                                       For Each id In Employees.Keys
                                           Dim where = " FROM dbo.tblNewPlaSta_FBIH WHERE PLZID = " & plzid & " AND ZaposleniID = " & id
                                           ' The gross must be the base times the employee's KOEF:
                                           ' 1000 × 1.5 = 1500 and 1000 × 2 = 2000.
                                           Assert.Equal(1000 * CDbl(db.Scalar("SELECT KOEF FROM dbo.tblUsers WHERE UserID = " & id)), CDbl(db.Scalar("SELECT BRUTO" & where)))
                                           Dim neto = CDbl(db.Scalar("SELECT NETO" & where))
                                           Assert.True(neto > 0)
                                           ' The list row is found by the name in column 1, and
                                           ' its column 3 must show the net amount rounded to two
                                           ' decimals.
                                           Assert.Equal(FormatNumber(neto, 2), f.LV.Items.Cast(Of ListViewItem)().Single(Function(i) i.SubItems(1).Text = Employees(id)).SubItems(3).Text)
                                           Assert.Contains(Employees(id), text)
                                           ' The report carries the net amount unformatted, so it
                                           ' is compared as Convert.ToString writes it.
                                           Assert.Contains(Convert.ToString(neto), text)
                                       Next
                                       ' Any message box shown during the job fails the test.
                                       Assert.Empty(ui.Messages)
                                   End Using
                               End Sub)
    End Sub

    <Fact>
    Public Sub NewRSRunCalculatesTheTwoEmployeesAndPrintsTheirSummary()
        Ui.WithLocalisation(3, Sub()
                                   Using ui As New Ui
                                       Ui.Click(Ui.MainWindow().ObracunNoviToolStripMenuItem)
                                       Dim f = CType(Ui.Opened("NewPlaceRS"), NewPlaceRS)
                                       f.cmdNewZag.PerformClick()
                                       Choose(f.cboGodina, 2024) : Choose(f.cboMjesec, 4) : Choose(f.cboDio, 1)
                                       f.txtOsnovica.Text = FormatNumber(800, 2)
                                       ' With base 800 the gross is 1200 and 1600. After 32.8% the
                                       ' amounts are 806.4 and 1075.2, and less 1000 they are
                                       ' -193.6 and 75.2. The first gives no tax and the second
                                       ' 7.52.
                                       f.txtLicniOdbitak.Text = FormatNumber(1000, 2)
                                       f.cmdNewSta.PerformClick()
                                       Dim plzid = CInt(db.Scalar("SELECT PLZID FROM dbo.tblNewPlaZag_RS WHERE Godina = 2024 AND Mjesec = 4 AND Dio = 1"))
                                       Assert.Equal(CStr(plzid), f.LB.SelectedItems(0).Text)
                                       Dim text = PrintSummary(f.cmdPrint)
                                       For Each id In Employees.Keys
                                           Dim neto = CDbl(db.Scalar("SELECT NETO FROM dbo.tblNewPlaSta_RS WHERE PLZID = " & plzid & " AND ZaposleniID = " & id))
                                           Assert.True(neto > 0)
                                           Assert.Equal(FormatNumber(neto, 2), f.LV.Items.Cast(Of ListViewItem)().Single(Function(i) i.SubItems(1).Text = Employees(id)).SubItems(3).Text)
                                           Assert.Contains(Employees(id), text)
                                           Assert.Contains(Convert.ToString(neto), text)
                                       Next
                                       ' Gross 1200 and 1600 less 32.8% contributions, less the deduction 1000 × 1, at 10%.
                                       Assert.Equal({0.0, 7.52}, Employees.Keys.Select(Function(id) CDbl(db.Scalar("SELECT POR_IZNOS FROM dbo.tblNewPlaSta_RS WHERE PLZID = " & plzid & " AND ZaposleniID = " & id))))
                                       Assert.Empty(ui.Messages)
                                   End Using
                               End Sub)
    End Sub

    <Fact>
    Public Sub PostingANewFBiHRunWritesItsJournal()
        ' May 2024 is used by no other test, so the posting sees only this run.
        Dim plzid = SeedFBiHRun(2024, 5)
        ' Sets the accounts the posting writes to; the checks below read 4500, 4510, 5210 and
        ' 4530.
        StandIn.Exec("UPDATE dbo.tblSingles SET NetoOB = 4500, NetoTR = 5200, ObustaveOB = N'4510', PioOB = N'4520', PioTR = N'5210', Pio2OB = N'4530', Pio2TR = N'5220'")
        ' The next journal number for PLAC is read before posting (1 when none exists), so the
        ' sums below cover only this run's entries.
        Dim nalog = CInt(StandIn.Exec("SELECT ISNULL(MAX(NALOG), 0) + 1 FROM dbo.tblGkMaster WHERE VNID = N'PLAC'"))
        Ui.WithLocalisation(1, Sub()
                                   Using ui As New Ui
                                       Ui.Click(Ui.MainWindow().ObracunNoviToolStripMenuItem)
                                       Dim f = CType(Ui.Opened("NewPlaceFBIH"), NewPlaceFBIH)
                                       f.LB.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = CStr(plzid)).Selected = True
                                       ' With an existing run selected, the same button opens
                                       ' PlaceFBIHServisi instead of calculating.
                                       f.cmdNewSta.PerformClick()
                                       Ui.Pump()
                                       Dim s = CType(Ui.Opened("PlaceFBIHServisi"), PlaceFBIHServisi)
                                       s.cmdNext.PerformClick()
                                       s.rb3.Checked = True
                                       s.cmdNext.PerformClick()
                                       Ui.Pump()
                                       ' Exactly one message is expected from the posting.
                                       Assert.Single(ui.Messages)
                                   End Using
                               End Sub)
        Dim sum = Function(konto As String, side As String) CDbl(db.Scalar("SELECT SUM(" & side & ") FROM dbo.tblGkMaster WHERE VNID = N'PLAC' AND NALOG = " & nalog & " AND KONTO = N'" & konto & "'"))
        ' Both net amounts of 651 are credited to the net account.
        Assert.Equal(2 * 651.0, sum("4500", "POTRAZUJE"))
        ' The OB1 deductions 51 + 102 = 153 are credited to the deductions account.
        Assert.Equal(153.0, sum("4510", "POTRAZUJE"))
        ' PIOR 170 of each employee is debited to 5210.
        Assert.Equal(2 * 170.0, sum("5210", "DUGUJE"))
        Assert.Equal(2 * 60.0, sum("4530", "POTRAZUJE"))
        ' The whole journal must balance, with debits equal to credits.
        Assert.Equal(CDbl(db.Scalar("SELECT SUM(DUGUJE) FROM dbo.tblGkMaster WHERE VNID = N'PLAC' AND NALOG = " & nalog)), CDbl(db.Scalar("SELECT SUM(POTRAZUJE) FROM dbo.tblGkMaster WHERE VNID = N'PLAC' AND NALOG = " & nalog)))
    End Sub

    <Fact>
    Public Sub Gip1023SpecificationPrintsEachEmployeesTaxBase()
        ' The run for July 2024 is selected, and rb8 of the options picks the GIP 1023
        ' specification.
        Dim plzid = SeedFBiHRun(2024, 7)
        Ui.WithLocalisation(1, Sub()
                                   Using ui As New Ui
                                       Ui.Click(Ui.MainWindow().ObracunNoviToolStripMenuItem)
                                       Dim f = CType(Ui.Opened("NewPlaceFBIH"), NewPlaceFBIH)
                                       f.LB.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = CStr(plzid)).Selected = True
                                       Dim text = PrintSummary(f.cmdPrint, Function(o) o.rb8)
                                       ' Gross 1000 and 2000 less 310 of contributions less the deduction 300 × 1.
                                       Assert.Contains(vbTab & "390" & vbTab, text)
                                       ' 2000 less 310 (170 + 125 + 15) less 300 gives 1390, which
                                       ' the report shows between tabs.
                                       Assert.Contains(vbTab & "1390" & vbTab, text)
                                       Assert.Empty(ui.Messages)
                                   End Using
                               End Sub)
    End Sub

    ' Opens the new yearly reports, chooses the whole year and the report of the option, and prints it.
    Private Shared Function PrintYear(godina As Integer, option_ As Func(Of PlaceFBIHGodisnji, RadioButton)) As String
        Ui.Click(Ui.MainWindow().PlacenewreportsToolStripMenuItem)
        Dim f = CType(Ui.Opened("PlaceFBIHGodisnji"), PlaceFBIHGodisnji)
        ' The same year at both ends limits the report to that one year.
        Choose(f.cboOdGodina, godina) : Choose(f.cboDoGodina, godina)
        option_(f).Checked = True
        f.cmdPrint.PerformClick()
        Return Ui.ReportText()
    End Function

    <Fact>
    Public Sub NewYearlyReportPrintsEachEmployeesTotals()
        ' 2022 and 2023 are seeded by no other test, so each yearly report holds just one run, and
        ' its totals equal that run's gross of 1000 and 2000.
        SeedFBiHRun(2022, 6)
        Ui.WithLocalisation(1, Sub()
                                   Using ui As New Ui
                                       ' rb2 chooses the yearly totals report.
                                       Dim text = PrintYear(2022, Function(f) f.rb2)
                                       For Each name In Employees.Values
                                           Assert.Contains(name, text)
                                       Next
                                       Assert.Contains(vbTab & "1000" & vbTab, text)
                                       Assert.Contains(vbTab & "2000" & vbTab, text)
                                       Assert.Empty(ui.Messages)
                                   End Using
                               End Sub)
    End Sub

    <Fact>
    Public Sub Gip1022PrintsTheMonthsOfEachEmployee()
        SeedFBiHRun(2023, 3)
        Ui.WithLocalisation(1, Sub()
                                   Using ui As New Ui
                                       ' rb5 chooses GIP 1022.
                                       Dim text = PrintYear(2023, Function(f) f.rb5)
                                       For Each name In Employees.Values
                                           Assert.Contains(name, text)
                                       Next
                                       ' The March run must show up under the text that Mjesec
                                       ' gives for month 3.
                                       Assert.Contains(Mjesec(3), text)
                                       Assert.Contains(vbTab & "2000" & vbTab, text)
                                       Assert.Empty(ui.Messages)
                                   End Using
                               End Sub)
    End Sub

End Class
