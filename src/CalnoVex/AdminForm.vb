''' <summary>
''' The administrator's manager of the program's database: it shows the server, the database and
''' the versions of the program and of the database, and runs the program's own database scripts
''' again (all of them, or the stored procedures only) through clsKreiranjeBaze, as the start does
''' after a new version.
''' </summary>
Public Class AdminForm

    Private WithEvents clsKreiranje As clsKreiranjeBaze
    Private MyReadOnly As Boolean = False

    Private Sub AdminForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        UserRights()
        LoadFields()
    End Sub

    Private Sub Resursi()
        Me.Text = LoadRes(20, -1)
        Me.CancelButton = cmdExit
        cmdExit.Text = LoadRes(22, 0)
        cmdUpdate.Text = "Update"
        lblServer.Text = "SQL Server:"
        lblBaza.Text = "Database:"
        lblVerzijaPrograma.Text = "Program:"
        lblVerzijaBaze.Text = "Database version:"
        cbSamoSP.Text = "Stored procedures only"
        lblProgress.Text = ""
    End Sub

    Private Sub UserRights()
        ' Only users with full system rights (SY = 2) may run the scripts.
        If CurrentUser.SY = 0 Or CurrentUser.SY = 1 Then
            cmdUpdate.Visible = False
            cbSamoSP.Visible = False
            MyReadOnly = True
        End If
    End Sub

    Private Sub LoadFields()
        txtServer.Text = gSQLServer
        txtBaza.Text = AppGetDB.Database
        txtVerzijaPrograma.Text = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build
        txtVerzijaBaze.Text = MojaFirma.Major & "." & MojaFirma.Minor & "." & MojaFirma.Build
    End Sub

    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        If MyReadOnly Then Exit Sub
        ShowYesNo(LoadRes(20, -1), "Update " & txtBaza.Text & "?", LoadRes(17, -1))
        If gYesNo = 0 Then Exit Sub

        Cursor.Current = Cursors.WaitCursor
        cmdUpdate.Enabled = False
        cmdExit.Enabled = False
        clsKreiranje = New clsKreiranjeBaze
        ' The version is passed as major and minor concatenated as text, as the start does.
        Dim bOK As Boolean = clsKreiranje.UpdateDatabases(gSQLServer, gSQLLogIn, gSQLPassword, MojaFirma.Major & MojaFirma.Minor, False, cbSamoSP.Checked)
        clsKreiranje = Nothing
        cmdUpdate.Enabled = True
        cmdExit.Enabled = True
        Cursor.Current = Cursors.Default

        If bOK Then
            Log("Admin Update Database" & If(cbSamoSP.Checked, " (SP)", ""))
            lblProgress.Text = LoadRes(457, -1)
            Sviraj("STAVKA")
        End If
    End Sub

    Private Sub clsKreiranje_ERRORR(ByVal lngError As String, ByVal OpisGreske As String) Handles clsKreiranje.ERRORR
        ErrorMessage(lngError & "   " & OpisGreske)
    End Sub

    Private Sub clsKreiranje_Progress(ByVal Status As String, ByRef bAfterBefore As Boolean, ByVal sAdditionalText As String) Handles clsKreiranje.Progress
        lblProgress.Text = Status & " " & sAdditionalText
        lblProgress.Refresh()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub
End Class
