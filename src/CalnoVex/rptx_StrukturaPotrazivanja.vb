Public Class rptx_StrukturaPotrazivanja

    ''' <summary>
    ''' Receivables of each project as of StanjeNaDan by age: not yet due, overdue by period, total
    ''' overdue and total.
    ''' </summary>
    Public Sub New(ByVal StanjeNaDan As Date, ByVal DT As DataTable)
        MyBase.New()
        InitializeComponent()

        lblSubTitle.Text = "Stanje na dan " & FormatDateTime(StanjeNaDan, DateFormat.ShortDate)

        DS_IZVJESTAJIX1.Tables.Clear()
        ' The copy is named after the report's DataMember; the caller disposes DT itself.
        Dim Tabela As DataTable = DT.Copy
        Tabela.TableName = "DTX_StrukturaPotrazivanja"
        DS_IZVJESTAJIX1.Tables.Add(Tabela)

        Footer()
    End Sub

    Private Sub Footer()
        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = ShowUser(False, False)
    End Sub
End Class
