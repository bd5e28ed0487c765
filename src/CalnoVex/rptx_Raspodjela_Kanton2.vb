Public Class rptx_Raspodjela_Kanton2

    ''' <summary>
    ''' Fees collected per municipality of the canton Regija in the period, by fee type (F03 to
    ''' F08), their total (F09), the 70% shares (F10 to F15) and the total of the shares (F16).
    ''' </summary>
    Public Sub New(ByVal DT As DataTable, ByVal OdDat As Date, ByVal DoDat As Date, ByVal PreOd As Date, ByVal PreDo As Date, ByVal Vrsta As Integer, ByVal Regija As String)
        MyBase.New()
        InitializeComponent()

        DS_IZVJESTAJIX3.Tables.Clear()
        ' The copy is named after the report's DataMember; DT is disposed here, so callers must not
        ' reuse it.
        Dim Tabela As DataTable = DT.Copy
        Tabela.TableName = "DTX_RASPODJELA"
        DS_IZVJESTAJIX3.Tables.Add(Tabela)
        DT.Dispose()

        lblSubTitle2.Text = " za Kanton " & Regija & " za period od " & FormatDateTime(OdDat, DateFormat.ShortDate) & " do " & FormatDateTime(DoDat, DateFormat.ShortDate) & " godine"
        lblFirma.Text = MojaFirma.Name
        Footer()
    End Sub

    Private Sub Footer()
        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = ShowUser(False, True)
        lblDirektor.Text = MojaFirma.Director
        ' Needs txtUser set first.
        txtUser2.Text = txtUser.Text
    End Sub
End Class
