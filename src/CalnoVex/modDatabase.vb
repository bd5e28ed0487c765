' Builds SQL Server connection strings and keeps the program's single open connection in main_db.
' GetDBMaster resolves each argument, picks the LAN or internet string builder by gSQLConnType,
' and is what AppOpenNewDB uses to open main_db. AppGetDB hands that connection out and CloseOldDB
' closes and disposes it, so both depend on an earlier successful AppOpenNewDB. When opening
' fails, AppOpenNewDB reports the error, sets g_GreskaSQL, deletes the saved SQLServer value under
' gRegistryName and calls F_AppInit(False).
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports Microsoft.Win32

Module modDatabase
  Private main_db As SqlConnection


  ''' <summary>
  ''' Each Optional default is a marker text rather than a real value, so omitting an argument means
  ''' the same as passing its marker; GetDBMaster() with no arguments therefore targets gSQLServer
  ''' and the CALNOVEX database with a 60-second timeout.
  ''' </summary>
  Function GetDBMaster(Optional ByVal sServer As String = "Ime Servera-Inace je gSrv", Optional ByVal sLogin As String = "Korisnicko Ime-Inace je gLogin", Optional ByVal sPWD As String = "Korisnicka Lozinka-Inace je gPWD", Optional ByVal iConnTimeOut As Short = 60, Optional ByVal sDatabaseName As String = "Baza-Inace je CALNOVEX") As String

    Dim ReturnString As String = ""
    Dim strServer As String = sServer
    Dim strLogin As String = sLogin
    Dim strPWD As String = sPWD
    Dim strDatabaseName As String = sDatabaseName

    ' The default texts mean "use the global": an argument equal to one of them falls back to
    ' gSQLServer, gSQLLogIn, gSQLPassword or CALNOVEX.
    If sServer = "Ime Servera-Inace je gSrv" Then
      strServer = gSQLServer
    Else
      strServer = sServer
    End If
    If sLogin = "Korisnicko Ime-Inace je gLogin" Then
      strLogin = gSQLLogIn
    Else
      strLogin = sLogin
    End If
    If sPWD = "Korisnicka Lozinka-Inace je gPWD" Then
      strPWD = gSQLPassword
    Else
      strPWD = sPWD
    End If

    If sDatabaseName = "Baza-Inace je CALNOVEX" Then
      strDatabaseName = "CALNOVEX"
    Else
      strDatabaseName = sDatabaseName
    End If

    ' gSQLConnType 0 selects the LAN string; any other value selects the internet string.
    If gSQLConnType = 0 Then
      ReturnString = GetDBLocal(strServer, strLogin, strPWD, iConnTimeOut, strDatabaseName)
    Else
      ReturnString = GetDBInternet(strServer, strLogin, strPWD, iConnTimeOut, strDatabaseName)
    End If

    Return ReturnString

  End Function
  ' Returns connection string when connectiong over internet
  Private Function GetDBInternet(ByVal sServer As String, ByVal sLogin As String, ByVal sPWD As String, Optional ByVal iConnTimeOut As Short = 45, Optional ByVal sDatabaseName As String = "CALNOVEX") As String
    Dim ConnectSettings As System.Data.SqlClient.SqlConnectionStringBuilder
    Dim strServer As String = sServer
    Dim strLogin As String = sLogin
    Dim strPWD As String = sPWD

    ' Unlike GetDBLocal, this builds the string through SqlConnectionStringBuilder, which does the
    ' quoting of each value itself.
    ConnectSettings = New SqlConnectionStringBuilder
    ConnectSettings.InitialCatalog = sDatabaseName
    ConnectSettings.AsynchronousProcessing = False
    ConnectSettings.ConnectTimeout = iConnTimeOut
    ConnectSettings.MultipleActiveResultSets = False
    ConnectSettings.PersistSecurityInfo = False
    ConnectSettings.UserInstance = False

    ' If the builder rejects DBNETLIB, the catch falls back to dbmssocn.
    Try
      ConnectSettings.NetworkLibrary = "DBNETLIB"
    Catch E As Exception
      ConnectSettings.NetworkLibrary = "dbmssocn"
    End Try

    ' The marker checks repeat those of GetDBMaster; when called from there the arguments are
    ' already resolved, so these branches do not change them.
    If sServer = "Ime Servera-Inace je gSrv" Then
      strServer = gSQLServer
    End If
    ConnectSettings.DataSource = strServer

    If sLogin = "Korisnicko Ime-Inace je gLogin" Then
      strLogin = gSQLLogIn
    End If
    ConnectSettings.UserID = strLogin

    If sPWD = "Korisnicka Lozinka-Inace je gPWD" Then
      strPWD = gSQLPassword
    End If
    ConnectSettings.Password = strPWD
    ' Logs in with the SQL Server user and password, not Windows authentication.
    ConnectSettings.IntegratedSecurity = False

    Return ConnectSettings.ConnectionString

  End Function

  ' Returns connection string when connecting in LAN
  Private Function GetDBLocal(ByVal sServer As String, ByVal sLogin As String, ByVal sPWD As String, Optional ByVal iConnTimeOut As Short = 60, Optional ByVal sDatabaseName As String = "CALNOVEX") As String
    Dim ConnectSettings As New Text.StringBuilder

    ' Here an empty string, not a marker text, triggers the fallback to the globals.
    If sServer = "" Then
      sServer = gSQLServer
    End If
    If sLogin = "" Then
      sLogin = gSQLLogIn
    End If
    If sPWD = "" Then
      sPWD = gSQLPassword
    End If

    ' Yields e.g. "server=S;database=CALNOVEX;uid=U;pwd=P;connection timeout=60;", with the values
    ' quoted where needed.
    System.Data.Common.DbConnectionStringBuilder.AppendKeyValuePair(ConnectSettings, "server", sServer)
    System.Data.Common.DbConnectionStringBuilder.AppendKeyValuePair(ConnectSettings, "database", sDatabaseName)
    System.Data.Common.DbConnectionStringBuilder.AppendKeyValuePair(ConnectSettings, "uid", sLogin)
    System.Data.Common.DbConnectionStringBuilder.AppendKeyValuePair(ConnectSettings, "pwd", sPWD)
    ConnectSettings.Append(";connection timeout=" & CStr(iConnTimeOut) & ";")

    Return ConnectSettings.ToString

  End Function

  Friend Sub AppOpenNewDB(ByVal ServerName As String)
    Cursor.Current = System.Windows.Forms.Cursors.AppStarting

    Dim rgKey As RegistryKey

    ' Only the server comes from the argument; login and password are the globals, and the
    ' database marker resolves to CALNOVEX.
    Dim str_connection As String = GetDBMaster(ServerName, gSQLLogIn, gSQLPassword, 60, "Baza-Inace je CALNOVEX")
    Try
      main_db = New SqlConnection(str_connection)
      main_db.Open()
      ' Returning on success skips the failure handling below, while the Finally still restores
      ' the cursor.
      Return
    Catch SQLEx As SqlException

      ' Known error numbers get a short message; any other number shows the full exception text.
      Select Case SQLEx.Number

        Case 17
          MsgBox("SQL Server does not exist or access denied.")
        Case 4060
          MsgBox("No access rights to the SQL Server.")
        Case 17142
          MsgBox("SQL Server is not running.")
        Case 18456
          MsgBox("Password rejected.")
        Case Else
          MsgBox(SQLEx.ToString)
      End Select

    Catch Ex As Exception
      MsgBox("Ostali: " & Ex.ToString)
    Finally
      Cursor.Current = System.Windows.Forms.Cursors.Default
    End Try
    ' Reached only when opening the connection failed.
    g_GreskaSQL = True

    ' Opened writable so that the saved SQLServer value can be deleted. If the key is absent, the
    ' delete raises an exception whose message is shown, and Close is skipped.
    rgKey = Registry.CurrentUser.OpenSubKey(gRegistryName, True)

    Try
      rgKey.DeleteValue("SQLServer")
    Catch exKey As Exception
      MsgBox(exKey.Message)
    Finally
      If rgKey IsNot Nothing Then
        rgKey.Close()
      End If
    End Try

    F_AppInit(False)

  End Sub

  Friend Function AppGetDB() As SqlConnection
    ' Returns Nothing until AppOpenNewDB has succeeded.
    AppGetDB = main_db
  End Function

  Friend Sub CloseOldDB()
    ' The connection cannot be reopened after Dispose, so a later AppOpenNewDB creates a new one.
    main_db.Close()
    main_db.Dispose()
  End Sub
End Module
