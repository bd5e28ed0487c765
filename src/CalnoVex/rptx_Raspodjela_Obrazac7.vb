Public Class rptx_Raspodjela_Obrazac7

    ''' <summary>
    ''' Form 7: the fees collected from OdDat to DoDat by group and fee, with the cantons' and the
    ''' fund's shares.
    ''' </summary>
    Public Sub New(ByVal DT As DataTable, ByVal OdDat As Date, ByVal DoDat As Date, ByVal PreOd As Date, ByVal PreDo As Date)
        MyBase.New()
        InitializeComponent()

        DS_IZVJESTAJIX3.Tables.Clear()
        ' The copy is named after the report's DataMember; DT is disposed here, so callers must not
        ' reuse it.
        Dim Tabela As DataTable = DT.Copy
        Tabela.TableName = "DTX_Obrazac7"
        DS_IZVJESTAJIX3.Tables.Add(Tabela)
        DT.Dispose()

        lblSubTitle.Text = "za period od " & FormatDateTime(OdDat, DateFormat.ShortDate) & " do " & FormatDateTime(DoDat, DateFormat.ShortDate) & " godine"
        lblFirma.Text = MojaFirma.Name
        Footer()
    End Sub

    Private Sub Footer()
        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = ShowUser(False, True)
    End Sub
End Class
