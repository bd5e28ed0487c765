' The world the in-process tests run in: the SQL Server stand-in (stubs/SqlServer) on a free port of 127.0.0.1 with
' a data folder of its own, the CALNOVEX database created through the program's own clsKreiranjeBaze, the program's
' globals pointed at it and the seeded administrator logged in, as F_AppInit leaves them.

' The tests share the program's globals and its windows: they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
Public Class StandIn
    Implements IDisposable

    Public ReadOnly Port As Integer
    Public ReadOnly Server As String
    Public ReadOnly DataFolder As String
    Private ReadOnly Proc As Process

    Public Sub New()
        Port = FreePort()
        Server = "127.0.0.1," & Port
        DataFolder = Path.Combine(Path.GetTempPath(), "calnovex-tests-" & Guid.NewGuid().ToString("N"))
        Proc = StartServer(Port, DataFolder)
        Try
            gSQLServer = Server
            gSQLLogIn = "sa"
            gSQLPassword = "password"
            gSQLConnType = 0
            ' The servers the program reads files from by address are looked for on this machine, where nothing
            ' answers unless a test serves them.
            For Each setting In {"LiveUpdateServer", "VerzijaServer", "KursnaListaServer"}
                CalnoVex.My.MySettings.Default(setting) = "http://127.0.0.1:9/"
            Next
            Assert.True(New clsKreiranjeBaze().TryCreateDatabase(Server, True, "sa", "password"), "the database was not created")
            AppOpenNewDB(gSQLServer)
            SinglesStuff.RefreshMojaFirma()
            Using f As New LogInForm
                Assert.True(f.ProvjeriKorisnika("admin", "admin"))
            End Using
            UserStuff.RefreshCurrentUser(gUserID)
        Catch
            Proc.Kill()
            Throw
        End Try
    End Sub

    ' Starts the stand-in (with a script to run first, if one is given) and waits until it listens.
    Public Shared Function StartServer(port As Integer, folder As String, Optional script As String = Nothing) As Process
        Dim psi As New ProcessStartInfo("mono", String.Format("SqlServer.exe {0} ""{1}""", port, folder) & If(script Is Nothing, "", " sa password """ & script & """"))
        psi.WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory
        psi.UseShellExecute = False
        Return Listening(Process.Start(psi), port, "SQL Server")
    End Function

    ' A port of 127.0.0.1 that nothing listens on.
    Public Shared Function FreePort() As Integer
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        FreePort = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
    End Function

    ' Waits until the stand-in started as p listens on the port, and gives p.
    Public Shared Function Listening(p As Process, port As Integer, name As String) As Process
        Dim limit = DateTime.Now.AddSeconds(30)
        Do
            Try
                Using c As New Net.Sockets.TcpClient("127.0.0.1", port)
                    Return p
                End Using
            Catch ex As Net.Sockets.SocketException
                Threading.Thread.Sleep(200)
            End Try
        Loop Until DateTime.Now > limit
        Throw New TimeoutException("the " & name & " stand-in did not start")
    End Function

    ' Runs one SQL text against CALNOVEX with the program's own connection and gives its first value.
    Public Function Scalar(sql As String) As Object
        Using cmd As New SqlClient.SqlCommand(sql, AppGetDB())
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ' Runs one SQL text with its values as parameters @p0, @p1 ... and gives its first value.
    Public Shared Function Exec(sql As String, ParamArray values() As Object) As Object
        Using cmd As New SqlClient.SqlCommand(sql, AppGetDB())
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ' Inserts a row of these columns and values into the table and gives its key (the highest).
    Public Shared Function NewID(table As String, key As String, columns As String, ParamArray values() As Object) As Integer
        Exec("INSERT INTO dbo." & table & " (" & columns & ") VALUES (" & String.Join(", ", values.Select(Function(v, i) "@p" & i)) & ")", values)
        Return CInt(Exec("SELECT MAX(" & key & ") FROM dbo." & table))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Proc.HasExited Then Proc.Kill()
    End Sub
End Class

<CollectionDefinition("StandIn")>
Public Class StandInCollection
    Implements ICollectionFixture(Of StandIn)
End Class

' A stand-in and database of their own, for the jobs whose screens list everything the database holds (the pivots
' over all contracts and postings), so that other classes' data does not change what they show.
Public Class StandInOfItsOwn
    Inherits StandIn
End Class

<CollectionDefinition("StandInOfItsOwn")>
Public Class StandInOfItsOwnCollection
    Implements ICollectionFixture(Of StandInOfItsOwn)
End Class
