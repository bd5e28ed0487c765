Partial Public Class clsKreiranjeBaze
  Public Delegate Sub ERRORREventHandler(ByVal lngError As String, ByVal OpisGreske As String)
  ''' <summary>
  ''' bAfterBefore is ByRef, so a handler's change reaches the raiser.
  ''' </summary>
  Public Delegate Sub ProgressEventHandler(ByVal Status As String, ByRef bAfterBefore As Boolean, ByVal sAdditionalText As String)

  Public Event ERRORR As ERRORREventHandler
  Public Event Progress As ProgressEventHandler

  ''' <summary>
  ''' UserID of the user who creates the database (ODBCForm passes 1, the first user of the script).
  ''' </summary>
  Public CreatorUser As Integer

  Private Const BAZA As String = "CALNOVEX"
  ' Embedded resources: the tables with their seed rows, and the stored procedures and functions.
  Private Const SKRIPTA_TABELE As String = "CALNOVEX.sql"
  Private Const SKRIPTA_PROCEDURE As String = "CALNOVEX_SP.sql"

  ''' <summary>
  ''' Creates the CALNOVEX database when the server has none and runs the whole script over it.
  ''' An existing database is left as it is when its version equals the program's; an older one is
  ''' brought up to date when bAzuriraj is True. Returns False on an error (ERRORR is raised) and
  ''' when the database is newer than the program.
  ''' </summary>
  Public Function TryCreateDatabase(ByVal sServer As String, ByVal bAzuriraj As Boolean, ByVal sLogin As String, ByVal sPassword As String) As Boolean
    Dim iVerzija As Short

    Try
      Call Napredak("Connecting to SQL Server...", sServer)
      If Not BazaPostoji(sServer, sLogin, sPassword) Then
        Call KreirajBazu(sServer, sLogin, sPassword)
        Return PokreniSkripte(sServer, sLogin, sPassword, False)
      End If

      iVerzija = UporediVerziju(sServer, sLogin, sPassword)
      If iVerzija > 0 Then
        ' The database is newer than the program: ODBCForm tells the user to install the new version.
        Return False
      ElseIf iVerzija < 0 And bAzuriraj = True Then
        Return PokreniSkripte(sServer, sLogin, sPassword, False)
      End If
      Return True

    Catch SQLEx As SqlClient.SqlException
      RaiseEvent ERRORR(CStr(SQLEx.Number), SQLEx.Message)
      Return False
    Catch Ex As Exception
      RaiseEvent ERRORR("0", Ex.Message)
      Return False
    End Try
  End Function

  ''' <summary>
  ''' Runs the script over the database of an older version (sBazaVer, major and minor as text): the
  ''' whole script, or only the stored procedures and functions when bSamoSP is True. bOdPocetka
  ''' means the version could not be read, so the database is created first when it is missing.
  ''' </summary>
  Public Function UpdateDatabases(ByVal sServer As String, ByVal sLogin As String, ByVal sPassword As String, ByVal sBazaVer As String, ByVal bOdPocetka As Boolean, ByVal bSamoSP As Boolean) As Boolean
    Try
      Call Napredak("Updating Database...", sBazaVer)
      If bOdPocetka = True Then
        If Not BazaPostoji(sServer, sLogin, sPassword) Then
          Call KreirajBazu(sServer, sLogin, sPassword)
        End If
      End If
      Return PokreniSkripte(sServer, sLogin, sPassword, bSamoSP)

    Catch SQLEx As SqlClient.SqlException
      RaiseEvent ERRORR(CStr(SQLEx.Number), SQLEx.Message)
      Return False
    Catch Ex As Exception
      RaiseEvent ERRORR("0", Ex.Message)
      Return False
    End Try
  End Function

  Private Sub Napredak(ByVal sStatus As String, ByVal sDodatak As String)
    Dim bPrije As Boolean = True
    RaiseEvent Progress(sStatus, bPrije, sDodatak)
  End Sub

  Private Function BazaPostoji(ByVal sServer As String, ByVal sLogin As String, ByVal sPassword As String) As Boolean
    Dim con As New SqlClient.SqlConnection(GetDBMaster(sServer, sLogin, sPassword, 60, "master"))
    Dim cmd As SqlClient.SqlCommand
    Dim oRez As Object

    con.Open()
    cmd = New SqlClient.SqlCommand("SELECT name FROM master.dbo.sysdatabases WHERE name=@Baza", con)
    cmd.Parameters.Add(New SqlClient.SqlParameter("@Baza", SqlDbType.NVarChar, 128)).Value = BAZA
    oRez = cmd.ExecuteScalar
    cmd.Dispose()
    con.Dispose()

    Return Not (oRez Is Nothing OrElse IsDBNull(oRez))
  End Function

  Private Sub KreirajBazu(ByVal sServer As String, ByVal sLogin As String, ByVal sPassword As String)
    Dim con As New SqlClient.SqlConnection(GetDBMaster(sServer, sLogin, sPassword, 60, "master"))
    Dim cmd As SqlClient.SqlCommand

    Call Napredak("Creating Database...", BAZA)
    con.Open()
    cmd = New SqlClient.SqlCommand("CREATE DATABASE " & BAZA, con)
    cmd.CommandTimeout = 300
    cmd.ExecuteNonQuery()
    cmd.Dispose()
    con.Dispose()
  End Sub

  ''' <summary>
  ''' -1 when tblSingles holds an older version than the program (or none), 0 when the same, 1 when newer.
  ''' </summary>
  Private Function UporediVerziju(ByVal sServer As String, ByVal sLogin As String, ByVal sPassword As String) As Short
    Dim con As New SqlClient.SqlConnection(GetDBMaster(sServer, sLogin, sPassword, 60, BAZA))
    Dim cmd As SqlClient.SqlCommand
    Dim rdr As SqlClient.SqlDataReader
    Dim Stara As Version = Nothing

    con.Open()
    cmd = New SqlClient.SqlCommand("SELECT Major, Minor, Build FROM dbo.tblSingles", con)
    Try
      rdr = cmd.ExecuteReader
      If rdr.Read Then
        Stara = New Version(NullToNula(rdr!Major), NullToNula(rdr!Minor), NullToNula(rdr!Build))
      End If
      rdr.Close()
    Catch SQLEx As SqlClient.SqlException
      ' No tblSingles yet: the database is older than any version.
      Stara = Nothing
    End Try
    cmd.Dispose()
    con.Dispose()

    If Stara Is Nothing Then Return -1
    Return Stara.CompareTo(ProgramVerzija)
  End Function

  Private Function ProgramVerzija() As Version
    With My.Application.Info.Version
      Return New Version(.Major, .Minor, .Build)
    End With
  End Function

  ''' <summary>
  ''' Runs the tables script (unless bSamoSP) and the procedures script batch by batch, then writes the
  ''' program's version into tblSingles.
  ''' </summary>
  Private Function PokreniSkripte(ByVal sServer As String, ByVal sLogin As String, ByVal sPassword As String, ByVal bSamoSP As Boolean) As Boolean
    Dim con As New SqlClient.SqlConnection(GetDBMaster(sServer, sLogin, sPassword, 60, BAZA))
    Dim cmd As SqlClient.SqlCommand

    con.Open()
    Try
      If bSamoSP = False Then
        Call PokreniSkriptu(con, SKRIPTA_TABELE, "Creating Tables...")
      End If
      For Each sSkripta As String In SkripteProcedura()
        Call PokreniSkriptu(con, sSkripta, "Creating Stored Procedures...")
      Next

      Call Napredak("Initialisation of Data...", BAZA)
      cmd = New SqlClient.SqlCommand("UPDATE dbo.tblSingles SET Major=@Major, Minor=@Minor, Build=@Build", con)
      cmd.Parameters.Add(New SqlClient.SqlParameter("@Major", SqlDbType.Int)).Value = ProgramVerzija.Major
      cmd.Parameters.Add(New SqlClient.SqlParameter("@Minor", SqlDbType.Int)).Value = ProgramVerzija.Minor
      cmd.Parameters.Add(New SqlClient.SqlParameter("@Build", SqlDbType.Int)).Value = ProgramVerzija.Build
      cmd.ExecuteNonQuery()
      cmd.Dispose()
    Finally
      con.Dispose()
    End Try

    Return True
  End Function

  Private Sub PokreniSkriptu(ByVal con As SqlClient.SqlConnection, ByVal sSkripta As String, ByVal sStatus As String)
    Dim cmd As SqlClient.SqlCommand
    Dim sBatch As New Text.StringBuilder
    Dim sLinija As String

    For Each sLinija In CitajSkriptu(sSkripta).Replace(vbCrLf, vbLf).Split(ControlChars.Lf)
      If sLinija.Trim.ToUpper = "GO" Then
        If sBatch.ToString.Trim <> "" Then
          Call Napredak(sStatus, PrvaLinija(sBatch.ToString))
          cmd = New SqlClient.SqlCommand(sBatch.ToString, con)
          cmd.CommandTimeout = 300
          cmd.ExecuteNonQuery()
          cmd.Dispose()
        End If
        sBatch.Length = 0
      Else
        sBatch.AppendLine(sLinija)
      End If
    Next
    If sBatch.ToString.Trim <> "" Then
      cmd = New SqlClient.SqlCommand(sBatch.ToString, con)
      cmd.CommandTimeout = 300
      cmd.ExecuteNonQuery()
      cmd.Dispose()
    End If
  End Sub

  ' CALNOVEX_SP.sql, then the procedures of each part of the program (CALNOVEX_SP_*.sql), in name order.
  Private Function SkripteProcedura() As List(Of String)
    Dim lSkripte As New List(Of String)
    Dim sIme As String

    For Each sIme In Reflection.Assembly.GetExecutingAssembly.GetManifestResourceNames
      sIme = sIme.Substring(sIme.IndexOf(".") + 1)
      If sIme.StartsWith(SKRIPTA_PROCEDURE.Replace(".sql", ""), StringComparison.OrdinalIgnoreCase) AndAlso sIme.EndsWith(".sql") Then lSkripte.Add(sIme)
    Next
    lSkripte.Sort(StringComparer.Ordinal)
    Return lSkripte
  End Function

  Private Function PrvaLinija(ByVal sBatch As String) As String
    For Each sLinija As String In sBatch.Split(ControlChars.Lf)
      If sLinija.Trim <> "" Then Return sLinija.Trim
    Next
    Return ""
  End Function

  Private Function CitajSkriptu(ByVal sSkripta As String) As String
    Dim asm As Reflection.Assembly = Reflection.Assembly.GetExecutingAssembly
    Dim sIme As String

    For Each sIme In asm.GetManifestResourceNames
      If sIme.EndsWith("." & sSkripta, StringComparison.OrdinalIgnoreCase) Then
        Using rd As New IO.StreamReader(asm.GetManifestResourceStream(sIme))
          Return rd.ReadToEnd
        End Using
      End If
    Next
    Throw New IO.FileNotFoundException("Script not found: " & sSkripta)
  End Function
End Class
