Public Class rptx_RevolvingWizard

    ''' <summary>
    ''' Overview of the revolving loans in DT, grouped by GRUPA, with contracted and paid-out
    ''' amounts and their totals per group and overall.
    ''' </summary>
    Public Sub New(ByVal DT As DataTable)
        MyBase.New()
        InitializeComponent()

        DS_IZVJESTAJIX1.Tables.Clear()
        ' The copy is named after the report's DataMember; the caller disposes DT itself.
        Dim Tabela As DataTable = DT.Copy
        Tabela.TableName = "DTX_RevolvingWizard"
        DS_IZVJESTAJIX1.Tables.Add(Tabela)

        Footer()
    End Sub

    Private Sub Footer()
        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = ShowUser(False, False)
    End Sub
End Class
