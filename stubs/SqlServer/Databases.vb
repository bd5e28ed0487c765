' Stand-in for Microsoft SQL Server: its databases, one SQLite file each (name.sqlite) in the data folder.
Module Databases

    Public Const ServerVersion As String = "9.00.1399.06"
    Public Const ServerBuild As Integer = 1399

    Public Function FileOf(ByVal name As String) As String
        Return Path.Combine(Program.DataFolder, name.Trim.ToLowerInvariant & ".sqlite")
    End Function

    Public Function Exists(ByVal name As String) As Boolean
        If name Is Nothing OrElse name.Trim = "" Then Return False
        Return String.Equals(name.Trim, "master", StringComparison.OrdinalIgnoreCase) OrElse File.Exists(FileOf(name))
    End Function

    ' The names of all databases, master first.
    Public Function Names() As List(Of String)
        Dim list As New List(Of String)
        list.Add("master")
        For Each f In Directory.GetFiles(Program.DataFolder, "*.sqlite")
            Dim n = Path.GetFileNameWithoutExtension(f)
            ' Names come back upper-cased, since FileOf stores each file in lower case, so the
            ' listing never shows the case a database was created with, unlike SQL Server, which
            ' keeps that case.
            If n <> "master" Then list.Add(n.ToUpperInvariant)
        Next
        Return list
    End Function

    ' Opens (and on first use makes) the file of a database.
    Public Function Open(ByVal name As String) As SqliteConnection
        Dim c As New SqliteConnection("Data Source=" & FileOf(name) & ";Version=3;Pooling=False;Journal Mode=WAL;Default Timeout=30")
        c.Open()
        Using cmd = c.CreateCommand
            cmd.CommandText = "PRAGMA busy_timeout = 15000; " &
                "CREATE TABLE IF NOT EXISTS __procedures (name nvarchar(128) PRIMARY KEY COLLATE NOCASE, kind nvarchar(2), definition ntext)"
            cmd.ExecuteNonQuery()
        End Using
        Return c
    End Function

    Public Sub Create(ByVal name As String)
        Open(name).Close()
    End Sub

    Public Sub Drop(ByVal name As String)
        SqliteConnection.ClearAllPools()
        For Each suffix In {"", "-wal", "-shm"}
            If File.Exists(FileOf(name) & suffix) Then File.Delete(FileOf(name) & suffix)
        Next
    End Sub

End Module
