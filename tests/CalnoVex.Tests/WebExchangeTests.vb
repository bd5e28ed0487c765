' The jobs that send the program's data out: the web exchange over the Internet into the web portal's database, the
' advertisements' RSS feed, and a result shown with Notepad; each opened from the main window as the user does.

' The web portal's SQL Server: a second SQL Server stand-in on a free port of 127.0.0.1, whose eCALNOVEX database the
' stand-in makes at its start from the script in stubs/WebPortal.
Public Class WebPortal
    Implements IDisposable

    ''' <summary>
    ''' Connection string to the eCALNOVEX database on this instance's port. Tests hand it to the
    ''' program through the WebRazmjenaDestConnString setting and query the portal with it through
    ''' Scalar.
    ''' </summary>
    Public ReadOnly ConnString As String
    ''' <summary>
    ''' The portal's server process, which Dispose ends.
    ''' </summary>
    Private ReadOnly Proc As Process

    Public Sub New()
        ' Each instance gets its own port and a GUID-named folder. This lets a second WebPortal,
        ' like the one in the refused-copy test, run beside the class fixture's without sharing
        ' files or a port.
        Dim port = StandIn.FreePort()
        Dim folder = Path.Combine(Path.GetTempPath(), "calnovex-portal-" & Guid.NewGuid().ToString("N"))
        Proc = StandIn.StartServer(port, folder, Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "eCALNOVEX.sql"))
        ConnString = "server=127.0.0.1," & port & ";database=eCALNOVEX;uid=sa;pwd=password;Connection timeout=60;"
    End Sub

    ''' <summary>
    ''' Opens a new connection on each call, so calls share no session state. It returns the first
    ''' column of the first row, or Nothing when the query returns no rows or is an INSERT or ALTER.
    ''' </summary>
    Public Function Scalar(sql As String) As Object
        Using c As New SqlClient.SqlConnection(ConnString)
            c.Open()
            Using cmd As New SqlClient.SqlCommand(sql, c)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Kill is only tried while the process still runs.
        If Not Proc.HasExited Then Proc.Kill()
    End Sub
End Class

