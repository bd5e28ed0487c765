Imports System.Data.SqlClient

''' <summary>
''' Backup of the program's database through its SQL Server: BACKUP DATABASE to the file the user
''' names. The path is one on the server's machine, since the server writes the file.
''' </summary>
Public Class BackUpForm

    Private MyReadOnly As Boolean = False

    Private Sub BackUpForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        UserRights()
        ' The proposed name carries the database and today's date, e.g. CALNOVEX_20240131.bak.
        txtPutanja.Text = System.IO.Path.Combine(System.IO.Path.GetTempPath(), AppGetDB.Database & "_" & Format(Now, "yyyyMMdd") & ".bak")
    End Sub

    Private Sub Resursi()
        Me.Text = LoadRes(19, -1)
        Me.CancelButton = cmdExit
        lblPutanja.Text = LoadRes(551, -1) & ":"
        cmdBrowse.Text = LoadRes(550, 0)
        cmdBackup.Text = LoadRes(19, 0)
        cmdExit.Text = LoadRes(22, 0)
    End Sub

    Private Sub UserRights()
        ' Only users with full system rights (SY = 2) may take a backup.
        If CurrentUser.SY = 0 Or CurrentUser.SY = 1 Then
            cmdBackup.Visible = False
            MyReadOnly = True
        End If
    End Sub

    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        sfd.Filter = "Backup (*.bak)|*.bak"
        sfd.FileName = txtPutanja.Text
        If sfd.ShowDialog(Me) = DialogResult.OK Then txtPutanja.Text = sfd.FileName
    End Sub

    Private Sub cmdBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackup.Click
        If MyReadOnly Then Exit Sub
        If txtPutanja.Text = "" Then
            MsgBox(MME(MM(lblPutanja.Text)))
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor
        ' Database name and file both go in as parameters, so neither is ever part of the SQL text.
        Dim cmd As New SqlCommand("BACKUP DATABASE @Baza TO DISK = @Putanja WITH INIT", AppGetDB)
        cmd.CommandType = CommandType.Text
        cmd.CommandTimeout = 0
        cmd.Parameters.Add("@Baza", SqlDbType.NVarChar, 128).Value = AppGetDB.Database
        cmd.Parameters.Add("@Putanja", SqlDbType.NVarChar, 260).Value = txtPutanja.Text
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            cmd.Dispose()
            WarningMessage(ex.Message)
            Exit Sub
        End Try
        cmd.Dispose()
        Cursor.Current = Cursors.Default

        Log("Backup:" & txtPutanja.Text)
        Sviraj("STAVKA")
        MsgBox(LoadRes(457, -1) & vbCrLf & txtPutanja.Text, MsgBoxStyle.Information, LoadRes(19, -1))
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub
End Class
