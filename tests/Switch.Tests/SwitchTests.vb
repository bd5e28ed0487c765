' The switch's job: run switch.exe (under Mono, on the display xvfb-run gives) in a folder of its own.
Public Class SwitchTests

    ''' <summary>
    ''' Test output folder from which switch.exe and FakeApp.exe are copied.
    ''' </summary>
    Private Shared ReadOnly BinDir As String = AppDomain.CurrentDomain.BaseDirectory

    ' A new folder with switch.exe in app\ and an empty temp\ that the switch takes for its temp folder.
    Private Shared Function NewFolder() As String
        ' The "N" format gives the Guid as 32 hex digits without hyphens, so each test gets a
        ' folder of its own and sees no other test's files.
        Dim root = Path.Combine(Path.GetTempPath(), "switchtest-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(root, "app"))
        Directory.CreateDirectory(Path.Combine(root, "temp"))
        File.Copy(Path.Combine(BinDir, "switch.exe"), Path.Combine(root, "app", "switch.exe"))
        Return root
    End Function

    Private Shared Function StartSwitch(root As String) As Process
        ' The working directory is app, so the relative name switch.exe resolves to the copy made
        ' by NewFolder.
        Dim psi As New ProcessStartInfo("mono", "switch.exe")
        psi.WorkingDirectory = Path.Combine(root, "app")
        ' UseShellExecute must be False for the environment variables set below to reach the child
        ' process.
        psi.UseShellExecute = False
        ' Pointing TMPDIR at root\temp is how the switch is handed its temp folder.
        psi.EnvironmentVariables("TMPDIR") = Path.Combine(root, "temp")
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        Return Process.Start(psi)
    End Function

    Private Shared Function WaitForFile(file As String, seconds As Integer) As Boolean
        Dim limit = DateTime.Now.AddSeconds(seconds)
        ' Polls every 200 ms until the file appears or the limit passes; the check after the loop
        ' decides the result either way.
        Do Until IO.File.Exists(file) OrElse DateTime.Now > limit
            Threading.Thread.Sleep(200)
        Loop
        Return IO.File.Exists(file)
    End Function

    <Fact>
    Public Sub ReplacesCalnoVexWithTheNewCopyAndStartsIt()
        Dim root = NewFolder()
        Dim target = Path.Combine(root, "app", "CalnoVex.exe")
        File.WriteAllText(target, "old copy")
        ' FakeApp.exe stands in temp as the newer CalnoVex.exe; when it runs from app it writes
        ' started.txt beside itself there.
        File.Copy(Path.Combine(BinDir, "FakeApp.exe"), Path.Combine(root, "temp", "CalnoVex.exe"))

        Dim p = StartSwitch(root)
        Assert.True(p.WaitForExit(60000), "switch did not end")

        Assert.Equal(File.ReadAllBytes(Path.Combine(BinDir, "FakeApp.exe")), File.ReadAllBytes(target))
        Assert.True(WaitForFile(Path.Combine(root, "app", "started.txt"), 20), "the new CalnoVex.exe was not started")
    End Sub

    <Fact>
    Public Sub EmptyFolderSaysNisamNigdjeAndEndsWhenTheMessageIsClosed()
        Dim root = NewFolder()
        Dim p = StartSwitch(root)
        Try
            ' The message box holds the switch until it is answered.
            Dim found As String = ""
            Dim limit = DateTime.Now.AddSeconds(40)
            ' Polls every 500 ms for up to 40 s; xdotool prints nothing while no visible window of
            ' this process is titled exactly "switch".
            Do While found = "" AndAlso DateTime.Now < limit
                Threading.Thread.Sleep(500)
                found = XDoTool("search --onlyvisible --pid " & p.Id & " --name ""^switch$""").Trim()
            Loop
            Assert.NotEqual("", found)
            Assert.False(p.HasExited)

            ' Search may print several window ids, one per line; the first is focused and Return
            ' answers the message.
            XDoTool("windowfocus --sync " & found.Split(ControlChars.Lf)(0) & " key Return")
            Assert.True(p.WaitForExit(30000), "switch did not end after the message")
            ' With nothing to switch, app must still hold switch.exe alone.
            Assert.Equal({"switch.exe"}, Directory.GetFiles(Path.Combine(root, "app")).Select(Function(f) Path.GetFileName(f)).ToArray())
        Finally
            If Not p.HasExited Then p.Kill()
        End Try
    End Sub

    Private Shared Function XDoTool(args As String) As String
        Dim psi As New ProcessStartInfo("xdotool", args)
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True
        Using x = Process.Start(psi)
            ' Output is read to the end before waiting, so a full pipe cannot stall xdotool.
            Dim output = x.StandardOutput.ReadToEnd()
            x.WaitForExit()
            Return output
        End Using
    End Function

End Class
