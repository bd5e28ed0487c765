' Jobs of list and entry screens of several menus, each opened from its menu item of the main window and
' run once against the stand-in as a user would: list, new entry saved, entry opened again.
<Collection("StandIn")>
Public Class MenuScreensTests

    ''' <summary>
    ''' Every seed insert and every check in this class goes through this object's Scalar calls,
    ''' which the constructor receives from the xUnit StandIn collection.
    ''' </summary>
    Private ReadOnly db As StandIn

    Public Sub New(db As StandIn)
        Me.db = db
    End Sub

    ''' <summary>
    ''' Returns the lowest project ID. When the table is empty it inserts one project first. It then
    ''' makes sure gUserID has a tblUsersProjects row for that project with AccessLevel 2. A second
    ''' call finds both rows and inserts nothing, so tests can call it as often as they like.
    ''' </summary>
    Private Function ProjectID() As Integer
        Dim id = db.Scalar("SELECT MIN(ProjectID) FROM dbo.tblProjects")
        ' MIN over an empty table still returns one row holding NULL, which arrives as DBNull; the
        ' re-read after the insert picks up the generated ID.
        If IsDBNull(id) Then
            db.Scalar("INSERT INTO dbo.tblProjects (ProjectShortName, ProjectLongNameLoc, ProjectLongNameEng) VALUES (N'PC', N'Projekat C', N'Project C')")
            id = db.Scalar("SELECT MIN(ProjectID) FROM dbo.tblProjects")
        End If
        ' The link check keys on both user and project, so the same link is never inserted twice.
        If CInt(db.Scalar("SELECT COUNT(*) FROM dbo.tblUsersProjects WHERE UserID=" & gUserID & " AND ProjectID=" & CInt(id))) = 0 Then
            db.Scalar("INSERT INTO dbo.tblUsersProjects (UserID, ProjectID, AccessLevel) VALUES (" & gUserID & ", " & CInt(id) & ", 2)")
        End If
        Return CInt(id)
    End Function

    ''' <summary>
    ''' Fills the partner, city and source tables only where each is empty, then returns the lowest
    ''' partner ID. The source row needs a project, so ProjectID runs inside that branch. Tests that
    ''' later set combo boxes to index 0 call this first so those tables are not empty.
    ''' </summary>
    Private Function PartnerID() As Integer
        If CInt(db.Scalar("SELECT COUNT(*) FROM dbo.tblPartners")) = 0 Then db.Scalar("INSERT INTO dbo.tblPartners (PartnerName) VALUES (N'Partner C')")
        If CInt(db.Scalar("SELECT COUNT(*) FROM dbo.tblGradovi")) = 0 Then db.Scalar("INSERT INTO dbo.tblGradovi (GradNaziv, Regija) VALUES (N'Mostar', N'HNK')")
        If CInt(db.Scalar("SELECT COUNT(*) FROM dbo.tblIzvori")) = 0 Then db.Scalar("INSERT INTO dbo.tblIzvori (IzvorNazivLoc, IzvorNazivEng, ProjectID) VALUES (N'Izvor', N'Source', " & ProjectID() & ")")
        Return CInt(db.Scalar("SELECT MIN(PartnerID) FROM dbo.tblPartners"))
    End Function

    <Fact>
    Public Sub Tenders()
        ' The first call seeds the project and link; the calls inside the INSERT below then only
        ' read.
        ProjectID()
        ' The tender row is written before the screen opens, so the list the screen loads must
        ' already include it.
        db.Scalar("INSERT INTO dbo.tblTenderi (ProjectID, WBCode, NazivLoc, NazivEng, PartnerID) VALUES (" & ProjectID() & ", N'WB-C', N'Ugovor C', N'Contract C', " & PartnerID() & ")")
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().TendersToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.TenderiForm
            Assert.True(f.Visible)
            ' Compared with the table's full count, so the list must show every tender row, not
            ' just the new one.
            Assert.Equal(CInt(db.Scalar("SELECT COUNT(*) FROM dbo.tblTenderi")), f.LV.Items.Count)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Adminmanager()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().AdminmanagerToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.AdminForm
            Assert.True(f.Visible)
            Assert.Equal("CALNOVEX", f.txtBaza.Text)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Paymentorders()
        ' Counted before the screen opens: the save below must add exactly one row.
        Dim before = CInt(db.Scalar("SELECT COUNT(*) FROM dbo.tblPaymentOrders"))
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().PaymentordersToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.PaymentOrderForm
            Assert.True(f.Visible)
            f.cmdNew.PerformClick()
            f.txtPartner.Text = CStr(PartnerID())
            ' The partner label is filled by calling CheckPartner with the same ID, not left to
            ' the form.
            f.lbnPartner.Text = CheckPartner(f.txtPartner.Text)
            f.txtDetails.Text = "Ugovor C"
            f.txtMinistar.Text = "Ministar C"
            ' The amount is typed with a comma as decimal separator.
            f.txtIznos.Text = "150,50"
            ' cmdPrint is the saving step here. Afterwards the table must hold one more row and
            ' the list must show before + 1 items, so the whole table is listed again after the
            ' save.
            f.cmdPrint.PerformClick()
            Ui.Pump()
            Assert.Empty(ui.Messages)
            Assert.Equal(before + 1, CInt(db.Scalar("SELECT COUNT(*) FROM dbo.tblPaymentOrders")))
            Assert.Equal(before + 1, f.LV.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Backup()
        ' A unique name in the temp folder, so a file left from an earlier run can't make
        ' File.Exists pass.
        Dim file = Path.Combine(Path.GetTempPath(), "calnovex-backup-" & Guid.NewGuid().ToString("N") & ".bak")
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().BackupToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.BackUpForm
            Assert.True(f.Visible)
            f.txtPutanja.Text = file
            f.cmdBackup.PerformClick()
            Ui.Pump()
            Assert.True(IO.File.Exists(file))
        End Using
    End Sub

    <Fact>
    Public Sub WebProjectsAndOrganization()
        Dim pid = ProjectID()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().WebprojektiToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.WebProjects
            Assert.True(f.Visible)
            ' Checks only the row whose first column equals the project ID and unchecks every
            ' other row.
            For Each it As ListViewItem In f.LV.Items
                it.Checked = (it.Text = CStr(pid))
            Next
            f.cmdSave.PerformClick()
            Ui.Pump()
            ' ISNULL turns a never-set WEB into 0, so an unsaved flag fails this check.
            Assert.Equal(1, CInt(db.Scalar("SELECT ISNULL(WEB,0) FROM dbo.tblProjects WHERE ProjectID=" & pid)))

            ' The second screen opens inside the same Ui scope, so the no-messages check at the
            ' end covers both saves.
            Ui.Click(Ui.MainWindow().WeborganizationToolStripMenuItem)
            Dim o = CalnoVex.My.MyProject.Forms.WebOrganization
            Assert.True(o.Visible)
            o.txtNoteLoc.Text = "O nama"
            o.cmdSave.PerformClick()
            Ui.Pump()
            ' tblSingles is read without WHERE, so it is expected to hold a single row.
            Assert.Equal("O nama", CStr(db.Scalar("SELECT WEB_NoteLoc FROM dbo.tblSingles")))
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub EnergetskaUnos()
        ' The row is inserted before the screen opens. The list must then show every row of
        ' tblEvaluacijaEfikasnost, not only this one.
        db.Scalar("INSERT INTO dbo.tblEvaluacijaEfikasnost (TenderID, ProjectID, RedniBroj, Naziv, PartnerID, TIP) VALUES (0, " & ProjectID() & ", N'1', N'Skola C', " & PartnerID() & ", N'Nestambeni Objekti')")
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().EnergetskaunosToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.EvaluacijaEnergetska
            Assert.True(f.Visible)
            Assert.Equal(CInt(db.Scalar("SELECT COUNT(*) FROM dbo.tblEvaluacijaEfikasnost")), f.LV.Items.Count)
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub AmbalazaUnos()
        PartnerID()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().AmbalazaunosToolStripMenuItem)
            Dim f = CalnoVex.My.MyProject.Forms.UgovoriKupciAmbalaza
            Assert.True(f.Visible)
            f.cmdNew.PerformClick()
            ' Index 0 takes the first project and partner in each list, whichever they are.
            f.cboProject.SelectedIndex = 0
            f.cboPartner.SelectedIndex = 0
            f.txtNazivLoc.Text = "Ambalaza C"
            f.txtSifDjelatnosti.Text = "47.11"
            f.txtNazivDjelatnosti.Text = "Trgovina"
            f.txtPrenNaziv.Text = "Operater C"
            f.cmdPrint.PerformClick()
            Ui.Pump()
            Assert.Empty(ui.Messages)
            ' MAX(TenderID) is taken as the row the save just added. This screen writes VRSTA 1,
            ' against 0 from the UgovoriKupciZagadjivaci screen in the next test.
            Dim id = CInt(db.Scalar("SELECT MAX(TenderID) FROM dbo.tblTenderiKupci"))
            Assert.Equal(1, CInt(db.Scalar("SELECT VRSTA FROM dbo.tblTenderiKupci WHERE TenderID=" & id)))
            Assert.Equal("Operater C", CStr(db.Scalar("SELECT A_PREN_NAZIV FROM dbo.tblTenderiKupci WHERE TenderID=" & id)))
            Assert.Contains(f.LV.Items.Cast(Of ListViewItem)(), Function(i) i.Text = CStr(id))
        End Using
    End Sub

    <Fact>
    Public Sub UgovoriKupciZagadjivaci()
        PartnerID()
        ' MojaFirma.ShortName is global state. Its value is kept here and put back in Finally even
        ' when an assertion fails, and the screen sees the value set on the next line while the
        ' test runs.
        Dim shortName = MojaFirma.ShortName
        MojaFirma.ShortName = "BRITENEX"
        Try
            Using ui As New Ui
                Ui.Click(Ui.MainWindow().UgovorikupciunosToolStripMenuItem)
                Dim f = CalnoVex.My.MyProject.Forms.UgovoriKupciZagadjivaci
                Assert.True(f.Visible)
                f.cmdNew.PerformClick()
                f.cboProject.SelectedIndex = 0
                f.cboPartner.SelectedIndex = 0
                f.txtNazivLoc.Text = "Zagadjivac C"
                f.cboZNacin.Text = "Ispusti"
                f.cmdPrint.PerformClick()
                Ui.Pump()
                Assert.Empty(ui.Messages)
                Dim id = CInt(db.Scalar("SELECT MAX(TenderID) FROM dbo.tblTenderiKupci"))
                Assert.Equal(0, CInt(db.Scalar("SELECT VRSTA FROM dbo.tblTenderiKupci WHERE TenderID=" & id)))
                Assert.Contains(f.LV.Items.Cast(Of ListViewItem)(), Function(i) i.Text = CStr(id))
            End Using
        Finally
            MojaFirma.ShortName = shortName
        End Try
    End Sub

    <Fact>
    Public Sub RevolvingNew()
        PartnerID()
        Dim before = CInt(db.Scalar("SELECT COUNT(*) FROM dbo.tblRevolving"))
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().RevolvingToolStripMenuItem1)
            ' New on the RevolvingForm list leads to the RevolvingSingle entry screen, which is
            ' the one checked and filled below.
            CalnoVex.My.MyProject.Forms.RevolvingForm.cmdNew.PerformClick()
            Ui.Pump()
            Dim f = CalnoVex.My.MyProject.Forms.RevolvingSingle
            Assert.True(f.Visible)
            ' Each of the seven combo boxes takes its first entry, so every lookup list behind
            ' them must have at least one row.
            For Each cb In {f.cboProject, f.cboPartner, f.cboLokacija, f.cboIzvor, f.cboVrstaKorisnika, f.cboVrstaProjekta, f.cboKvalifikacija}
                cb.SelectedIndex = 0
            Next
            f.txtNaziv.Text = "Kotlovnica C"
            f.cmdSave.PerformClick()
            Ui.Pump()
            Assert.Empty(ui.Messages)
            ' Counted against the value taken before the screen opened, so exactly one revolving
            ' row must be added.
            Assert.Equal(before + 1, CInt(db.Scalar("SELECT COUNT(*) FROM dbo.tblRevolving")))
        End Using
    End Sub

    <Fact>
    Public Sub EUReports()
        Using ui As New Ui
            Ui.Click(Ui.MainWindow().EUReportsToolStripMenuItem1)
            Dim f = CalnoVex.My.MyProject.Forms.EUForms
            Assert.True(f.Visible)
            ' rb4 chooses the report. The test only checks that a ReportForm window is open
            ' afterwards, not what it shows.
            f.rb4.Checked = True
            f.cmdPrint.PerformClick()
            Ui.Pump()
            Assert.Empty(ui.Messages)
            Assert.Contains(Application.OpenForms.Cast(Of Form)(), Function(w) TypeOf w Is ReportForm)
        End Using
    End Sub
End Class
