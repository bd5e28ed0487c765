' Connects the application to its SQL Server database at startup, brings the database schema and
' version up to date, and supplies the value-conversion helpers used when moving data between the
' database and the screen. F_AppInit drives startup in order: it reads connection settings from
' the current user's registry key or asks for them in a dialog, opens the connection, checks
' versions with F_AppVerzija, refreshes company data and character tables, shows the login dialog,
' then loads languages and registration. Connection settings and the server name are held in
' module-level globals (gSQLServer, gSQLLogIn, gSQLPassword, gSQLConnType), which later calls
' read. The conversion helpers map DBNull and empty strings to defaults, and store amounts scaled
' by 100.
Option Explicit On

Imports Microsoft.Win32
Imports System.Security.Cryptography
Imports System.Web
Imports Scripting
Imports System.Data.SQLite
Imports System.Drawing.Imaging
Imports DevExpress.XtraBars.Docking2010.Views.Tabbed
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraWaitForm
Imports DevExpress.LookAndFeel

Partial Module modPomocneFunkcije

#Region "Ostale Pomoćne Procedure"

    ''' <summary>
    ''' Fills missing cost and activity IDs on general ledger master rows from the tender row with
    ''' the given ID. The same number is used as the tender key and as the contract key (UgovorID)
    ''' when selecting ledger rows.
    ''' </summary>
    Private Sub MissingUgovoriGK(TenderID As Integer)
        Dim sSQL As String
        Dim cmd As SqlClient.SqlCommand
        Dim dt1 As New DataTable
        Dim dt2 As New DataTable


        sSQL = "SELECT * FROM dbo.tblTenderi WHERE TenderID=@TenderID"
        cmd = New SqlClient.SqlCommand(sSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@TenderID", TenderID)
        Dim da = New SqlClient.SqlDataAdapter(cmd)
        da.Fill(dt1)

        da.Dispose()
        cmd.Dispose()

        sSQL = "SELECT * FROM dbo.tblGKMaster WHERE UgovorID=@UgovorID"
        cmd = New SqlClient.SqlCommand(sSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@UgovorID", TenderID)
        da = New SqlClient.SqlDataAdapter(cmd)
        da.Fill(dt2)

        da.Dispose()
        cmd.Dispose()

        ' Each ledger row is paired with each tender row, so the updates are issued once per pair.
        For i As Integer = 0 To dt1.Rows.Count - 1
            For j As Integer = 0 To dt2.Rows.Count - 1

                If NullToNula(dt2.Rows(j)("TrosakID")) = 0 Then
                    ' The ISNULL guard in the WHERE clause means only the first tender row fills
                    ' an empty column. dt2 is not reloaded, so later pairs still see zero in
                    ' memory and issue the update, but it matches no rows and changes nothing.
                    sSQL = "UPDATE dbo.tblGkMaster SET dbo.tblGkMaster.TrosakID=@TrosakID WHERE dbo.tblGkMaster.ID=@ID AND ISNULL(dbo.tblGkMaster.TrosakID,0)=0"
                    cmd = New SqlClient.SqlCommand(sSQL, AppGetDB)
                    cmd.CommandType = CommandType.Text
                    cmd.Parameters.AddWithValue("@TrosakID", dt1.Rows(i)("TrosakID"))
                    cmd.Parameters.AddWithValue("@ID", dt2.Rows(j)("ID"))
                    cmd.ExecuteNonQuery()
                    cmd.Dispose()
                End If

                If NullToNula(dt2.Rows(j)("AktivnostID")) = 0 Then
                    sSQL = "UPDATE dbo.tblGkMaster SET dbo.tblGkMaster.AktivnostID=@AktivnostID WHERE dbo.tblGkMaster.ID=@ID AND ISNULL(dbo.tblGkMaster.AktivnostID,0)=0"
                    cmd = New SqlClient.SqlCommand(sSQL, AppGetDB)
                    cmd.CommandType = CommandType.Text
                    cmd.Parameters.AddWithValue("@AktivnostID", dt1.Rows(i)("AktivnostID"))
                    cmd.Parameters.AddWithValue("@ID", dt2.Rows(j)("ID"))
                    cmd.ExecuteNonQuery()
                    cmd.Dispose()
                End If

            Next
        Next

        dt1.Dispose()
        dt2.Dispose()
    End Sub

#End Region

#Region "Povezano sa verzijama i update software-a"

    ''' <summary>
    ''' Makes sure every project has a tblReportsWeb row for each of a fixed set of report IDs.
    ''' Missing rows are inserted as private. Rows for projects not marked Web=1 are then removed.
    ''' </summary>
    Private Sub MissingReportsWeb()
        Dim sSQL As String
        Dim cmd As SqlClient.SqlCommand
        Dim dt As New DataTable
        Dim dtReports As New DataTable
        Dim rdr As SqlClient.SqlDataReader
        Dim i As Integer
        Dim iB As Integer = 0
        Dim param As SqlClient.SqlParameter

        sSQL = "SELECT * FROM tblProjects"

        'Open a command object to return needed Table
        cmd = New SqlClient.SqlCommand(sSQL, AppGetDB)
        cmd.CommandType = CommandType.Text

        'Open Adapter, Fill with database data and close the adapter
        Dim da = New SqlClient.SqlDataAdapter(cmd)
        da.Fill(dt)

        'Close Adapter and commands
        da.Dispose()
        cmd.Dispose()

        ' The always-false condition returns no rows but gives dtReports a ReportID column of the
        ' right type, so rows can be added by hand below.
        sSQL = "SELECT ID AS ReportID FROM dbo.tblSingles WHERE 'A'='B'"
        cmd = New SqlClient.SqlCommand(sSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim da1 = New SqlClient.SqlDataAdapter(cmd)
        da1.Fill(dtReports)

        da1.Dispose()
        cmd.Dispose()

        Dim r1 As DataRow
        r1 = dtReports.NewRow
        r1("ReportID") = 239 'lstObrasci (239)  Ponude
        dtReports.Rows.Add(r1)

        r1 = dtReports.NewRow
        r1("ReportID") = 143 'lstObrasci (143)  Projekti
        dtReports.Rows.Add(r1)

        r1 = dtReports.NewRow
        r1("ReportID") = 708 'lstObrasci (708)  Avansi
        dtReports.Rows.Add(r1)

        For i = 0 To dtReports.Rows.Count - 1
            For j As Integer = 0 To dt.Rows.Count - 1

                ' One existence check runs per report/project pair, so with 3 reports and 20
                ' projects this makes 60 queries, plus one insert for each missing pair.
                sSQL = "Select Count(*) From dbo.tblReportsWeb WHERE ReportID=@ReportID AND ProjectID=@ProjectID"
                cmd = New SqlClient.SqlCommand(sSQL, AppGetDB)
                cmd.CommandType = CommandType.Text
                cmd.Parameters.AddWithValue("@ReportID", dtReports.Rows(i)("ReportID"))
                cmd.Parameters.AddWithValue("@ProjectID", dt.Rows(j)("ProjectID"))
                rdr = cmd.ExecuteReader

                ' COUNT(*) always returns exactly one row, so iB is overwritten on every pass and
                ' does not carry over from the previous pair.
                While rdr.Read
                    iB = rdr(0)
                End While

                rdr.Close()
                cmd.Dispose()

                If iB = 0 Then
                    ' New rows are stored with Private=1.
                    sSQL = "INSERT INTO dbo.tblReportsWeb (ReportID, ProjectID, Private) VALUES (@ReportID, @ProjectID, @Private)"
                    cmd = New SqlClient.SqlCommand(sSQL, AppGetDB)
                    cmd.CommandType = CommandType.Text

                    param = New SqlClient.SqlParameter("@ReportID", SqlDbType.Int)
                    param.Value = dtReports.Rows(i)("ReportID")
                    cmd.Parameters.Add(param)

                    param = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
                    param.Value = dt.Rows(j)("ProjectID")
                    cmd.Parameters.Add(param)

                    param = New SqlClient.SqlParameter("@Private", SqlDbType.Int)
                    param.Value = 1
                    cmd.Parameters.Add(param)

                    cmd.ExecuteNonQuery()
                    cmd.Dispose()
                End If

            Next
        Next

        ' This runs after the inserts, so rows just added for projects whose Web flag is not 1 are
        ' deleted again. Only web projects keep their report rows.
        sSQL = "DELETE FROM dbo.tblReportsWeb "
        sSQL += "WHERE     (NOT (ProjectID IN (SELECT ProjectID FROM dbo.tblProjects WHERE Web=1))) "

        cmd = New SqlClient.SqlCommand(sSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        cmd.ExecuteNonQuery()
        cmd.Dispose()

    End Sub

    ''' <summary>
    ''' Returns True when startup finished and the user logged in. If the settings dialog is
    ''' cancelled it returns False. With DrugiUlaz True only the connection is opened, and the
    ''' result keeps its default of False.
    ''' </summary>
    Friend Function F_AppInit(Optional DrugiUlaz As Boolean = False) As Boolean
        Dim fiRet As Boolean

        fiRet = True

        ' Settings are taken from the registry when present. Otherwise the ODBC dialog is shown,
        ' and cancelling it aborts startup before any connection is opened.
        If F_AppFirstStart() = False Then
            If F_OdbcStart() = False Then
                F_AppInit = False
                Exit Function
            End If
            AppOpenNewDB(gSQLServer)
        Else
            AppOpenNewDB(gSQLServer)
        End If

        ' Version checking, login and the remaining setup run only on the first entry.
        If DrugiUlaz = False Then
            ' F_AppVerzija returns 0 when versions match, 1 when the database is newer than the
            ' application, 2 after a successful database update and 3 when that update failed.
            ' Codes 0 and 2 let startup continue.
            Select Case F_AppVerzija()
                Case 1
                    'Nova verzija Baze od Aplikacije
                    WarningMessage("Database version is newer than your FMS.Sys. FMS.Sys will start Live Update Now.")
                    UpdateNow("PocetakAplikacije")
                Case 2
                Case 3
                    'Error update-ovanja Baze...Pozovi Technical Support...
                    ErrorMessage("Error while updating database. Please call Technical Support.")
                    Application.Exit()
                    End
            End Select

            ' Company data and the two character-mapping tables are loaded before the login form
            ' is shown.
            SinglesStuff.RefreshMojaFirma()
            PopulateAsc2Chr()
            PopulateChr2Asc()

            fLogIn = New LogInForm
            fLogIn.BringToFront()
            fLogIn.ShowDialog()

            ' Cancelling login ends the process immediately. The End statement ensures nothing
            ' after this point runs.
            If fLogIn.DialogResult = Windows.Forms.DialogResult.Cancel Then
                Application.Exit()
                End
            End If

            JeziciStuff.RefreshColJezici()
            Registracija()

            F_AppInit = fiRet
        End If

    End Function

    ''' <summary>
    ''' Returns False when the registry key or its SQLServer value is missing or equals "0". Any
    ''' other missing value falls back to a default and does not fail the check.
    ''' </summary>
    Private Function F_AppFirstStart() As Boolean
        ' Ova funkcija provjerava postojanje minimalne potrebne infomracije za rad aplikacije

        Dim FiRet As Boolean
        Dim FSSQL As String
        Dim SQLRegReg As Microsoft.Win32.RegistryKey

        FiRet = True
        ' If the key does not exist, SQLRegReg is Nothing and each GetValue below throws. Each Try
        ' block catches this, so every setting takes its fallback.
        SQLRegReg = Registry.CurrentUser.OpenSubKey(gRegistryName)

        Try
            FSSQL = SQLRegReg.GetValue("SQLServer").ToString
            gSQLServer = FSSQL
        Catch exc As Exception
            FSSQL = "0"
            FiRet = False
        End Try

        ' A stored value of "0" is treated the same as a missing server name.
        If FSSQL = "0" Then
            FiRet = False
        End If

        Try
            FSSQL = SQLRegReg.GetValue("SQLLogin").ToString
            gSQLLogIn = FSSQL
        Catch exc As Exception
            FSSQL = "0"
            gSQLLogIn = "sa"
        End Try

        ' An empty stored password is kept as empty. Any other value is passed through
        ' DecryptString before it is put in gSQLPassword.
        Try
            FSSQL = SQLRegReg.GetValue("SQLPassword").ToString
            If FSSQL = "" Then
                gSQLPassword = ""
            Else
                gSQLPassword = DecryptString(FSSQL)
            End If
        Catch exc As Exception
            FSSQL = "0"
            gSQLPassword = "password"
        End Try

        Try
            FSSQL = SQLRegReg.GetValue("SQLConnType").ToString
            gSQLConnType = FSSQL
        Catch exc As Exception
            gSQLConnType = 0
        End Try

        If Not SQLRegReg Is Nothing Then
            SQLRegReg.Close()
        End If

        F_AppFirstStart = FiRet
    End Function

    ''' <summary>
    ''' Shows the connection settings dialog modally and returns False only when it closes with
    ''' Cancel. The form is disposed in both cases.
    ''' </summary>
    Private Function F_OdbcStart() As Boolean
        Dim fLogIn As ODBCForm = New ODBCForm
        Dim FiRet As Boolean

        FiRet = True
        fLogIn.ShowDialog()

        If fLogIn.DialogResult = Windows.Forms.DialogResult.Cancel Then
            FiRet = False
        End If
        fLogIn.Dispose()

        F_OdbcStart = FiRet
    End Function

    ''' <summary>
    ''' Asks SQL Server for the state of the SQL Server Agent service and starts it when it is not
    ''' running. Any error, for example missing permission to run xp_ServiceControl, is silently
    ''' ignored.
    ''' </summary>
    Private Sub RunSQLAgent()

        Dim FSSQL As String = ""
        Dim cmd As SqlClient.SqlCommand
        Dim rdr As SqlClient.SqlDataReader
        Dim bStartovao As Boolean = False

        Try
            FSSQL = "EXEC master.dbo.xp_ServiceControl 'QUERYSTATE','SQLServerAgent'"
            cmd = New SqlClient.SqlCommand(FSSQL, AppGetDB)
            cmd.CommandType = CommandType.Text
            rdr = cmd.ExecuteReader
            cmd.Dispose()
            While rdr.Read
                Dim aaa As String = rdr(0)
                ' Any returned row whose first column, trimmed, is not exactly "Running." triggers
                ' the START call below.
                If Trim(rdr(0)) <> "Running." Then
                    bStartovao = True
                End If
            End While
            rdr.Close()

            If bStartovao = True Then
                FSSQL = "EXEC master.dbo.xp_ServiceControl 'START', 'SQLServerAgent'"
                cmd = New SqlClient.SqlCommand(FSSQL, AppGetDB)
                cmd.CommandType = CommandType.Text
                cmd.ExecuteNonQuery()
                cmd.Dispose()
            End If

        Catch exc As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Compares the database version in tblSingles with the application version and runs a database
    ''' update when the database is older. It returns one of the codes handled in F_AppInit. It also
    ''' records the application version in the registry value "Ver".
    ''' </summary>
    Private Function F_AppVerzija() As Short
        Dim con As SqlClient.SqlConnection
        Dim cmd As SqlClient.SqlCommand
        Dim rdr As SqlClient.SqlDataReader = Nothing
        Dim sSQL As String
        Dim sCurVer As String
        Dim iGlavnaStara As Short = 0
        Dim iPodStara As Short = 0
        Dim iNijanseStara As Short = 0
        Dim iRetVer As Short = 0
        Dim bTrebaUpdate As Boolean = False
        Dim bBasicneGreske As Boolean = False
        Dim bSamoStoredProcudure As Boolean = False

        If Not fSplash Is Nothing Then
            fSplash.Close()
        End If

        Cursor.Current = Cursors.WaitCursor

        Dim reg1 As RegistryKey
        reg1 = Nothing
        ' A missing key or value falls back to "1.0.0", so TrebaUpdate then reports the
        ' application as newer.
        Try
            reg1 = Registry.CurrentUser.OpenSubKey(gRegistryName, True)
            sCurVer = reg1.GetValue("Ver", "1.0.0")
        Catch exc As Exception
            sCurVer = "1.0.0"
        End Try

        ' If the key could not be opened, reg1 is Nothing and the write fails silently inside the
        ' Try.
        If TrebaUpdate(sCurVer) = True Then
            Try
                reg1.SetValue("Ver", My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build)
            Catch exc As Exception
            End Try
        End If

        If Not reg1 Is Nothing Then
            reg1.Close()
        End If

        sSQL = GetDBMaster("Ime Servera-Inace je gSrv", "Korisnicko Ime-Inace je gLogin", "Korisnicka Lozinka-Inace je gPWD", 60, "Baza-Inace je CALNOVEX")
        con = New SqlClient.SqlConnection(sSQL)
        con.Open()
        sSQL = ""
        sSQL = "SELECT Major AS MA, Minor AS MI, Build AS BI FROM dbo.tblSingles"
        cmd = New SqlClient.SqlCommand(sSQL, con)

        Try
            ' CloseConnection makes closing the reader also close con. If the query fails, for
            ' example because the table is missing, bBasicneGreske marks the database for a full
            ' update.
            rdr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
        Catch exc As Exception
            bBasicneGreske = True
            bTrebaUpdate = True
        Finally
            cmd.Dispose()
        End Try

        If Not bBasicneGreske Then
            Try
                If rdr.Read() Then
                    iGlavnaStara = rdr!MA
                    iPodStara = rdr!MI
                    iNijanseStara = rdr!BI
                End If
            Catch exc As Exception
                bBasicneGreske = True
                bTrebaUpdate = True
            Finally
                If Not (rdr Is Nothing) Then
                    rdr.Close()
                End If
            End Try
        End If

        con.Dispose()

        ' Major, then minor, then build are compared. The first part that differs decides: a
        ' larger database value gives code 1, a smaller one requests an update.
        If bBasicneGreske = False Then
            If iGlavnaStara > My.Application.Info.Version.Major Then
                iRetVer = 1
                bTrebaUpdate = False
            ElseIf iGlavnaStara < My.Application.Info.Version.Major Then
                bTrebaUpdate = True
            Else

                If iPodStara > My.Application.Info.Version.Minor Then
                    iRetVer = 1
                    bTrebaUpdate = False
                ElseIf iPodStara < My.Application.Info.Version.Minor Then
                    bTrebaUpdate = True
                Else

                    If iNijanseStara > My.Application.Info.Version.Build Then
                        iRetVer = 1
                        bTrebaUpdate = False
                    ElseIf iNijanseStara < My.Application.Info.Version.Build Then
                        ' When the database build is lower, only the first two digits of each
                        ' build are compared. For example, database build 2105 against application
                        ' build 2203 gives 21 < 22, so a stored-procedure-only update runs.
                        ' Database build 2201 against 2203 gives 22 = 22, so no update runs and
                        ' the result stays 0.
                        Dim isat1 As Short
                        Dim isat2 As Short

                        isat1 = iNijanseStara.ToString.Substring(0, 2)
                        isat2 = My.Application.Info.Version.Build.ToString.Substring(0, 2)

                        If isat1 < isat2 Then
                            bTrebaUpdate = True
                            bSamoStoredProcudure = True
                        End If
                    Else
                        iRetVer = 0
                        bTrebaUpdate = False
                    End If
                End If
            End If
        End If


        ' A status window stays open while the update runs and is closed in both outcomes.
        If bTrebaUpdate = True Then
            fConect = New ConnectForm

            fConect.Text = "FMS.Sys - SQL Server..."
            fConect.Label1.Text = "Updating Database...Please wait..."
            fConect.Show()

            fConect.Refresh()

            ' The version argument is major and minor joined as text, so database version 3.12 is
            ' passed as "312". When bBasicneGreske is set, both are still 0 and "00" is passed.
            If PokreniUpdateBazaPodataka("CALNOVEX", iGlavnaStara & iPodStara, bBasicneGreske, bSamoStoredProcudure) Then
                fConect.Label1.Text = "Update Completed..."
                fConect.Label1.Refresh()
                iRetVer = 2
            Else
                iRetVer = 3
            End If

            fConect.Close()
            fConect = Nothing

        End If

        Cursor.Current = Cursors.Default
        F_AppVerzija = iRetVer
    End Function

    ''' <summary>
    ''' Runs the database update with the global server credentials and returns the updater's
    ''' True/False result unchanged.
    ''' </summary>
    Private Function PokreniUpdateBazaPodataka(sBaza As String, BazaVer As String, OdPocetka As Boolean, bSamoSP As Boolean) As Boolean

        Dim sKreator As clsKreiranjeBaze = New clsKreiranjeBaze

        If sKreator.UpdateDatabases(gSQLServer, gSQLLogIn, gSQLPassword, BazaVer, OdPocetka, bSamoSP) = True Then
            PokreniUpdateBazaPodataka = True
        Else
            PokreniUpdateBazaPodataka = False
        End If

    End Function

    ''' <summary>
    ''' Returns True when any part of the running application's version is greater than the matching
    ''' part of ver2. Major, minor and build are each compared separately. For example, app
    ''' 3.12.2203 against stored 3.12.2105 gives True, because 2203 &gt; 2105.
    ''' </summary>
    Private Function TrebaUpdate(ver2 As String) As Boolean
        Dim sUlaz As String
        Dim iTacku As Short
        Dim isat1, isat2, isat3, isat4 As Short
        Dim isat1Novi, isat2Novi, isat3Novi As Short
        Dim bota As Boolean = False

        sUlaz = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build

        iTacku = sUlaz.IndexOf(".")
        ' The text before the first dot gives the major number. isat2 is reused to hold the index
        ' of the second dot, then the text between the dots gives the minor number and the text
        ' after the second dot gives the build.
        isat1 = sUlaz.Substring(0, sUlaz.Length - (sUlaz.Length - iTacku))
        isat2 = sUlaz.Substring(iTacku + 1).IndexOf(".") + 1 + iTacku
        isat3 = sUlaz.Substring(iTacku + 1, isat2 - iTacku).ToString
        isat4 = sUlaz.Substring(isat2 + 1)

        iTacku = ver2.IndexOf(".")
        isat1Novi = ver2.Substring(0, ver2.Length - (ver2.Length - iTacku))
        isat2 = ver2.Substring(iTacku + 1).IndexOf(".") + 1 + iTacku
        isat2Novi = ver2.Substring(iTacku + 1, isat2 - iTacku).ToString
        isat3Novi = ver2.Substring(isat2 + 1)

        ' ver2 must have two dots. Otherwise the Substring calls fail.
        If isat1 > isat1Novi Then
            TrebaUpdate = True
        ElseIf isat3 > isat2Novi Then
            TrebaUpdate = True
        ElseIf isat4 > isat3Novi Then
            TrebaUpdate = True
        Else
            TrebaUpdate = bota
        End If

    End Function

#End Region

#Region "Funkcije za prevođenie Baza-Ekran"

    ''' <summary>
    ''' DBNull becomes an empty string. Any other value is converted to String implicitly.
    ''' </summary>
    Friend Function NullToPrazno(Ulaz As Object) As String
        If IsDBNull(Ulaz) Then
            NullToPrazno = ""
        Else
            NullToPrazno = Ulaz
        End If
    End Function

    ''' <summary>
    ''' DBNull becomes 0. Any other value must convert to a number, or the implicit conversion
    ''' throws.
    ''' </summary>
    Friend Function NullToNula(Vrijednost As Object) As Double
        If IsDBNull(Vrijednost) Then
            NullToNula = 0
        Else
            NullToNula = Vrijednost
        End If
    End Function

    ''' <summary>
    ''' Same as NullToNula, but DBNull maps to 1.
    ''' </summary>
    Friend Function NullToJedan(Vrijednost As Object) As Double
        If IsDBNull(Vrijednost) Then
            NullToJedan = 1
        Else
            NullToJedan = Vrijednost
        End If
    End Function

    ''' <summary>
    ''' DBNull, an empty string or text that is not a valid date all give Nothing, so an invalid
    ''' date never throws here.
    ''' </summary>
    Friend Function NullToDatumPrazan(ulaz As Object) As Object
        If IsDBNull(ulaz) Then
            NullToDatumPrazan = Nothing
        ElseIf String.IsNullOrEmpty(ulaz) Then
            NullToDatumPrazan = Nothing
        ElseIf IsDate(ulaz) = False Then
            NullToDatumPrazan = Nothing
        Else
            NullToDatumPrazan = CDate(ulaz)
        End If
    End Function

    ''' <summary>
    ''' Unlike NullToDatumPrazan, text that is not a valid date is passed to CDate and throws.
    ''' </summary>
    Friend Function NullToDatumDBNull(ulaz As Object) As Object
        If IsDBNull(ulaz) Then
            NullToDatumDBNull = DBNull.Value
        ElseIf String.IsNullOrEmpty(ulaz) Then
            NullToDatumDBNull = DBNull.Value
        Else
            NullToDatumDBNull = CDate(ulaz)
        End If
    End Function

    ''' <summary>
    ''' Returns the given substitute text for DBNull, otherwise the value converted to String.
    ''' </summary>
    Friend Function NullToNesto(Ulaz As Object, Nesto As String) As String
        If IsDBNull(Ulaz) Then
            NullToNesto = Nesto
        Else
            NullToNesto = Ulaz
        End If

    End Function

    ''' <summary>
    ''' Returns the substitute date for DBNull, otherwise converts the value with CDate.
    ''' </summary>
    Friend Function NullDatumToNekiDatum(Vrijednost As Object, Zamjenska As Date) As Date
        If IsDBNull(Vrijednost) Then
            NullDatumToNekiDatum = Zamjenska
        Else
            NullDatumToNekiDatum = CDate(Vrijednost)
        End If
    End Function

    ''' <summary>
    ''' Because VB treats Nothing as equal to "", both Nothing and an empty string give 0.
    ''' </summary>
    Friend Function PraznoToNula(Vrijednost As Object) As Double
        If Vrijednost = "" Then
            PraznoToNula = 0
        Else
            PraznoToNula = Vrijednost
        End If
    End Function

    ''' <summary>
    ''' Amounts are stored as whole numbers scaled by 100. For example, 12.34 becomes 1234, and the
    ''' result is rounded when converted to Long. DBNull, empty text and Nothing give 0.
    ''' </summary>
    Friend Function BrojUBazu(Value As Object) As Long
        If IsDBNull(Value) OrElse Value = "" OrElse Value = Nothing Then
            BrojUBazu = 0
        Else
            BrojUBazu = Value * 100
        End If
    End Function

    ''' <summary>
    ''' Reverses BrojUBazu. For example, 1234 from the database becomes 12.34, and DBNull gives 0.
    ''' </summary>
    Friend Function BrojIzBaze(Value As Object) As Double
        If IsDBNull(Value) Then
            BrojIzBaze = 0
        Else
            BrojIzBaze = Value / 100
        End If
    End Function

    ''' <summary>
    ''' Maps True to 1 and False to 0 for bit columns.
    ''' </summary>
    Friend Function BooleanUBit(Value As Boolean) As Short
        If Value Then
            BooleanUBit = 1
        Else
            BooleanUBit = 0
        End If
    End Function

    ''' <summary>
    ''' Any non-zero value counts as True.
    ''' </summary>
    Friend Function BitUBoolean(value As Short) As Boolean
        If value = 0 Then
            BitUBoolean = False
        Else
            BitUBoolean = True
        End If
    End Function

    ''' <summary>
    ''' Rounds by formatting to the given number of decimals and converting the text back to
    ''' Decimal, so the result depends on the current culture's number format.
    ''' </summary>
    Friend Function FMDec(ulaz As Decimal, Zaokruzi As Integer) As Decimal
        FMDec = FormatNumber(ulaz, Zaokruzi)
    End Function

    ''' <summary>
    ''' Doubles single quotes for embedding in SQL text. For example, O'Brien becomes O''Brien.
    ''' </summary>
    Friend Function StringUBazu(psIn As String) As String
        ' funkcija modificira sve pojave jednog navodnika u dva po stringu 
        ' zato da se stringovi mogu slati u SQL bez problema (') 
        Dim i As Short
        Dim psJedan As String
        Dim psDva As String
        i = 1
        Do While i <= Len(psIn)
            If Mid(psIn, i, 1) = "'" Then
                ' After a quote is inserted, i is advanced an extra step so the loop skips the
                ' quote it just added.
                If Mid(psIn, i + 1, 1) <> "'" Then
                    psJedan = Mid(psIn, 1, i)
                    psDva = Mid(psIn, i + 1, Len(psIn))
                    psIn = psJedan & "'" & psDva
                    i = i + 1
                End If
            End If
            i = i + 1
        Loop

        StringUBazu = psIn
    End Function

    ''' <summary>
    ''' Splits a string at a space. With ImeAdresa=1 it splits at the first space: for "ab cd ef",
    ''' Part 1 gives "ab" and any other Part gives "cd ef". With no space, both parts return the
    ''' whole string. Otherwise it splits at the last space: Part 1 gives "ab cd" and any other Part
    ''' gives "ef". With no space, it returns "".
    ''' </summary>
    Friend Function SplitString(Ulaz As String, Part As Integer, ImeAdresa As Integer) As String
        Dim sFirst As String = ""
        Dim i As Integer

        ' The text is built one character at a time until the first space. For the second part,
        ' the right side is then taken using the length of what was built plus the space.
        If ImeAdresa = 1 Then
            If Part = 1 Then
                For i = 1 To Len(Ulaz)
                    If Mid(Ulaz, i, 1) = " " Then
                        sFirst = sFirst
                        Exit For
                    Else
                        sFirst = sFirst & Mid(Ulaz, i, 1)
                    End If
                Next i
            Else
                For i = 1 To Len(Ulaz)
                    If Mid(Ulaz, i, 1) = " " Then
                        sFirst = Microsoft.VisualBasic.Right(Ulaz, Microsoft.VisualBasic.Len(Ulaz) - Microsoft.VisualBasic.Len(sFirst) - 1)
                        Exit For
                    Else
                        sFirst = sFirst & Mid(Ulaz, i, 1)
                    End If
                Next i
            End If
        Else
            ' LastIndexOf returns -1 when there is no space, which leaves sFirst empty.
            i = Ulaz.LastIndexOf(" ")
            If i <> -1 Then
                If Part = 1 Then
                    sFirst = Ulaz.Substring(0, i)
                Else
                    sFirst = Ulaz.Substring(i + 1)
                End If
            End If
        End If

        SplitString = sFirst
    End Function

    ''' <summary>
    ''' Turns date text into month/day/year form for SQL. For example, text parsed by CDate as 5
    ''' March 2021 gives "3/5/2021". Empty input returns "", and text that CDate cannot parse
    ''' throws.
    ''' </summary>
    Friend Function DatumSQL(Value As String) As String
        Dim datum As Date

        If Value = "" Then
            DatumSQL = ""
            Exit Function
        Else
            datum = CDate(Value)
            DatumSQL = Month(datum) & "/" & DateAndTime.Day(datum) & "/" & Year(datum)
        End If


    End Function

#End Region

End Module
