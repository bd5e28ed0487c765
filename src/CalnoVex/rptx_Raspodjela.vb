' Fills a print report with a copy of a caller's data table and sets its title, section captions
' and signature footer from date ranges and the company record. The constructor copies the data
' into the report's dataset and builds captions for two periods: a previous period (PreOd–Predo)
' and the current one (OdDat–DoDat). It then calls Footer and uses MjesecGod to add a month/year
' tag to the subtitle.
Imports System.Data
Partial Public Class rptx_Raspodjela
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents txtCopyRight As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUser As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Report dataset whose tables the constructor replaces with the single table passed in.
    ''' </summary>
    Friend WithEvents DS_IZVJESTAJIX3 As CalnoVex.DS_IZVJESTAJIX
    Friend WithEvents lblSubTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFirma As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lbl35 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lbl68 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lbl911 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel40 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel42 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel44 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel31 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel32 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel33 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lbl1517 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel45 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel49 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel51 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel52 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel53 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel54 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel46 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel47 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel48 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lbl1820 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel58 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel59 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel60 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel55 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSubTitle2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUser2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDirektor As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblKontrola As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel65 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel62 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel61 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel64 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel67 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel68 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel69 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel70 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel71 As DevExpress.XtraReports.UI.XRLabel

    ''' <summary>
    ''' Vrsta picks the subtitle: 0 or 1 set it, and any other value leaves lblSubTitle with its
    ''' designer text.
    ''' </summary>
    Sub New(ByVal DT As DataTable, ByVal OdDat As Date, ByVal DoDat As Date, ByVal PreOd As Date, ByVal Predo As Date, ByVal Vrsta As Integer)

        ' This call is required by the Designer.
        InitializeComponent()

        ' The dataset's tables are cleared so that the passed table is the only one.
        DS_IZVJESTAJIX3.Tables.Clear()
        ' A copy is added because the original DT is disposed on the next line, so callers must
        ' not use DT after constructing the report.
        DS_IZVJESTAJIX3.Tables.Add(DT.Copy)
        DT.Dispose()

        ' Dates are formatted with the short date pattern of the current culture, so the caption
        ' text changes with regional settings.
        Dim dokOd As String = FormatDateTime(OdDat, DateFormat.ShortDate)
        Dim dokDo As String = FormatDateTime(DoDat, DateFormat.ShortDate)
        Dim preodT As String = FormatDateTime(PreOd, DateFormat.ShortDate)
        Dim predoT As String = FormatDateTime(Predo, DateFormat.ShortDate)

        Select Case Vrsta
            Case 0
                ' The month/year tag always comes from DoDat, even if OdDat falls in another
                ' month.
                lblSubTitle.Text = "ZAGAĐIVAČA ZRAKA PRAVNIH I FIZIČKIH LICA ZA PERIOD od " & FormatDateTime(OdDat, DateFormat.ShortDate) & " do " & FormatDateTime(DoDat, DateFormat.ShortDate) & MjesecGod(DoDat)
            Case 1
                lblSubTitle.Text = "ZA PLASTIČNE KESE TREGERICE PRAVNIH I FIZIČKIH LICA ZA PERIOD od " & FormatDateTime(OdDat, DateFormat.ShortDate) & " do " & FormatDateTime(DoDat, DateFormat.ShortDate) & MjesecGod(DoDat)

        End Select
        lblSubTitle2.Text = "SA OBRAČUNOM  RASPODJELE PO KANTONIMA I PRIJENOSOM NA GLAVNI TRANSAKCIJSKI RAČUN"

        lblFirma.Text = SinglesStuff.MojaFirma.Name
        ' The total-collected caption runs from the previous period's start (PreOd) to the current
        ' period's end (DoDat), covering both periods.
        lbl35.Text = "Ukupno naplaćeno naknada u periodu od " & preodT & " do " & dokDo
        ' Previous-period captions use PreOd–Predo and split the fees 70% to cantons and 30% to
        ' the Fund.
        lbl68.Text = "70% naknada koje su distribuirane kantonima za period od " & preodT & " do " & predoT
        lbl911.Text = "30% naknada Fonda za period od " & preodT & " do " & predoT

        ' Current-period captions use the same 70/30 split for OdDat–DoDat.
        lbl1517.Text = "70% naknada koje su distribuiraju kantonima za period od " & dokOd & " do " & dokDo
        lbl1820.Text = "30% naknada Fonda za period od " & dokOd & " do " & dokDo

        Footer()

    End Sub

    Private Sub Footer()

        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = ShowUser(False, True)
        lblDirektor.Text = SinglesStuff.MojaFirma.Director
        ' This copies the text set two lines above, so it must stay after the txtUser assignment.
        txtUser2.Text = txtUser.Text
        ' The control signature line is fixed text and is not read from the company record as the
        ' director's name is.
        lblKontrola.Text = "Rukovodilac sektora za finansije, Marta Novak"

    End Sub

    ''' <summary>
    ''' Builds a " (Month/Year) " suffix with the month name in the local language. For example, a
    ''' date in month 3 gives " (Mart/" plus the year plus ") ".
    ''' </summary>
    Private Function MjesecGod(Ulaz As Date) As String

        ' Month returns an integer that is stored as a String, and Select Case converts it back
        ' when comparing it with the numeric cases.
        Dim mj As String = Month(Ulaz)
        Dim god As String = Year(Ulaz)
        Dim Mjesec As String = ""

        Select Case mj
            Case 1
                Mjesec = "Januar"
            Case 2
                Mjesec = "Februar"
            Case 3
                Mjesec = "Mart"
            Case 4
                Mjesec = "April"
            Case 5
                Mjesec = "Maj"
            Case 6
                Mjesec = "Juni"
            Case 7
                Mjesec = "Juli"
            Case 8
                Mjesec = "August"
            Case 9
                Mjesec = "Septembar"
            Case 10
                Mjesec = "Oktobar"
            Case 11
                Mjesec = "Novembar"
            Case 12
                Mjesec = "Decembar"
            Case Else
                Mjesec = ""
        End Select

        ' The spaces around the parentheses separate the tag from the DoDat text before it when it
        ' is joined into the subtitle.
        Mjesec = " (" & Mjesec & "/" & god & ") "

        Return Mjesec
    End Function

End Class
