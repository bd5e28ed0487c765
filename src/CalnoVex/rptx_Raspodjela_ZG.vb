' Builds the air-polluter fee report with its split between cantons and the fund, filling the
' report's dataset from a caller-supplied table and its labels from the constructor's dates. The
' constructor loads the data, sets the titles using MjesecGod, then calls Footer to fill the user
' and signature fields.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Public Class rptx_Raspodjela_ZG

    Public Sub New(ByVal DT As DataTable, ByVal OdDat As DateTime, ByVal DoDat As DateTime, ByVal PreOd As DateTime, ByVal Predo As DateTime, ByVal Vrsta As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Clearing first leaves the dataset with only the one table added next, so the report
        ' binds to this data alone.
        DS_IZVJESTAJIX3.Tables.Clear()
        DS_IZVJESTAJIX3.Tables.Add(DT.Copy)
        ' The dataset holds a copy, so disposing the caller's table does not affect the report,
        ' but the caller must not reuse DT afterwards.
        DT.Dispose()

        lblSubTitle.Text = "ZAGAĐIVAČA ZRAKA PRAVNIH I FIZIČKIH LICA ZA PERIOD od " & FormatDateTime(OdDat, DateFormat.ShortDate) & " do " & FormatDateTime(DoDat, DateFormat.ShortDate) & MjesecGod(DoDat)
        lblSubTitle2.Text = "SA OBRAČUNOM  RASPODJELE PO KANTONIMA I PRIJENOSOM NA GLAVNI TRANSAKCIJSKI RAČUN"

        lblFirma.Text = SinglesStuff.MojaFirma.Name

        Dim sOd As String = FormatDateTime(OdDat, DateFormat.ShortDate)
        Dim sDo As String = FormatDateTime(DoDat, DateFormat.ShortDate)

        Dim sPreOd As String = FormatDateTime(PreOd, DateFormat.ShortDate)
        Dim sPreDo As String = FormatDateTime(Predo, DateFormat.ShortDate)

        ' The total runs from the previous period's start to the current end, covering both the
        ' earlier split in lbl4 and lbl5 and the current split in lbl7 and lbl8.
        lbl3.Text = "Ukupno naplaćeno naknada u periodu od " & sPreOd & " do " & sDo
        lbl4.Text = "70% naknada koje su distribuirane kantonima za period od " & sPreOd & " do " & sPreDo
        lbl5.Text = "30% naknada Fonda za period od " & sPreOd & " do " & sPreDo
        lbl7.Text = "70% naknada koje su distribuiraju kantonima za period od " & sOd & " do " & sDo
        lbl8.Text = "30% naknada Fonda za period od " & sOd & " do " & sDo
        Footer()
    End Sub

    Private Sub Footer()

        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = ShowUser(False, True)

        lblDirektor.Text = SinglesStuff.MojaFirma.Director
        ' This copies txtUser, so txtUser must be set before this line.
        txtUser2.Text = txtUser.Text
        lblKontrola.Text = "Rukovodilac sektora za finansije, Ana Marković"
    End Sub

    ''' <summary>
    ''' Returns the month name and year of the date as " (Name/Year) " for the subtitle. For month 3
    ''' it gives " (Mart/", then the year, then ") ".
    ''' </summary>
    Private Function MjesecGod(Ulaz As DateTime) As String
        Dim Mj As String = Month(Ulaz)
        Dim Gd As String = Year(Ulaz)
        Dim Str As String = ""

        Select Case Mj
            Case 1
                Str = "Januar"
            Case 2
                Str = "Februar"
            Case 3
                Str = "Mart"
            Case 4
                Str = "April"
            Case 5
                Str = "Maj"
            Case 6
                Str = "Juni"
            Case 7
                Str = "Juli"
            Case 8
                Str = "August"
            Case 9
                Str = "Septembar"
            Case 10
                Str = "Oktobar"
            Case 11
                Str = "Novembar"
            Case 12
                Str = "Decembar"
            Case Else
                Str = ""
        End Select

        Str = " (" & Str & "/" & Gd & ") "

        Return Str
    End Function

End Class
