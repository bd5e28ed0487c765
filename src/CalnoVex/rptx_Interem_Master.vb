Public Class rptx_Interem_Master

    ''' <summary>
    ''' Interim financial report: actual (A), planned (P) and variance (V) amounts for the current
    ''' period (1), the year (2) and cumulatively (3), one row per activity or expenditure category
    ''' of DT. Kolona names the first column, Obrazac the form.
    ''' </summary>
    Public Sub New(ByVal DT As DataTable, ByVal Projekat As String, ByVal Naslov As String, ByVal Izvor As String, ByVal DoDat As String, ByVal Valuta As String, ByVal Kolona As String, ByVal Obrazac As String)
        MyBase.New()
        InitializeComponent()

        lblSubTitle.Text = Projekat
        lblSubTitle2.Text = Naslov
        lblSubTitle3.Text = Izvor & " " & DoDat
        lblValuta.Text = "Currency: " & Valuta
        lblObrazac.Text = Obrazac
        lblKolona.Text = Kolona

        DS_IZVJESTAJIX1.Tables.Clear()
        ' The copy takes the report's DataMember as its name, so the bindings find it; the caller
        ' disposes DT itself.
        Dim Tabela As DataTable = DT.Copy
        Tabela.TableName = "InterimDT"
        DS_IZVJESTAJIX1.Tables.Add(Tabela)

        Footer()
    End Sub

    Private Sub Footer()
        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = ShowUser(False, False)
    End Sub
End Class
