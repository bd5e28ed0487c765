Public Class AboutForm

    Private Sub AboutForma_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sVerzija As String
        sVerzija = ""
        sVerzija = sVerzija & My.Application.Info.Version.Major & "."
        sVerzija = sVerzija & My.Application.Info.Version.Minor

        Me.Text = JeziciStuff.LoadRes(80, -1)
        ' Esc now raises cmdExit.Click, which runs the same Sviraj call before closing.
        Me.CancelButton = cmdExit
        cmdExit.Text = JeziciStuff.LoadRes(22, -1)

        lblVerzija.Text = JeziciStuff.LoadRes(81, -1) & ": " & sVerzija
        If Not gRegistrovanaApp Then
            lblLicenca.Text = JeziciStuff.LoadRes(186, -1)
        Else

            lblLicenca.Text = JeziciStuff.LoadRes(191, -1)

        End If

        lblLicenseTo.Text = "Short Name: " & SinglesStuff.MojaFirma.ShortName

        lblCopyRight.Text = My.Application.Info.Copyright
        lblSQLServer.Text = "SQL Server: " & gSQLServer
        lblOnLineFirma.Text = "Registered User: " & SinglesStuff.MojaFirma.ShortName
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

End Class
