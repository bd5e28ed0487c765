' The program's own database: clsKreiranjeBaze creates CALNOVEX on a new server, and the version check of the start
' (F_AppVerzija) finds it current, or updates an older one.
<Collection("StandIn")>
Public Class DatabaseTests

    Private ReadOnly Db As StandIn

    Public Sub New(db As StandIn)
        Me.Db = db
    End Sub

    Private Shared Function AppVerzija() As Short
        Return CShort(GetType(clsKreiranjeBaze).Assembly.GetType("CalnoVex.modPomocneFunkcije").GetMethod("F_AppVerzija", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, Nothing))
    End Function

    <Fact>
    Public Sub TryCreateDatabaseCreatesCalnovexWithItsVersionAndFirstUser()
        Dim folder = Path.Combine(Path.GetTempPath(), "calnovex-create-" & Guid.NewGuid().ToString("N"))
        Dim port = Db.Port + 1
        Dim server = StandIn.StartServer(port, folder)
        Try
            Dim steps As New List(Of String)
            Dim k As New clsKreiranjeBaze
            AddHandler k.Progress, Sub(status As String, ByRef after As Boolean, text As String) steps.Add(status)
            Assert.True(k.TryCreateDatabase("127.0.0.1," & port, True, "sa", "password"))
            Assert.Contains("Creating Tables...", steps)
            Using con As New SqlClient.SqlConnection("Data Source=127.0.0.1," & port & ";Initial Catalog=CALNOVEX;User ID=sa;Password=password")
                con.Open()
                Dim v = CalnoVex.My.MyProject.Application.Info.Version
                Assert.Equal(v.Major & "." & v.Minor & "." & v.Build, New SqlClient.SqlCommand("SELECT CAST(Major AS varchar) + '.' + CAST(Minor AS varchar) + '.' + CAST(Build AS varchar) FROM dbo.tblSingles", con).ExecuteScalar())
                Assert.Equal("admin", New SqlClient.SqlCommand("SELECT LogIn FROM dbo.tblUsers WHERE UserID = 1", con).ExecuteScalar())
            End Using
        Finally
            server.Kill()
        End Try
    End Sub

    ' The first start on a server whose login has a password with a semicolon in it.
    <Fact>
    Public Sub TryCreateDatabaseLogsInWithASemicolonInThePassword()
        Dim folder = Path.Combine(Path.GetTempPath(), "calnovex-create-" & Guid.NewGuid().ToString("N"))
        Dim port = StandIn.FreePort()
        Dim psi As New ProcessStartInfo("mono", String.Format("SqlServer.exe {0} ""{1}"" sa ""pass;word""", port, folder))
        psi.WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory
        psi.UseShellExecute = False
        Dim server = StandIn.Listening(Process.Start(psi), port, "SQL Server")
        Try
            Assert.True(New clsKreiranjeBaze().TryCreateDatabase("127.0.0.1," & port, True, "sa", "pass;word"))
        Finally
            server.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub StartFindsTheSameVersionAndUpdatesAnOlderDatabase()
        Using ui As New Ui
            Assert.Equal(0S, AppVerzija())
            Db.Scalar("UPDATE dbo.tblSingles SET Major = 0")
            Assert.Equal(2S, AppVerzija())
            Assert.Equal(CalnoVex.My.MyProject.Application.Info.Version.Major, CInt(Db.Scalar("SELECT Major FROM dbo.tblSingles")))
        End Using
    End Sub
End Class
