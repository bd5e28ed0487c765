Public Class rptx_Interem_Cash

    ''' <summary>
    ''' Cash forecast of a project up to DoDat, by section (GRUPA): budget (A), cash available (B),
    ''' actual (C), remaining budget (D) and forecast (E).
    ''' </summary>
    Public Sub New(ByVal DT As DataTable, ByVal Projekat As String, ByVal DoDat As String, ByVal Valuta As String)
        MyBase.New()
        InitializeComponent()

        lblSubTitle.Text = Projekat
        lblSubTitle2.Text = "to date: " & DoDat & "   Currency: " & Valuta

        DS_IZVJESTAJIX1.Tables.Clear()
        Dim Tabela As DataTable = DT.Copy
        Tabela.TableName = "DTCashFlow"
        DS_IZVJESTAJIX1.Tables.Add(Tabela)

        Footer()
    End Sub

    Private Sub Footer()
        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = ShowUser(False, False)
    End Sub
End Class
