Public Class rptx_SaldoKontiPredmet

    ''' <summary>
    ''' Postings of the chosen partners from OdDat to DoDat, by partner and case (UGOVOR), with
    ''' debit, credit and balance totals per case, per partner and overall.
    ''' </summary>
    Public Sub New(ByVal OdDat As Date, ByVal DoDat As Date, ByVal DT As DataTable)
        MyBase.New()
        InitializeComponent()

        lblSubTitle.Text = "za period od " & FormatDateTime(OdDat, DateFormat.ShortDate) & " do " & FormatDateTime(DoDat, DateFormat.ShortDate)

        DS_IZVJESTAJIX1.Tables.Clear()
        ' The copy is named after the report's DataMember; the caller disposes DT itself.
        Dim Tabela As DataTable = DT.Copy
        Tabela.TableName = "DTX_SaldoKonti"
        DS_IZVJESTAJIX1.Tables.Add(Tabela)

        Footer()
    End Sub

    Private Sub Footer()
        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = ShowUser(False, False)
    End Sub
End Class
