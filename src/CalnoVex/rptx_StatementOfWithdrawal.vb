''' <summary>
''' Builds a withdrawal statement report: the constructor puts the project, funding source and date
''' range into the subtitles, copies the caller's first table into the report's own dataset, then
''' fills the footer.
''' </summary>
Public Class rptx_StatementOfWithdrawal

    Public Sub New(ByVal DS As DataSet, ByVal OdDatuma As String, ByVal DoDatuma As String, ByVal Projekat As String, ByVal Izvor As String)
        MyBase.New()
        InitializeComponent()

        lblSubTitle.Text = "under " & Projekat & " for source of funding " & Izvor
        lblSubTitle2.Text = "for period from " & OdDatuma & " to " & DoDatuma

        DS_IZVJESTAJIX1.Tables.Clear()
        ' A table can belong to only one DataSet, so a copy is added; the copy also stays usable
        ' after DS is disposed.
        DS_IZVJESTAJIX1.Tables.Add(DS.Tables(0).Copy)
        DS.Dispose()

        Footer()
    End Sub

    Private Sub Footer()
        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = ShowUser(False, False)
    End Sub
End Class