<Collection("StandIn")>
Public Class WebExchangeTests
    Implements IClassFixture(Of WebPortal)

    ''' <summary>
    ''' Comes from the "StandIn" collection fixture, so every test here works on one database. Rows
    ''' a test inserts stay there for the tests after it.
    ''' </summary>
    Private ReadOnly db As StandIn
    ''' <summary>
    ''' The class fixture, shared by all tests of this class. Assertions on it filter by ProjectID
    ''' or OrganizationID so that earlier uploads don't count.
    ''' </summary>
    Private ReadOnly portal As WebPortal

    Public Sub New(db As StandIn, portal As WebPortal)
        Me.db = db
        Me.portal = portal
    End Sub

    ' A project on the web with two news and two advertisements.
    Private Function ProjectWithNewsAndAdverts() As Integer
        ' WEB = 1 puts the project into what the exchange and feed read. Each test's Finally sets
        ' it back to 0.
        db.Scalar("INSERT INTO dbo.tblProjects (ProjectShortName, ProjectLongNameEng, ProjectLongNameLoc, WEB) VALUES (N'WEBX', N'Exchange project', N'Projekat razmjene', 1)")
        ' The newest ProjectID is taken as the row just inserted. Each call makes a new project,
        ' so ids differ between tests.
        Dim id = CInt(db.Scalar("SELECT MAX(ProjectID) FROM dbo.tblProjects"))
        ' The unseparated "yyyyMMdd" form is read by SQL Server as a date whatever the server's
        ' language.
        Dim dan = Today.ToString("yyyyMMdd")
        For Each t In {"Roads open", "Bridge closed"}
            db.Scalar("INSERT INTO dbo.tblNews (ProjectID, Datum, TitleLoc, TekstLoc) VALUES (" & id & ", '" & dan & "', N'" & t & "', N'About " & t & "')")
        Next
        For Each t In {"Engineer", "Surveyor"}
            db.Scalar("INSERT INTO dbo.tblOglasi (ProjectID, DatumObjave, NazivEng, NazivLoc, TekstLocHTML) VALUES (" & id & ", '" & dan & "', N'" & t & "', N'" & t & "', N'<B>" & t & "</B>')")
        Next
        Return id
    End Function

    <Fact>
    Public Sub WebExchangeOverTheInternetWritesTheNewsAndAdvertsToThePortal()
        Dim id = ProjectWithNewsAndAdverts()
        ' With organization 1 the upload test expects success. The test below uses 404, which the
        ' portal refuses.
        db.Scalar("UPDATE dbo.tblSingles SET WEB_SendType = 0, WEB_OrganizationID = 1")
        ' The setting is changed in this process's settings object. Finally puts back the
        ' property's default value, not the value it had before.
        CalnoVex.My.MySettings.Default("WebRazmjenaDestConnString") = portal.ConnString
        Try
            Using ui As New Ui
                Ui.Click(Ui.MainWindow().WebrazmjenaToolStripMenuItem)
                Dim f = CalnoVex.My.MyProject.Forms.WebRazmjenaForm
                Assert.EndsWith(" Internet", f.Text)
                ' Pump gives the program's message box time to show so the Ui timer can answer it.
                ' The timer records it as "caption: text", here caption "FMS.Sys".
                f.cmdSave.PerformClick()
                Ui.Pump()
                ' Exactly one entry: any further box, or a dialog left unanswered, would add
                ' another.
                Assert.Equal({"FMS.Sys: DONE. All records succesfully uploaded"}, ui.Messages)
            End Using
            ' COUNT(*) comes back as a boxed Integer, so it compares equal to 2.
            Assert.Equal(2, portal.Scalar("SELECT COUNT(*) FROM dbo.tblNews WHERE OrganizationID = 1 AND ProjectID = " & id & " AND TitleLoc IN (N'Roads open', N'Bridge closed')"))
            Assert.Equal(2, portal.Scalar("SELECT COUNT(*) FROM dbo.tblOglasi WHERE OrganizationID = 1 AND ProjectID = " & id & " AND NazivLoc IN (N'Engineer', N'Surveyor')"))
            Assert.Equal("WEBX", portal.Scalar("SELECT ProjectShortName FROM dbo.tblProjects WHERE OrganizationID = 1 AND ProjectID = " & id))
            ' The query returns a row only when LastUpdate was set, otherwise Nothing.
            Assert.NotNull(portal.Scalar("SELECT LastUpdate FROM dbo.tblOrganizations WHERE OrganizationID = 1 AND LastUpdate IS NOT NULL"))
        Finally
            CalnoVex.My.MySettings.Default("WebRazmjenaDestConnString") = CalnoVex.My.MySettings.Default.Properties("WebRazmjenaDestConnString").DefaultValue
            db.Scalar("UPDATE dbo.tblProjects SET WEB = 0 WHERE ProjectID = " & id)
        End Try
    End Sub

    <Fact>
    Public Sub WebExchangeKeepsThePublishedLedgerWhenThePortalRefusesTheCopy()
        Dim id = ProjectWithNewsAndAdverts()
        ' A ledger row for the project, so the exchange has something to copy to the portal's
        ' tblMaster.
        db.Scalar("INSERT INTO dbo.tblGkMaster (VNID, Nalog, DatNalog, Konto, ProjectID, DUGUJE, POTRAZUJE, OpisLoc) VALUES (N'WX', 1, '" & Today.ToString("yyyyMMdd") & "', N'1000', " & id & ", 10, 0, N'Web ledger')")
        db.Scalar("UPDATE dbo.tblSingles SET WEB_SendType = 0, WEB_OrganizationID = 1")
        ' A portal whose ledger table lacks a column that the program sends: the copy fails after the old rows went.
        Using older As New WebPortal
            ' This row is added before the column is dropped. The assertion after the Using counts
            ' it to show the old rows survive the failed copy.
            older.Scalar("INSERT INTO dbo.tblMaster (ID, Konto, OrganizationID) VALUES (1, N'1000', 1)")
            older.Scalar("ALTER TABLE dbo.tblMaster DROP COLUMN PDVPovrat")
            CalnoVex.My.MySettings.Default("WebRazmjenaDestConnString") = older.ConnString
            Try
                Using ui As New Ui
                    Ui.Click(Ui.MainWindow().WebrazmjenaToolStripMenuItem)
                    Dim f = CalnoVex.My.MyProject.Forms.WebRazmjenaForm
                    f.cmdSave.PerformClick()
                    Ui.Pump()
                    ' The save button is enabled again after the error.
                    Assert.True(f.cmdSave.Enabled)
                    Assert.Single(ui.Messages)
                    ' Messages entries are "caption: text", so this checks the error box's
                    ' caption.
                    Assert.StartsWith("BULK ERROR:", ui.Messages(0))
                End Using
                Assert.Equal(1, older.Scalar("SELECT COUNT(*) FROM dbo.tblMaster WHERE OrganizationID = 1"))
            Finally
                CalnoVex.My.MySettings.Default("WebRazmjenaDestConnString") = CalnoVex.My.MySettings.Default.Properties("WebRazmjenaDestConnString").DefaultValue
                db.Scalar("UPDATE dbo.tblProjects SET WEB = 0 WHERE ProjectID = " & id)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub WebExchangeSendsNothingForAnOrganizationThePortalDoesNotKnow()
        Dim id = ProjectWithNewsAndAdverts()
        ' Finally resets WEB_OrganizationID to 0, so 404 does not reach later tests.
        db.Scalar("UPDATE dbo.tblSingles SET WEB_SendType = 0, WEB_OrganizationID = 404")
        CalnoVex.My.MySettings.Default("WebRazmjenaDestConnString") = portal.ConnString
        Try
            Using ui As New Ui
                Ui.Click(Ui.MainWindow().WebrazmjenaToolStripMenuItem)
                Dim f = CalnoVex.My.MyProject.Forms.WebRazmjenaForm
                f.cmdSave.PerformClick()
                Ui.Pump()
                ' The refusal shows both in the progress label and in one message box.
                Assert.Equal("Error: No Account", f.lblProgres.Text)
                Assert.True(f.cmdSave.Enabled)
                Assert.Single(ui.Messages)
                Assert.StartsWith("NO ACCOUNT: Organization not found.", ui.Messages(0))
            End Using
            Assert.Equal(0, portal.Scalar("SELECT COUNT(*) FROM dbo.tblNews WHERE OrganizationID = 404"))
        Finally
            CalnoVex.My.MySettings.Default("WebRazmjenaDestConnString") = CalnoVex.My.MySettings.Default.Properties("WebRazmjenaDestConnString").DefaultValue
            db.Scalar("UPDATE dbo.tblProjects SET WEB = 0 WHERE ProjectID = " & id)
            db.Scalar("UPDATE dbo.tblSingles SET WEB_OrganizationID = 0")
        End Try
    End Sub

    <Fact>
    Public Sub RssFeedWritesTheAdvertsToTheFeedFileAndTheNewsFile()
        Dim id = ProjectWithNewsAndAdverts()
        ' A unique feed file per run, deleted in Finally.
        Dim feed = Path.Combine(Path.GetTempPath(), "feed-" & Guid.NewGuid().ToString("N") & ".xml")
        CalnoVex.My.MySettings.Default("WebOglasiFeedPath") = feed
        ' Drive c: as MONO_IOMAP maps it on this machine, for the news file.
        Dim c = Path.Combine(Environment.CurrentDirectory, "c:")
        Directory.CreateDirectory(c)
        Try
            Using ui As New Ui
                Ui.Click(Ui.MainWindow().WebOglasiFeedToolStripMenuItem)
                ' Only the box's caption and text are checked. The news file lands in the mapped
                ' c: folder made above.
                Assert.Equal({"CalnoVex: Created in c:\"}, ui.Messages)
            End Using
            Dim rss = Xml.Linq.XDocument.Load(feed)
            Dim titles = rss.Descendants("item").Select(Function(i) i.Element("title").Value).ToList()
            ' The number of items is compared with all rows of tblOglasi, not only this project's.
            ' The feed therefore holds every stored advertisement.
            Assert.Equal(CInt(db.Scalar("SELECT COUNT(*) FROM dbo.tblOglasi")), titles.Count)
            Assert.Equal(2, titles.Where(Function(t) t = "Engineer" OrElse t = "Surveyor").Count())
            ' Newlines are normalised to LF so the check holds whatever line ending the writer
            ' uses. The advert's HTML appears escaped inside description, and the six-space indent
            ' must match.
            Assert.Contains("<title>Surveyor</title>" & vbLf & "      <description>&lt;B&gt;Surveyor&lt;/B&gt;</description>", IO.File.ReadAllText(feed).Replace(vbCrLf, vbLf))
            Assert.Contains("<NASLOV>Roads open</NASLOV>", IO.File.ReadAllText(Path.Combine(c, "novosti.xml")))
        Finally
            CalnoVex.My.MySettings.Default("WebOglasiFeedPath") = CalnoVex.My.MySettings.Default.Properties("WebOglasiFeedPath").DefaultValue
            db.Scalar("UPDATE dbo.tblProjects SET WEB = 0 WHERE ProjectID = " & id)
            IO.File.Delete(feed)
            Directory.Delete(c, True)
        End Try
    End Sub

    ' The processes of the Notepad stand-in (stubs/Notepad) that were started on the file.
    Private Shared Function NotepadsOn(file As String) As List(Of Integer)
        Dim found As New List(Of Integer)
        ' Each numeric folder under /proc is a running process on Linux.
        For Each d In Directory.GetDirectories("/proc")
            Dim pid As Integer
            If Not Integer.TryParse(Path.GetFileName(d), pid) Then Continue For
            Try
                ' cmdline holds the arguments separated by NUL characters. A match needs one
                ' argument ending in Notepad.exe and one equal to the file path exactly.
                Dim args = IO.File.ReadAllText(Path.Combine(d, "cmdline")).Split(ChrW(0))
                If args.Any(Function(a) a.EndsWith("Notepad.exe")) AndAlso args.Contains(file) Then found.Add(pid)
            Catch ex As Exception
            End Try
        Next
        Return found
    End Function

    <Fact>
    Public Sub PayrollSettingsPrintShowsTheMunicipalitiesInNotepad()
        ' Kept for the Finally; it may be DBNull, which is written back as NULL.
        Dim grad = db.Scalar("SELECT GradID FROM dbo.tblUsers WHERE UserID = 1")
        db.Scalar("INSERT INTO dbo.tblGradovi (GradNaziv, PLACE_SIFOPCINE) VALUES (N'Notepad Grad', N'099')")
        ' The newest GradID is taken as the town just inserted.
        db.Scalar("UPDATE dbo.tblUsers SET GradID = (SELECT MAX(GradID) FROM dbo.tblGradovi) WHERE UserID = 1")
        ' GetTempPath ends with a separator, so plain concatenation gives the full path. It must
        ' equal the notepad argument exactly for NotepadsOn to find it.
        Dim file = Path.GetTempPath() & "Postavke.txt"
        ' The launcher "notepad" of the Notepad stand-in, found on PATH as the program starts it.
        Dim path0 = Environment.GetEnvironmentVariable("PATH")
        ' Five levels up from the test binaries to the folder that holds stubs/Notepad.
        Dim launcher = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "..", "stubs", "Notepad"))
        Assert.True(IO.File.Exists(Path.Combine(launcher, "notepad")))
        ' Prepending puts this launcher before any other notepad on PATH. Processes started later
        ' in this test process inherit the changed environment.
        Environment.SetEnvironmentVariable("PATH", launcher & Path.PathSeparator & path0)
        Dim started As New List(Of Integer)
        Try
            Using ui As New Ui
                Ui.Click(Ui.MainWindow().PostavkeToolStripMenuItem)
                Dim f = CalnoVex.My.MyProject.Forms.PlaceFBiHPostavke
                f.cmdPrint.PerformClick()
                Dim limit = DateTime.Now.AddSeconds(15)
                ' Polls until a Notepad process on the file appears, or 15 seconds pass.
                Do While started.Count = 0 AndAlso DateTime.Now < limit
                    Ui.Pump(200)
                    started = NotepadsOn(file)
                Loop
                Assert.Empty(ui.Messages)
            End Using
            ' Exactly one Notepad is expected on the file.
            Assert.Single(started)
            Assert.Contains("Naziv: Notepad Grad", IO.File.ReadAllText(file))
            Assert.Contains("Šifra: 099", IO.File.ReadAllText(file))
        Finally
            Environment.SetEnvironmentVariable("PATH", path0)
            For Each pid In started
                Process.GetProcessById(pid).Kill()
            Next
            ' The user's town is set back to the saved value.
            db.Scalar("UPDATE dbo.tblUsers SET GradID = " & If(IsDBNull(grad), "NULL", CStr(grad)) & " WHERE UserID = 1")
        End Try
    End Sub
End Class
