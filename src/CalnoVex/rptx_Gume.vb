Public Class rptx_Gume


    Public Sub New(ByVal DT As DataTable, ByVal Vrsta As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        If (Not DT Is Nothing) AndAlso DT.Rows.Count > 0 Then
            txtTitle.Text = "OBRAČUN NAKNADE ZA OBRAČUNSKU " & DT.Rows(0)("GODINA").ToString & ". GODINU"
            DT.Rows(0)("OBVEZNIK") = DT.Rows(0)("OBVEZNIK") & " " & DT.Rows(0)("GRAD")
            ' Any other Vrsta leaves the subtitle and labels unchanged.
            Select Case Vrsta
                Case "Gume"
                    txtSubTitle.Text = "OBRAZAC O KOLIČINAMA UKUPNO PRIJAVLJENIH PLASIRANIH GUMA"
                Case "Vozila"
                    txtSubTitle.Text = "OBRAZAC O KOLIČINAMA UKUPNO PRIJAVLJENIH PLASIRANIH VOZILA"
                    lblVrsta.Text = "VOZILA"
                Case "Ulja"
                    txtSubTitle.Text = "OBRAZAC O KOLIČINAMA UKUPNO PRIJAVLJENIH PLASIRANIH ULJA I MAZIVA"
                    lblVrsta.Text = "ULJA I MAZIVA"
                    lblJM.Text = "l"
                    lblKMJM.Text = "KM/l"
            End Select
        End If

        ' The caller's DT is disposed after copying, so it should not be reused.
        DS_IZVJESTAJIX1.Tables.Clear()
        If Not DT Is Nothing Then
            DS_IZVJESTAJIX1.Tables.Add(DT.Copy)
            DT.Dispose()
        End If
        Call Footer()
    End Sub

    Private Sub Footer()
        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = "Sarajevo, " & FormatDateTime(Now, DateFormat.ShortDate)
    End Sub
End Class
