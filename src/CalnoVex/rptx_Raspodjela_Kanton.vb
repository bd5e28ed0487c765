' Builds a DevExpress canton report: the constructor loads a copy of the given table into the
' report dataset and fills the subtitle and company labels, then Footer fills the signature and
' user fields.
Imports DevExpress.XtraReports.UI
Imports System.Data.SqlClient
Public Class rptx_Raspodjela_Kanton

    Public Sub New(ByVal DT As DataTable, ByVal OdDat As Date, ByVal DoDat As Date, ByVal PreOd As Date, ByVal Predo As Date, ByVal Vrsta As Integer, ByVal Regija As String)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
        DS_IZVJESTAJIX3.Tables.Clear()
        ' The copy keeps the report's rows after the caller's table is disposed on the next line.
        DS_IZVJESTAJIX3.Tables.Add(DT.Copy)
        DT.Dispose()
        Dim PeriodOd As String
        ' ShortDate follows the computer's regional date settings.
        PeriodOd = FormatDateTime(OdDat, DateFormat.ShortDate)
        Dim PeriodDo As String
        PeriodDo = FormatDateTime(DoDat, DateFormat.ShortDate)
        lblSubTitle2.Text = " za Kanton " & Regija & " za period od " & PeriodOd & " do " & PeriodDo & " godine"
        lblFirma.Text = SinglesStuff.MojaFirma.Name
        Call Footer()


    End Sub


    Private Sub Footer()
        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = ShowUser(False, True)
        lblDirektor.Text = SinglesStuff.MojaFirma.Director
        ' This mirrors txtUser, so it must follow the line that sets it.
        txtUser2.Text = txtUser.Text
        lblKontrola.Text = "Rukovodilac sektora za finansije, Amra Kovač"
    End Sub

End Class
