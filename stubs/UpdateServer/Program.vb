' Stand-in for the servers CalnoVex reads files from by address: the live-update server (fmssinfo.xml, CalnoVex.zip,
' switch.exe, ICSharpCode.SharpZipLib.dll) and the central bank's exchange-rate list (kursna_bs.xml). Serves the files
' of one folder over HTTP on 127.0.0.1 and answers 404 for any other path.
' Usage: mono UpdateServer.exe [port] [folder]   (defaults: 8080, "files" beside the exe)
Module Program

    Private Folder As String

    Function Main(ByVal args() As String) As Integer
        Dim port As Integer = 8080
        If args.Length > 0 AndAlso args(0) <> "" Then port = CInt(args(0))
        If args.Length > 1 AndAlso args(1) <> "" Then
            Folder = Path.GetFullPath(args(1))
        Else
            Folder = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "files")
        End If

        Dim listener As New HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        Try
            listener.Start()
        Catch ex As HttpListenerException
            Console.Error.WriteLine("Cannot listen on 127.0.0.1:" & port & ": " & ex.Message)
            Return 1
        End Try
        Console.WriteLine("Update server stand-in listening on http://127.0.0.1:" & port & "/, folder " & Folder)
        Console.Out.Flush()
        Do
            Dim context = listener.GetContext()
            Threading.ThreadPool.QueueUserWorkItem(AddressOf Answer, context)
        Loop
    End Function

    ' Sends the file the path names (only files directly in the folder), or 404.
    Private Sub Answer(state As Object)
        Dim context = CType(state, HttpListenerContext)
        Dim response = context.Response
        Try
            Dim name = Uri.UnescapeDataString(context.Request.Url.AbsolutePath.TrimStart("/"c))
            Dim file = Path.Combine(Folder, name)
            If name = "" OrElse name <> Path.GetFileName(name) OrElse Not IO.File.Exists(file) Then
                response.StatusCode = 404
            Else
                Dim bytes = IO.File.ReadAllBytes(file)
                response.ContentType = If(name.EndsWith(".xml", StringComparison.OrdinalIgnoreCase), "text/xml", "application/octet-stream")
                response.ContentLength64 = bytes.Length
                If context.Request.HttpMethod <> "HEAD" Then response.OutputStream.Write(bytes, 0, bytes.Length)
            End If
            Console.WriteLine(context.Request.HttpMethod & " " & context.Request.Url.AbsolutePath & " " & response.StatusCode)
        Catch ex As Exception
            Console.Error.WriteLine(ex.Message)
        Finally
            response.Close()
        End Try
    End Sub

End Module
