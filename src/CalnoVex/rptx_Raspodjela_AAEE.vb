Public Class rptx_Raspodjela_AAEE

    ''' <summary>
    ''' Split per canton of the packaging (Vrsta 5) or electrical and electronic waste (Vrsta 6)
    ''' fees: special fees collected from PreOd, general fees of the period, the refunds of the
    ''' earlier period, the 70/30 split of the rest and the amount to transfer to each canton. DT
    ''' holds F01 to F11 per canton.
    ''' </summary>
    Public Sub New(ByVal DT As DataTable, ByVal OdDat As Date, ByVal DoDat As Date, ByVal PreOd As Date, ByVal PreDo As Date, ByVal Vrsta As Integer)
        MyBase.New()
        InitializeComponent()

        DS_IZVJESTAJIX3.Tables.Clear()
        ' The copy is named after the report's DataMember; DT is disposed here, so callers must not
        ' reuse it.
        Dim Tabela As DataTable = DT.Copy
        Tabela.TableName = "DTX_RASPODJELA"
        DS_IZVJESTAJIX3.Tables.Add(Tabela)
        DT.Dispose()

        Dim Od1 As String = FormatDateTime(OdDat, DateFormat.ShortDate)
        Dim Do1 As String = FormatDateTime(DoDat, DateFormat.ShortDate)
        Dim PreOd1 As String = FormatDateTime(PreOd, DateFormat.ShortDate)
        Dim PreDo1 As String = FormatDateTime(PreDo, DateFormat.ShortDate)

        Select Case Vrsta
            Case 5
                lblSubTitle.Text = "ZA AMBALAŽU I AMBALAŽNI OTPAD ZA PERIOD od " & Od1 & " do " & Do1
            Case 6
                lblSubTitle.Text = "ZA ELEKTRIČNI I ELEKTRONSKI OTPAD ZA PERIOD od " & Od1 & " do " & Do1
        End Select
        lblSubTitle2.Text = "SA OBRAČUNOM RASPODJELE PO KANTONIMA I PRIJENOSOM NA GLAVNI TRANSAKCIJSKI RAČUN"

        lbl3.Text = "Posebne naknade naplaćene u periodu od " & PreOd1 & " do " & Do1
        lbl4.Text = "Opće naknade naplaćene u periodu od " & Od1 & " do " & Do1
        lbl6.Text = "70% naknada koje su distribuirane kantonima za period od " & PreOd1 & " do " & PreDo1
        lbl7.Text = "30% naknada Fonda za period od " & PreOd1 & " do " & PreDo1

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
