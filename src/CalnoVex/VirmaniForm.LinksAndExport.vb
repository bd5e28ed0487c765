Partial Public Class VirmaniForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' F5 opens the order selected on the current tab as a new order with the same contents.
    ''' </summary>
    Private Sub CopyPaste()
        If PN.Visible Then Exit Sub
        Modify()
        If PN.Visible Then lblCode.Text = "-1"
    End Sub

    ''' <summary>
    ''' The picture exports the ticked orders (Ide 1) of the current tab's kind to a CSV file, the
    ''' same rows Print2 prints; a right click exports every order of that kind.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Izvoz("SELECT * FROM dbo.tblVirmani WHERE (Ide = 1) AND (Vrsta = @Vrsta)")
    End Sub

    Private Sub PictureBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseDown
        If e.Button = MouseButtons.Right Then Izvoz("SELECT * FROM dbo.tblVirmani WHERE (Vrsta = @Vrsta)")
    End Sub

    Private Sub Izvoz(ByVal myQuery As String)
        Dim myCommand As New SqlClient.SqlCommand(myQuery, AppGetDB())
        myCommand.CommandType = CommandType.Text
        myCommand.Parameters.Add("@Vrsta", SqlDbType.Int).Value = TabControl1.SelectedIndex
        Dim DT As New DataTable
        Dim da As New SqlClient.SqlDataAdapter(myCommand)
        da.Fill(DT)
        da.Dispose()
        myCommand.Dispose()
        ExportToCSV(DT)
    End Sub

    ''' <summary>
    ''' The payer is this company.
    ''' </summary>
    Private Sub lblUplatio_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblUplatio.LinkClicked
        txtUplatio.Text = SinglesStuff.MojaFirma.PLACE_FIRMA
    End Sub

    ''' <summary>
    ''' The recipient, account, amount and purpose come from an open invoice chosen in BrowseFakture;
    ''' the supplier link takes the recipient and account only.
    ''' </summary>
    Private Sub lblPrimalac_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblPrimalac.LinkClicked
        OtvoriFakture("Virmani")
    End Sub

    Private Sub lblDobavljac_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblDobavljac.LinkClicked
        OtvoriFakture("VirmaniSamoDobavljac")
    End Sub

    Private Sub OtvoriFakture(ByVal Posiljalac As String)
        Try
            BrowseFakture.Close()
        Catch ex As Exception
        End Try
        BrowseFakture.Owner = Me
        BrowseFakture.SetPosiljalac(Posiljalac)
        BrowseFakture.Show()
        BrowseFakture.BringToFront()
    End Sub

End Class
