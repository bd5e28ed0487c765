' Stand-in for Microsoft SQL Server (the host): listens for TDS on 127.0.0.1 and keeps each database in a SQLite file.
' Usage: mono SqlServer.exe [port] [datafolder] [login] [password] [script.sql ...]   (defaults: 1433, "data" beside the exe,
' sa, password; each script is run once, in master, before the stand-in listens)
Module Program

    Friend Port As Integer = 1433
    Friend DataFolder As String = ""
    Friend LoginName As String = "sa"
    Friend LoginPassword As String = "password"
    Friend ReadOnly StartTime As DateTime = DateTime.Now

    Function Main(ByVal args() As String) As Integer
        If args.Length > 0 AndAlso args(0) <> "" Then Port = CInt(args(0))
        If args.Length > 1 AndAlso args(1) <> "" Then
            DataFolder = Path.GetFullPath(args(1))
        Else
            DataFolder = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data")
        End If
        If args.Length > 2 Then LoginName = args(2)
        If args.Length > 3 Then LoginPassword = args(3)

        Directory.CreateDirectory(DataFolder)
        Databases.Open("master").Close()
        TSqlFunctions.Register()
        For Each script In args.Skip(4)
            Dim session As New SqlSession("master", LoginName, Environment.MachineName, "script", 0)
            Dim w As New TdsWriter
            session.ExecuteBatch(File.ReadAllText(script), w)
            session.Close()
            If w.HasError Then
                Console.Error.WriteLine("The script " & script & " stopped at an error.")
                Return 1
            End If
        Next

        Dim listeners As New List(Of TcpListener)
        For Each address In LocalAddresses()
            Try
                Dim l As New TcpListener(address, Port)
                l.Start()
                listeners.Add(l)
                Dim t As New Thread(AddressOf AcceptLoop)
                t.IsBackground = True
                t.Start(l)
            Catch ex As SocketException
                If address.Equals(IPAddress.Loopback) Then
                    Console.Error.WriteLine("Cannot listen on 127.0.0.1:" & Port & ": " & ex.Message)
                    Return 1
                End If
            End Try
        Next
        Dim browser As New Thread(AddressOf BrowserLoop)
        browser.IsBackground = True
        browser.Start()
        Console.WriteLine("SQL Server stand-in " & Databases.ServerVersion & " listening on 127.0.0.1:" & Port & ", data folder " & DataFolder)
        Console.Out.Flush()
        Thread.Sleep(Timeout.Infinite)
        Return 0
    End Function

    ' 127.0.0.1, the IPv6 loopback, and the loopback addresses this machine's name stands for, so that
    ' (local), localhost and the machine name all reach the stand-in.
    Private Function LocalAddresses() As List(Of IPAddress)
        Dim list As New List(Of IPAddress)
        list.Add(IPAddress.Loopback)
        Try
            For Each a In Dns.GetHostAddresses(Dns.GetHostName())
                If IPAddress.IsLoopback(a) AndAlso a.AddressFamily = AddressFamily.InterNetwork AndAlso Not list.Contains(a) Then list.Add(a)
            Next
        Catch ex As Exception
        End Try
        If Socket.OSSupportsIPv6 Then list.Add(IPAddress.IPv6Loopback)
        Return list
    End Function

    ' The SQL Server Browser's answer on UDP 1434 (loopback only), so that a server name with an instance
    ' (.\SQLEXPRESS, (local)\NAME) finds this stand-in's port. Skipped when the port is taken.
    Private Sub BrowserLoop()
        Dim udp As UdpClient
        Try
            udp = New UdpClient(New IPEndPoint(IPAddress.Loopback, 1434))
        Catch ex As SocketException
            Return
        End Try
        Do
            Try
                Dim from As New IPEndPoint(IPAddress.Any, 0)
                Dim req = udp.Receive(from)
                If req.Length = 0 OrElse req(0) < 2 OrElse req(0) > 4 Then Continue Do
                Dim instance = "MSSQLSERVER"
                If req(0) = 4 AndAlso req.Length > 1 Then instance = Encoding.ASCII.GetString(req, 1, req.Length - 1).TrimEnd(ChrW(0))
                Dim text = "ServerName;" & Environment.MachineName & ";InstanceName;" & instance & ";IsClustered;No;Version;" & Databases.ServerVersion & ";tcp;" & Port & ";;"
                Dim body = Encoding.ASCII.GetBytes(text)
                Dim resp(body.Length + 2) As Byte
                resp(0) = 5
                resp(1) = CByte(body.Length And &HFF)
                resp(2) = CByte(body.Length >> 8)
                Array.Copy(body, 0, resp, 3, body.Length)
                udp.Send(resp, resp.Length, from)
            Catch ex As Exception
            End Try
        Loop
    End Sub

    Private Sub AcceptLoop(ByVal state As Object)
        Dim listener As TcpListener = CType(state, TcpListener)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim session As New TdsSession(client)
            Dim t As New Thread(AddressOf session.Run)
            t.IsBackground = True
            t.Start()
        Loop
    End Sub

End Module
