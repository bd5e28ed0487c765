' Fills a cross-tab report from the caller's data table and sets its headings from the period,
' region and firm. The constructor renames the table, binds the cross tab to a copy of it, fills
' the footer, then hides or shows columns by the two optional flags and then by Vrsta, so the
' Vrsta 15 settings win.
Imports DevExpress.XtraReports.UI

Public Class rptx_Kantoni3

    Sub New(ByVal DT As Data.DataTable, ByVal OdDat As Date, ByVal DoDat As Date, _
            ByVal PreOd As Date, ByVal Predo As Date, ByVal Vrsta As Integer, _
            ByVal Regija As String, _
            Optional ByVal isTotalPoKantonima As Boolean = False, _
            Optional ByVal isSa70PodTotalima As Boolean = False)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        DT.TableName = "DTX_Kantoni3"
        DS_IZVJESTAJIX1.Tables.Clear()
        ' The copy keeps the bound data intact after the caller's table is disposed below.
        DS_IZVJESTAJIX1.Tables.Add(DT.Copy)
        crossTab1.DataSource = DS_IZVJESTAJIX1
        ' Must match the table name set above, or the cross tab finds no rows.
        crossTab1.DataMember = "DTX_Kantoni3"
        DT.Dispose()

        Dim O As String = FormatDateTime(OdDat, DateFormat.ShortDate)
        Dim Do1 As String = FormatDateTime(DoDat, DateFormat.ShortDate)
        lblSubTitle2.Text = " za Kanton: " & Regija & " za period od " & O & " do " & Do1 & " godine"
        lblFirma.Text = SinglesStuff.MojaFirma.Name

        Footer()

        If isSa70PodTotalima = False Then
            CrossTabDataCell1.ColumnVisible = False
        End If
        CrossTabTotalCell6.ColumnVisible = False
        CrossTabTotalCell2.ColumnVisible = False

        If isTotalPoKantonima = True Then
            CrossTabHeaderCell2.ColumnVisible = False
            CrossTabHeaderCell3.RowVisible = False
        End If

        ' Vrsta 15 shows the data column again even when isSa70PodTotalima is False, and relabels
        ' the unit as KM.
        If Vrsta = 15 Then
            CrossTabDataCell1.ColumnVisible = True
            XrCrossTabCell6.ColumnVisible = False
            lblTitle.Text = "PREGLED UKUPNO RASPODJELJENIH PRIHODA OD NAKNADA "
            CrossTabHeaderCell7.Text = "KM"
            CrossTabDataCell1.BackColor = Color.Transparent
            CrossTabHeaderCell7.BackColor = Color.Transparent
            CrossTabTotalCell8.BackColor = Color.Transparent
            CrossTabTotalCell9.BackColor = Color.Transparent
            XrCrossTabCell10.ColumnVisible = False
        End If
    End Sub

    Private Sub Footer()
        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = modReports.ShowUser(False, True)
    End Sub

End Class
