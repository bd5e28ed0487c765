''' <summary>
''' Collects a SQL Server name, login, password and connection type, then has clsKreiranjeBaze
''' create the database and shows its progress on this form. On load the fields come from the shared
''' gSQL globals, with defaults where they are empty. OK first checks the server version. It then
''' runs TryCreateDatabase while the class's Progress and ERRORR events update the label, the bar
''' and the error messages. On success the settings go to the registry key named by gRegistryName
''' and back into the globals, and the form closes with OK.
''' </summary>
Public Class ODBCForm
    Dim MyJeVeci As Boolean

    Private WithEvents clsKreiranje As clsKreiranjeBaze


    Private Sub ODBC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CancelButton = cmdCancel
        fSplash.Hide()
        ' Each field shows its global when that global is set; otherwise it shows a default.
        If gSQLServer = "" Then txtSQLServer.Text = "" Else txtSQLServer.Text = gSQLServer
        If gSQLLogIn = "" Then txtSQLUserName.Text = "sa" Else txtSQLUserName.Text = gSQLLogIn
        If gSQLPassword = "" Then txtSQLPassword.Text = "password" Else txtSQLPassword.Text = gSQLPassword
        ' Only a gSQLConnType of 0 leaves the internet box unchecked.
        If gSQLConnType = 0 Then chkInternet.Checked = False Else chkInternet.Checked = True
        MyJeVeci = False
    End Sub


    ''' <summary>
    ''' Ends the whole application, not just this dialog.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Application.Exit()
        End
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim SQLReg As Microsoft.Win32.RegistryKey = Nothing
        Dim ApplicationPath As String
        Dim DeletePosition As Short
        Dim SQLServerConnectionType As Short

        If chkInternet.Checked = True Then gSQLConnType = 1 Else gSQLConnType = 0

        ' Only major versions 8 and 9 are recorded in gSQLVersion. Results 1, 2 and 3 show a
        ' message and keep the dialog open through DialogResult.None. Any other result leaves
        ' gSQLVersion unchanged and goes on.
        Select Case SQLServerVersionMajor(txtSQLServer.Text, txtSQLUserName.Text, txtSQLPassword.Text, chkInternet.Checked)
            Case 8
                gSQLVersion = 8
            Case 9
                gSQLVersion = 9
            Case 1 : Call ErrorMessage("No SQL Server") : Cursor.Current = Cursors.Default : Me.DialogResult = Windows.Forms.DialogResult.None : Exit Sub
            Case 2 : Call WarningMessage("SQL Server not running") : Cursor.Current = Cursors.Default : Me.DialogResult = Windows.Forms.DialogResult.None : Exit Sub
            Case 3 : Call WarningMessage("Login failed for specified user.") : Cursor.Current = Cursors.Default : Me.DialogResult = Windows.Forms.DialogResult.None : Exit Sub
        End Select

        ' A new instance is made on each click so its events reach this form through WithEvents;
        ' it is released after the attempt.
        clsKreiranje = New clsKreiranjeBaze
        ' Enlarges the form so the progress label and bar show.
        Me.Size = New System.Drawing.Size(410, 363)

        lblProgress.Text = "Connecting to SQL Server..."
        lblProgress.Visible = 1
        Progress.Value = 0
        Progress.Visible = 1
        Me.Refresh()
        clsKreiranje.CreatorUser = 1

        If chkInternet.Checked = True Then
            gSQLConnType = 1
        Else
            gSQLConnType = 0
        End If

        If clsKreiranje.TryCreateDatabase(txtSQLServer.Text, True, txtSQLUserName.Text, txtSQLPassword.Text) = True Then
            ' The event handler stops the bar one step short, so the bar is only full after a
            ' success.
            Progress.Value = Progress.Maximum
            ' Makes sure the key exists, ignoring any error, then reopens it with write access.
            Try : SQLReg = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(gRegistryName) : SQLReg.Close() : Catch : End Try
            SQLReg = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(gRegistryName, True)
            ApplicationPath = Application.ExecutablePath

            ' Keeps the folder with its trailing backslash, e.g. "C:\App\x.exe" gives index 6 and
            ' "C:\App\".
            DeletePosition = ApplicationPath.LastIndexOf("\")
            If DeletePosition <> -1 Then
                ApplicationPath = ApplicationPath.Substring(0, DeletePosition + 1)
            Else
                ApplicationPath = "C:\Program Files\lorneTra\CalnoVex\"
            End If
            ' Stored as Major.Minor.Build, e.g. 2.1.305.
            SQLReg.SetValue("Ver", My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build)
            SQLReg.SetValue("ApplicationPath", ApplicationPath)
            ' Empty fields are filled with defaults after creation, so the registry and globals
            ' never keep blanks.
            If txtSQLServer.Text = "" Then txtSQLServer.Text = "(local)"
            If txtSQLUserName.Text = "" Then txtSQLUserName.Text = "sa"
            If txtSQLPassword.Text = "" Then txtSQLPassword.Text = "password"

            If chkInternet.Checked = 0 Then SQLServerConnectionType = 0 Else SQLServerConnectionType = 1
            SQLReg.SetValue("SQLServer", txtSQLServer.Text)
            SQLReg.SetValue("SQLLogin", txtSQLUserName.Text)
            ' Only the registry copy of the password goes through EncryptString; gSQLPassword
            ' keeps the typed text.
            SQLReg.SetValue("SQLPassword", EncryptString(txtSQLPassword.Text))
            SQLReg.SetValue("SQLConnType", SQLServerConnectionType)
            gSQLServer = txtSQLServer.Text
            gSQLLogIn = txtSQLUserName.Text
            gSQLPassword = txtSQLPassword.Text
            gSQLConnType = SQLServerConnectionType

            Label2.Text = "The database was created successfully."
            lblProgress.Text = "Initialisation of Data Completed"
            ' Spins on the clock for two seconds so the completion text stays visible before the
            ' form closes.
            Dim waitTime As Date = DateAdd("s", 2, Now)
            Do While Now <= waitTime
            Loop

            If Not SQLReg Is Nothing Then SQLReg.Close()
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            ' On failure the controls are enabled again and the dialog stays open for another try.
            cmdOK.Enabled = True
            cmdCancel.Enabled = True

            txtSQLUserName.ReadOnly = 0
            txtSQLPassword.ReadOnly = 0
            txtSQLServer.Focus()
            Label2.Text = "Version of database is newer then version of your program. You have to install new version of program."
            Cursor.Current = Cursors.Default
            Me.DialogResult = Windows.Forms.DialogResult.None
        End If
        clsKreiranje = Nothing
        If Not SQLReg Is Nothing Then SQLReg.Close()
    End Sub

    ''' <summary>
    ''' Joins the code and the description with three spaces, and keeps the dialog from closing.
    ''' </summary>
    Private Sub clsKreiranje_ERRORR(ByVal lngError As String, ByVal OpisGreske As String) Handles clsKreiranje.ERRORR
        Call ErrorMessage(lngError & "   " & OpisGreske)
        Me.DialogResult = Windows.Forms.DialogResult.None
    End Sub

    ''' <summary>
    ''' Shows each status text and steps the bar, but never past Maximum - 1. Each call forces a
    ''' repaint, since the form stays busy during creation.
    ''' </summary>
    Private Sub clsKreiranje_Progress(ByVal Status As String, ByRef bAfterBefore As Boolean, ByVal sAdditionalText As String) Handles clsKreiranje.Progress
        lblProgress.Text = Status
        lblProgress.Refresh()

        If Progress.Value < Progress.Maximum - 1 Then
            Progress.PerformStep()
            Progress.Invalidate()
            Progress.Refresh()
            Progress.Update()
        End If
        Me.Focus()
        Me.Refresh()
    End Sub

End Class
