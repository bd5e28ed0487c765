Public Class rptx_Struktura2

    ''' <summary>
    ''' Receivables of each project as of StanjeNaDan by partner (its top partners and the rest),
    ''' with each partner's share of the project's total in POSTO.
    ''' </summary>
    Public Sub New(ByVal StanjeNaDan As Date, ByVal DT As DataTable)
        MyBase.New()
        InitializeComponent()

        lblSubTitle.Text = "Stanje na dan " & FormatDateTime(StanjeNaDan, DateFormat.ShortDate)

        Dim Tabela As DataTable = DT.Copy
        Tabela.TableName = "DTX_Struktura2"
        Dim Ukupno As New Dictionary(Of String, Decimal)
        Dim Projekat As String

        For Each Red As DataRow In Tabela.Rows
            Projekat = NullToPrazno(Red("PROJEKAT"))
            If Not Ukupno.ContainsKey(Projekat) Then Ukupno(Projekat) = 0
            Ukupno(Projekat) += CDec(NullToNula(Red("IZNOS")))
        Next
        ' A partner with 250 of a project's 1000 gets 25.00.
        For Each Red As DataRow In Tabela.Rows
            Projekat = NullToPrazno(Red("PROJEKAT"))
            If Ukupno(Projekat) <> 0 Then
                Red("POSTO") = CDec(NullToNula(Red("IZNOS"))) / Ukupno(Projekat) * 100D
            End If
        Next
        Tabela.AcceptChanges()

        DS_IZVJESTAJIX1.Tables.Clear()
        DS_IZVJESTAJIX1.Tables.Add(Tabela)

        Footer()
    End Sub

    Private Sub Footer()
        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = ShowUser(False, False)
    End Sub
End Class
