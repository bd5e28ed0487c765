' The program's start as a user meets it: CalnoVex.exe under Mono on the test display, against a stand-in of its
' own, driven with xdotool. A new user (no registry key) gets the first-start dialog, which creates the database,
' then the login; a second start goes straight to the login. The main window's title carries the texts of the
' user's language file.
Public Class StartTests
    Implements IDisposable

    Private ReadOnly Home As String = Path.Combine(Path.GetTempPath(), "calnovex-home-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Port As Integer
    Private ReadOnly Server As Process
    Private App As Process

    Public Sub New()
        Port = StandIn.FreePort()
        Server = StandIn.StartServer(Port, Path.Combine(Home, "sql"))
    End Sub

    Private Sub StartApp()
        Dim psi As New ProcessStartInfo("mono", "CalnoVex.exe")
        psi.WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory
        psi.UseShellExecute = False
        psi.EnvironmentVariables("HOME") = Home
        App = Ui.Start(psi)
    End Sub

    <Fact>
    Public Sub FirstStartCreatesTheDatabaseAndAWrongPasswordIsRefused()
        StartApp()
        Dim odbc = Ui.Window(App, "^FMS.Sys - SQL Server$")
        Assert.NotEqual("", odbc)
        Ui.Type(odbc, "127.0.0.1," & Port)
        Ui.Click(Ui.Window(App, "^&OK$"))

        Ui.LogIn(App, "wrong")
        Dim warning = Ui.Window(App, "^FMS.Sys - Warning$")
        Assert.NotEqual("", warning)
        Ui.XDoTool("windowfocus --sync " & warning & " key Return")
        Threading.Thread.Sleep(500)
        Ui.XDoTool("key ctrl+a")
        Ui.Type(Ui.Window(App, "^FMS.Sys - Log In$"), "admin")
        Ui.XDoTool("key Return")

        ' English is the seeded user's language: key 274 of English.txt marks the unregistered program.
        Assert.NotEqual("", Ui.Window(App, "^FMS.Sys Ver .* - My Company - FMS.Sys Administrator \(unregistered\)$"))
    End Sub

    ' An address where no server answers: the dialog says the server is not running and stays for another address.
    <Fact>
    Public Sub FirstStartWarnsWhenNoServerAnswers()
        StartApp()
        Dim odbc = Ui.Window(App, "^FMS.Sys - SQL Server$")
        Ui.Type(odbc, "127.0.0.1," & StandIn.FreePort())
        Ui.Click(Ui.Window(App, "^&OK$"))

        Assert.NotEqual("", Ui.Window(App, "^FMS.Sys - Warning$", 90))
        Assert.NotEqual("", Ui.Window(App, "^FMS.Sys - SQL Server$"))
        Assert.False(App.HasExited)
    End Sub

    <Fact>
    Public Sub SecondStartGoesToTheLoginAndSpeaksTheUsersLanguage()
        StartApp()
        Ui.Type(Ui.Window(App, "^FMS.Sys - SQL Server$"), "127.0.0.1," & Port)
        Ui.Click(Ui.Window(App, "^&OK$"))
        Assert.NotEqual("", Ui.Window(App, "^FMS.Sys - Log In$"))
        ' Cancel at the login ends the program.
        Ui.Click(Ui.Window(App, "^Cancel$"))
        Assert.True(App.WaitForExit(30000))

        Using con As New SqlClient.SqlConnection("Data Source=127.0.0.1," & Port & ";Initial Catalog=CALNOVEX;User ID=sa;Password=password")
            con.Open()
            Dim cmd As New SqlClient.SqlCommand("UPDATE dbo.tblUsers SET Language = @Language WHERE LogIn = 'admin'", con)
            cmd.Parameters.AddWithValue("@Language", "Bosanski")
            cmd.ExecuteNonQuery()
        End Using

        StartApp()
        Ui.LogIn(App, "admin")
        Assert.NotEqual("", Ui.Window(App, "^FMS.Sys Ver .* \(neregistrovana\)$"))
        Assert.Equal("", Ui.XDoTool("search --onlyvisible --pid " & App.Id & " --name ""^FMS.Sys - SQL Server$"""))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If App IsNot Nothing AndAlso Not App.HasExited Then App.Kill()
        If Not Server.HasExited Then Server.Kill()
    End Sub
End Class
