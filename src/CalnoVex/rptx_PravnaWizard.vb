Public Class rptx_PravnaWizard

    ''' <summary>
    ''' The legal department's overview of the cases in DT, as of StanjeNaDan: decision, claim,
    ''' payments, appeal, reminders and enforcement of each case, with totals of the amounts.
    ''' </summary>
    Public Sub New(ByVal DT As DataTable, ByVal Naslov As String, ByVal StanjeNaDan As Date)
        MyBase.New()
        InitializeComponent()

        lblSubTitle.Text = Naslov
        lblSubTitle2.Text = "Stanje na dan " & FormatDateTime(StanjeNaDan, DateFormat.ShortDate)

        DS_IZVJESTAJIX1.Tables.Clear()
        ' The copy takes the report's DataMember as its name; the caller disposes DT itself.
        Dim Tabela As DataTable = DT.Copy
        Tabela.TableName = "PravnaWizardDT"
        DS_IZVJESTAJIX1.Tables.Add(Tabela)

        Footer()
    End Sub

    Private Sub Footer()
        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = ShowUser(False, False)
    End Sub
End Class
