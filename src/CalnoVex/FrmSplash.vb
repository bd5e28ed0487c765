' Fills the splash screen's labels from assembly info and the current user's registry, then holds
' the UI thread for about one second while repainting.
Imports Microsoft.Win32

Public Class frmSplash

    Private Sub frmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim key As RegistryKey = Nothing
        Dim time As Date

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Me.Show()

        lblCopyright.Text = My.Application.Info.Copyright
        lblLicense.Text = "System solutions for your business"
        lblMember.Text = "FMS.Sys is member of Office.Sys"
        lblVersion.Text = "Version " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor

        lblUpozorenje.Text = "FMS.Sys is trademark of Example Systems Ltd. " & My.Application.Info.CompanyName

        Try
            key = Registry.CurrentUser.OpenSubKey(gRegistryName)
            ' A missing key or value leaves Nothing here, so the call throws and the catch blanks
            ' the label.
            lblSqlServer.Text = "SQL Server: " & key.GetValue("SQLServer").ToString()


        Catch ex As Exception
            lblSqlServer.Text = ""

        Finally
            If Not key Is Nothing Then
                key.Close()
            End If

        End Try

        time = DateAdd("s", 1, Now())

        ' Busy-waits about one second, repainting each pass because the blocked UI thread
        ' processes no paint messages.
        Do While Now() <= time
            Me.Refresh()

        Loop
        System.Windows.Forms.Cursor.Current = Cursors.Default

    End Sub

End Class
