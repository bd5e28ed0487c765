Public Class rptx_Baterije

    ''' <summary>
    ''' Builds the fee sheet for batteries and accumulators from the single row of DT: the portable
    ''' (P1), industrial (I1) and starter (S1) quantities, their rates and amounts, and the total KM.
    ''' </summary>
    Public Sub New(ByVal DT As DataTable)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        txtSubTitle.Text = "OBRAZAC O KOLIČINAMA UKUPNO PRIJAVLJENIH PLASIRANIH BATERIJA I AKUMULATORA"
        If (Not DT Is Nothing) AndAlso DT.Rows.Count > 0 Then
            lblTitle.Text = "OBRAČUN NAKNADE ZA OBRAČUNSKU " & DT.Rows(0)("GODINA").ToString & ". GODINU"
            ' The label bound to OBVEZNIK prints name and city together.
            DT.Rows(0)("OBVEZNIK") = DT.Rows(0)("OBVEZNIK") & " " & DT.Rows(0)("GRAD")
        End If

        DS_IZVJESTAJIX1.Tables.Clear()
        ' The copy takes the report's DataMember as its name, so the bindings find it.
        Dim Tabela As DataTable = DT.Copy
        Tabela.TableName = "DTBaterije"
        DS_IZVJESTAJIX1.Tables.Add(Tabela)
        DT.Dispose()
        Call Footer()
    End Sub

    Private Sub Footer()
        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = "Sarajevo, " & FormatDateTime(Now, DateFormat.ShortDate)
    End Sub
End Class
