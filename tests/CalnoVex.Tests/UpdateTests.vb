' The jobs that read files from a server by address, against the update server stand-in (stubs/UpdateServer) on a
' free port of 127.0.0.1, serving a folder of the test's own: the exchange-rate check of the reminder panel (in the
' test process) and the live update (whole CalnoVex processes, in LiveUpdateTests).
<Collection("StandIn")>
Public Class UpdateTests

    Private ReadOnly db As StandIn

    Public Sub New(db As StandIn)
        Me.db = db
    End Sub

    ' Starts the stand-in on a free port over the folder and waits until it listens; what it serves is logged.
    Public Shared Function StartServer(folder As String, log As List(Of String), ByRef url As String) As Process
        Dim port = StandIn.FreePort()
        url = "http://127.0.0.1:" & port & "/"
        Dim psi As New ProcessStartInfo("mono", String.Format("UpdateServer.exe {0} ""{1}""", port, folder))
        psi.WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True
        Dim p = Process.Start(psi)
        AddHandler p.OutputDataReceived, Sub(s, e)
                                             If e.Data IsNot Nothing Then SyncLock log : log.Add(e.Data) : End SyncLock
                                         End Sub
        p.BeginOutputReadLine()
        Return StandIn.Listening(p, port, "update server")
    End Function

    Public Shared Function Served(log As List(Of String), line As String) As Boolean
        SyncLock log
            Return log.Contains(line)
        End SyncLock
    End Function

    ' The reminder panel of an administrator with localisation 1, opened from the main window with the rate list
    ' served; gives the rows the rate check added once the list has been read.
    Private Function RateRows(withTheDaysRates As Boolean) As List(Of String)
        Dim folder = Path.Combine(Path.GetTempPath(), "calnovex-rates-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, "kursna_bs.xml"), "<?xml version=""1.0"" encoding=""utf-8""?>" &
            "<rss version=""2.0""><channel><title>Kursna lista</title><description>Kursna lista na dan " & Today.ToString("dd.MM.yyyy") &
            "</description><item><title>EUR</title><description>1,955830</description></item></channel></rss>")
        Dim log As New List(Of String)
        Dim url As String = Nothing
        Dim server = StartServer(folder, log, url)
        Dim settings = CalnoVex.My.MySettings.Default
        Dim before = {settings("KursnaListaServer"), settings("VerzijaServer")}
        Using cmd As New SqlClient.SqlCommand("DELETE FROM dbo.tblValute WHERE Datum = @Datum", AppGetDB())
            cmd.Parameters.AddWithValue("@Datum", Today)
            cmd.ExecuteNonQuery()
            If withTheDaysRates Then
                cmd.CommandText = "INSERT INTO dbo.tblValute (Valuta, Kurs, Datum) VALUES (N'EUR', 1.95583, @Datum)"
                cmd.ExecuteNonQuery()
            End If
        End Using
        db.Scalar("UPDATE dbo.tblSingles SET Lokalizacija = 1")
        SinglesStuff.RefreshMojaFirma()
        Try
            settings("KursnaListaServer") = url
            settings("VerzijaServer") = url
            Using ui As New Ui
                Ui.Click(Ui.MainWindow().PodsjetnikToolStripMenuItem)
                Dim f = CalnoVex.My.MyProject.Forms.InfoForm
                Dim rows = Function() f.LV.Items.Cast(Of ListViewItem)().Where(Function(i) CStr(i.Tag) = "-2").Select(Function(i) i.Text).ToList()
                ' Once the list has been served, the check has a few seconds to answer.
                Dim read = False
                Dim limit = DateTime.Now.AddSeconds(20)
                Do Until rows().Count > 0 OrElse DateTime.Now > limit
                    If Not read AndAlso Served(log, "GET /kursna_bs.xml 200") Then read = True : limit = DateTime.Now.AddSeconds(3)
                    Ui.Pump(100)
                Loop
                Assert.True(Served(log, "GET /kursna_bs.xml 200"), "the rate list was not read")
                Return rows()
            End Using
        Finally
            settings("KursnaListaServer") = before(0)
            settings("VerzijaServer") = before(1)
            db.Scalar("UPDATE dbo.tblSingles SET Lokalizacija = 0")
            SinglesStuff.RefreshMojaFirma()
            server.Kill()
        End Try
    End Function

    <Fact>
    Public Sub RateCheckNamesTheListsDayWhenItsRatesAreMissing()
        Assert.Equal({"  • " & JeziciStuff.LoadRes(784, -1) & " (" & FormatDateTime(Today, DateFormat.ShortDate) & ")"}, RateRows(False))
    End Sub

    <Fact>
    Public Sub RateCheckIsSilentWhenTheDaysRatesAreStored()
        Assert.Empty(RateRows(True))
    End Sub

    ' A version published with an older major number, though with higher minor and build numbers, is no new version:
    ' the reminder panel, once the version file has been read, offers no update.
    <Fact>
    Public Sub VersionCheckOffersNoOlderVersion()
        Dim folder = Path.Combine(Path.GetTempPath(), "calnovex-version-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim v = CalnoVex.My.MyProject.Application.Info.Version
        File.WriteAllText(Path.Combine(folder, "fmssinfo.xml"), "<?xml version=""1.0"" encoding=""utf-8""?><FMS><Info>" &
            "<Verzija>" & (v.Major - 1) & "." & (v.Minor + 1) & "." & (v.Build + 1) & "</Verzija><Novosti>Stara verzija.</Novosti></Info></FMS>")
        Dim log As New List(Of String)
        Dim url As String = Nothing
        Dim server = StartServer(folder, log, url)
        Dim settings = CalnoVex.My.MySettings.Default
        Dim before = settings("VerzijaServer")
        Try
            settings("VerzijaServer") = url
            Using ui As New Ui
                Ui.Click(Ui.MainWindow().PodsjetnikToolStripMenuItem)
                Dim f = CalnoVex.My.MyProject.Forms.InfoForm
                Dim limit = DateTime.Now.AddSeconds(20)
                Do Until Served(log, "GET /fmssinfo.xml 200") OrElse DateTime.Now > limit
                    Ui.Pump(100)
                Loop
                Assert.True(Served(log, "GET /fmssinfo.xml 200"), "the version file was not read")
                ' The check has a few seconds to answer.
                Ui.Pump(3000)
                Assert.Empty(f.LV.Items.Cast(Of ListViewItem)().Where(Function(i) CStr(i.Tag) = "-1"))
            End Using
        Finally
            settings("VerzijaServer") = before
            server.Kill()
        End Try
    End Sub
End Class

' The live update as the user meets it: CalnoVex.exe under Mono in a folder of its own, pointed at the update server
' stand-in by its CalnoVex.exe.config, with a temp folder and registry (HOME) of its own and the SQL Server stand-in,
' driven with xdotool from its main window (Help > Live Update...). The new CalnoVex.exe that the server's
' CalnoVex.zip holds is tests/FakeApp, which writes started.txt beside itself when started.
Public Class LiveUpdateTests
    Implements IDisposable

    Private Shared ReadOnly Bin As String = AppDomain.CurrentDomain.BaseDirectory
    Private ReadOnly Home As String = Path.Combine(Path.GetTempPath(), "calnovex-update-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly AppDir As String = Path.Combine(Home, "app")
    Private ReadOnly Files As String = Path.Combine(Home, "files")
    Private ReadOnly Log As New List(Of String)
    Private ReadOnly SqlPort As Integer
    Private ReadOnly Sql As Process
    Private ReadOnly Web As Process
    Private App As Process

    Public Sub New()
        Directory.CreateDirectory(Files)
        Directory.CreateDirectory(Path.Combine(Home, "tmp"))
        ' The program as installed, without switch.exe: Pokreni fetches it from the server.
        For Each f In Directory.GetFiles(Bin, "*", SearchOption.AllDirectories)
            Dim target = Path.Combine(AppDir, f.Substring(Bin.Length).TrimStart(Path.DirectorySeparatorChar))
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            If Path.GetFileName(f) <> "switch.exe" Then File.Copy(f, target)
        Next
        File.Copy(Path.Combine(Bin, "switch.exe"), Path.Combine(Files, "switch.exe"))
        Using z As New ICSharpCode.SharpZipLib.Zip.ZipOutputStream(File.Create(Path.Combine(Files, "CalnoVex.zip")))
            z.PutNextEntry(New ICSharpCode.SharpZipLib.Zip.ZipEntry("CalnoVex.exe"))
            Dim b = File.ReadAllBytes(Path.Combine(Bin, "FakeApp.exe"))
            z.Write(b, 0, b.Length)
        End Using

        Dim url As String = Nothing
        Web = UpdateTests.StartServer(Files, Log, url)
        Dim config = Path.Combine(AppDir, "CalnoVex.exe.config")
        Dim configText = File.ReadAllText(config)
        For Each setting In {"LiveUpdateServer", "VerzijaServer", "KursnaListaServer"}
            configText = Text.RegularExpressions.Regex.Replace(configText, "(<setting name=""" & setting & """[^>]*>\s*<value>)[^<]*", "${1}" & url)
        Next
        File.WriteAllText(config, configText)

        SqlPort = StandIn.FreePort()
        Sql = StandIn.StartServer(SqlPort, Path.Combine(Home, "sql"))
    End Sub

    ' fmssinfo.xml as the server publishes it, naming a version after the program's own by the given builds.
    Private Sub Publish(builds As Integer)
        Dim v = Reflection.AssemblyName.GetAssemblyName(Path.Combine(AppDir, "CalnoVex.exe")).Version
        File.WriteAllText(Path.Combine(Files, "fmssinfo.xml"), "<?xml version=""1.0"" encoding=""utf-8""?><FMS><Info>" &
            "<Verzija>" & v.Major & "." & v.Minor & "." & (v.Build + builds) & "</Verzija><Novosti>Ispravke.</Novosti></Info></FMS>")
    End Sub

    ' Starts the program, connects it on its first start, logs in and opens Help > Live Update... (the last item).
    Private Sub OpenLiveUpdate()
        Dim psi As New ProcessStartInfo("mono", "CalnoVex.exe")
        psi.WorkingDirectory = AppDir
        psi.UseShellExecute = False
        psi.EnvironmentVariables("HOME") = Home
        psi.EnvironmentVariables("TMPDIR") = Path.Combine(Home, "tmp")
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        App = Ui.Start(psi)
        Ui.Type(Ui.Window(App, "^FMS.Sys - SQL Server$"), "127.0.0.1," & SqlPort)
        Ui.Click(Ui.Window(App, "^&OK$"))
        Ui.LogIn(App, "admin")
        Dim main = Ui.Window(App, "^FMS.Sys Ver ")
        Assert.NotEqual("", main)
        Ui.XDoTool("windowfocus --sync " & main & " key alt+h")
        Threading.Thread.Sleep(500)
        Ui.XDoTool("key --delay 300 Up Return")
    End Sub

    <Fact>
    Public Sub PokreniPutsTheNewVersionInPlaceThroughSwitch()
        Publish(1)
        OpenLiveUpdate()
        Assert.NotEqual("", Ui.Window(App, "^Postoji nova verzija programa na Internetu"))
        Ui.Click(Ui.Window(App, "^Pokreni$"))

        ' The program ends, switch copies the new CalnoVex.exe over it and starts it.
        Assert.True(App.WaitForExit(60000), "the program did not end for the update")
        Dim started = Path.Combine(AppDir, "started.txt")
        Dim limit = DateTime.Now.AddSeconds(60)
        Do Until File.Exists(started) OrElse DateTime.Now > limit
            Threading.Thread.Sleep(300)
        Loop
        Assert.True(File.Exists(started), "the new CalnoVex.exe was not started")
        Assert.Equal(File.ReadAllBytes(Path.Combine(Bin, "FakeApp.exe")), File.ReadAllBytes(Path.Combine(AppDir, "CalnoVex.exe")))
        Assert.True(File.Exists(Path.Combine(AppDir, "switch.exe")))
    End Sub

    <Fact>
    Public Sub TheSameVersionIsAlreadyTheNewest()
        Publish(0)
        OpenLiveUpdate()
        Assert.NotEqual("", Ui.Window(App, "najnovija verzija\.$"))
        ' Pokreni stays disabled: a click starts nothing.
        Ui.Click(Ui.Window(App, "^Pokreni$"))
        Threading.Thread.Sleep(3000)
        Assert.False(App.HasExited)
        Assert.True(UpdateTests.Served(Log, "GET /fmssinfo.xml 200"))
        Assert.False(UpdateTests.Served(Log, "GET /CalnoVex.zip 200"))
        Assert.Equal(File.ReadAllBytes(Path.Combine(Bin, "CalnoVex.exe")), File.ReadAllBytes(Path.Combine(AppDir, "CalnoVex.exe")))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If App IsNot Nothing AndAlso Not App.HasExited Then App.Kill()
        If Not Sql.HasExited Then Sql.Kill()
        If Not Web.HasExited Then Web.Kill()
    End Sub
End Class
