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
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        Port = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
        Server = StandIn.StartServer(Port, Path.Combine(Home, "sql"))
    End Sub

    Private Sub StartApp()
        Dim psi As New ProcessStartInfo("mono", "CalnoVex.exe")
        psi.WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory
        psi.UseShellExecute = False
        psi.EnvironmentVariables("HOME") = Home
        ' Now and then the virtual display refuses a new client ("Could not open display") and the program ends at
        ' once: it is then started again.
        For i = 1 To 3
            App = Process.Start(psi)
            If Not App.WaitForExit(3000) Then Exit For
        Next
    End Sub

    Private Shared Function XDoTool(args As String) As String
        Dim psi As New ProcessStartInfo("xdotool", args)
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True
        Using x = Process.Start(psi)
            Dim output = x.StandardOutput.ReadToEnd()
            x.WaitForExit()
            Return output.Trim()
        End Using
    End Function

    ' The first window of the program whose name matches, waiting for it.
    Private Function Window(name As String, Optional seconds As Integer = 60) As String
        Dim limit = DateTime.Now.AddSeconds(seconds)
        Do
            Dim found = XDoTool("search --onlyvisible --pid " & App.Id & " --name """ & name & """")
            If found <> "" Then Return found.Split(ControlChars.Lf)(0)
            Threading.Thread.Sleep(300)
        Loop Until DateTime.Now > limit OrElse App.HasExited
        Return ""
    End Function

    Private Sub Type(win As String, text As String)
        XDoTool("windowfocus --sync " & win)
        XDoTool("type --delay 20 """ & text & """")
    End Sub

    Private Sub Click(win As String)
        XDoTool("mousemove --window " & win & " 4 4 click 1")
    End Sub

    Private Sub LogIn(password As String)
        Dim login = Window("^FMS.Sys - Log In$")
        Assert.NotEqual("", login)
        Type(login, "admin")
        XDoTool("key Tab")
        Type(login, password)
        XDoTool("key Return")
    End Sub

    <Fact>
    Public Sub FirstStartCreatesTheDatabaseAndAWrongPasswordIsRefused()
        StartApp()
        Dim odbc = Window("^FMS.Sys - SQL Server$")
        Assert.NotEqual("", odbc)
        Type(odbc, "127.0.0.1," & Port)
        Click(Window("^&OK$"))

        LogIn("wrong")
        Dim warning = Window("^FMS.Sys - Warning$")
        Assert.NotEqual("", warning)
        XDoTool("windowfocus --sync " & warning & " key Return")
        Threading.Thread.Sleep(500)
        XDoTool("key ctrl+a")
        Type(Window("^FMS.Sys - Log In$"), "admin")
        XDoTool("key Return")

        ' English is the seeded user's language: key 274 of English.txt marks the unregistered program.
        Assert.NotEqual("", Window("^FMS.Sys Ver .* - My Company - FMS.Sys Administrator \(unregistered\)$"))
    End Sub

    <Fact>
    Public Sub SecondStartGoesToTheLoginAndSpeaksTheUsersLanguage()
        StartApp()
        Type(Window("^FMS.Sys - SQL Server$"), "127.0.0.1," & Port)
        Click(Window("^&OK$"))
        Assert.NotEqual("", Window("^FMS.Sys - Log In$"))
        ' Cancel at the login ends the program.
        Click(Window("^Cancel$"))
        Assert.True(App.WaitForExit(30000))

        Using con As New SqlClient.SqlConnection("Data Source=127.0.0.1," & Port & ";Initial Catalog=CALNOVEX;User ID=sa;Password=password")
            con.Open()
            Dim cmd As New SqlClient.SqlCommand("UPDATE dbo.tblUsers SET Language = @Language WHERE LogIn = 'admin'", con)
            cmd.Parameters.AddWithValue("@Language", "Bosanski")
            cmd.ExecuteNonQuery()
        End Using

        StartApp()
        LogIn("admin")
        Assert.NotEqual("", Window("^FMS.Sys Ver .* \(neregistrovana\)$"))
        Assert.Equal("", XDoTool("search --onlyvisible --pid " & App.Id & " --name ""^FMS.Sys - SQL Server$"""))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If App IsNot Nothing AndAlso Not App.HasExited Then App.Kill()
        If Not Server.HasExited Then Server.Kill()
    End Sub
End Class
