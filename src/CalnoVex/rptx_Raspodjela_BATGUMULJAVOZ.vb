' Builds a fee-distribution report, and the constructor does all the setup. It replaces the
' report's dataset table with a copy of the given table and formats the four dates into label
' text. A numeric kind code (7 to 10) then chooses the subtitle and the account labels. Last, it
' fills in the company name and, through Footer, the footer fields. MjesecGod adds the month and
' year to the subtitle. Any other kind code matches no case, so those labels keep their designer
' text.
Imports DevExpress.XtraReports

Partial Public Class rptx_Raspodjela_BATGUMULJAVOZ
  Public Sub New(ByVal DT As DataTable,
                 ByVal OdDat As Date,      ByVal DoDat As Date,
                 ByVal PreOd As Date,      ByVal Predo As Date,
                 ByVal Vrsta As Integer)

    InitializeComponent()
    ' Clearing first leaves the caller's table as the only table in the dataset. The report stores
    ' a copy because the caller's table is disposed on the next line.
    DS_IZVJESTAJIX3.Tables.Clear()
    DS_IZVJESTAJIX3.Tables.Add(DT.Copy)
    DT.Dispose()

    'DATUMI
    Dim Od1 As String = "" & FormatDateTime(OdDat, DateFormat.ShortDate)
    ' OdDat to DoDat is the current period and PreOd to Predo is the previous one. FormatDateTime
    ' with ShortDate follows the current culture, so the date text depends on machine settings.
    Dim Do1 As String = "" & FormatDateTime(DoDat, DateFormat.ShortDate)
    Dim PreOd1 As String = "" & FormatDateTime(PreOd, DateFormat.ShortDate)
    Dim Preo1 As String = "" & FormatDateTime(Predo, DateFormat.ShortDate)

    'Tip raspodjele
    Dim Netip As Integer = Vrsta
    ' The subtitle names the fee kind, the current period and the month and year of DoDat.
    Select Case Netip
      Case 7
        'Vrsta naknade 7 - ZA BATERIJE I AKUMULATORE ZA PERIOD od 01.01.2022. do 31.01.2022.
        lblSubTitle.Text = "ZA BATERIJE I AKUMULATORE ZA PERIOD od " & FormatDateTime(OdDat, DateFormat.ShortDate) & " do " & FormatDateTime(DoDat, DateFormat.ShortDate) & MjesecGod(DoDat)
      Case 8
        'Vrsta naknade 8 - ZA GUME ZA PERIOD od 01.01.2022. do 31.01.2022.
        lblSubTitle.Text = "ZA GUME ZA PERIOD od " & FormatDateTime(OdDat, DateFormat.ShortDate) & " do " & FormatDateTime(DoDat, DateFormat.ShortDate) & MjesecGod(DoDat)
      Case 9
        'Vrsta naknade 9, - ZA ULJA I MAZIVA ZA PERIOD od 01.01.2022. do 31.01.2022.
        lblSubTitle.Text = "ZA ULJA I MAZIVA ZA PERIOD od " & FormatDateTime(OdDat, DateFormat.ShortDate) & " do " & FormatDateTime(DoDat, DateFormat.ShortDate) & MjesecGod(DoDat)
      Case 10
        'Vrsta naknade 10, - ZA VOZILA ZA PERIOD od 01.01.2022. do 31.01.2022.
        lblSubTitle.Text = "ZA VOZILA ZA PERIOD od " & FormatDateTime(OdDat, DateFormat.ShortDate) & " do " & FormatDateTime(DoDat, DateFormat.ShortDate) & MjesecGod(DoDat)
    End Select
    lblSubTitle2.Text = "SA OBRAČUNOM  RASPODJELE PO KANTONIMA I PRIJENOSOM NA GLAVNI TRANSAKCIJSKI RAČUN"

    ' The collected total runs from the start of the previous period to the end of the current
    ' one. For example, a previous period of 01.12 to 31.12 and a current period of 01.01 to 31.01
    ' give 01.12 to 31.01.
    lbl3.Text = "Ukupno naplaćeno naknada u periodu od " & PreOd1 & " do " & Do1

    lbl4.Text = "70% naknada koje su distribuirane kantonima za period od " & PreOd1 & " do " & Preo1

    lbl5.Text = "30% naknada Fonda za period od " & PreOd1 & " do " & Preo1

    lbl7.Text = "70% naknada koje su distribuiraju kantonima za period od " & Od1 & " do " & Do1

    lbl8.Text = "30% naknada Fonda za period od " & Od1 & " do " & Do1

    ' The kind code is checked again, this time to choose account labels. vp3 to vp8 share one
    ' account string, and vp9 to vp12 hold the related account numbers.
    Select Case Netip
      Case 7

        vp3.Text = "VP-722553-06"
        vp4.Text = "VP-722553-06"
        vp5.Text = "VP-722553-06"
        vp6.Text = "VP-722553-06"
        vp7.Text = "VP-722553-06"
        vp8.Text = "VP-722553-06"
        vp9.Text = "Kto 722553-06-66"
        vp10.Text = "Kto 722553-06-1"
        vp11.Text = "Kto 722553-06-2"
        vp12.Text = "Kto 722553-06-3"
      Case 8

        vp3.Text = "VP-722553-05"
        vp4.Text = "VP-722553-05"
        vp5.Text = "VP-722553-05"
        vp6.Text = "VP-722553-05"
        vp7.Text = "VP-722553-05"
        vp8.Text = "VP-722553-05"
        vp9.Text = "Kto 722553-05-55"
        vp10.Text = "Kto 722553-05-1"
        vp11.Text = "Kto 722553-05-2"
        vp12.Text = "Kto 722553-05-3"
      Case 9

        vp3.Text = "VP-722554-07"
        vp4.Text = "VP-722554-07"
        vp5.Text = "VP-722554-07"
        vp6.Text = "VP-722554-07"
        vp7.Text = "VP-722554-07"
        vp8.Text = "VP-722554-07"
        vp9.Text = "Kto 722554-07-77"
        vp10.Text = "Kto 722554-07-1"
        vp11.Text = "Kto 722554-07-2"
        vp12.Text = "Kto 722554-07-3"
      Case 10

        vp3.Text = "VP-722554-08"
        vp4.Text = "VP-722554-08"
        vp5.Text = "VP-722554-08"
        vp6.Text = "VP-722554-08"
        vp7.Text = "VP-722554-08"
        vp8.Text = "VP-722554-08"
        vp9.Text = "Kto 722554-08-88"
        vp10.Text = "Kto 722554-08-1"
        vp11.Text = "Kto 722554-08-2"
        vp12.Text = "Kto 722554-08-3"
    End Select

    lblFirma.Text = MojaFirma.Name
    ' Footer writes to designer controls, so it has to run after InitializeComponent.
    Footer()
  End Sub
  Private Sub Footer()
    txtCopyRight.Text = My.Application.Info.Copyright
    txtUser.Text = ShowUser(False, True)

    lblDirektor.Text = MojaFirma.Director
    ' The second user field copies the first, so both show the same text and ShowUser runs only
    ' once.
    txtUser2.Text = txtUser.Text
    lblKontrola.Text = "Rukovodilac sektora za finansije, Amra Begović"

  End Sub
  'MJESEc i godina iz DATUMA

  Private Function MjesecGod(ByVal Ulaz As Date) As String
    ' Month gives 1 to 12, which the Select matches to a month name. For example, DoDat 31.01.2022
    ' gives Mjesec1 "1" and Year1 "2022".
    Dim Mjesec1 As String = Month(Ulaz)
    Dim Year1 As String = Year(Ulaz)
    Dim Mjesec2 As String = ""
    Select Case Mjesec1
      Case 1
        Mjesec2 = "Januar"
      Case 2
        Mjesec2 = "Februar"
      Case 3
        Mjesec2 = "Mart"
      Case 4
        Mjesec2 = "April"
      Case 5
        Mjesec2 = "Maj"
      Case 6
        Mjesec2 = "Juni"
      Case 7
        Mjesec2 = "Juli"
      Case 8
        Mjesec2 = "August"
      Case 9
        Mjesec2 = "Septembar"
      Case 10
        Mjesec2 = "Oktobar"
      Case 11
        Mjesec2 = "Novembar"
      Case 12
        Mjesec2 = "Decembar"
      Case Else
        Mjesec2 = ""
    End Select

    ' Wraps the result as " (Januar/2022) ". The leading and trailing spaces keep it apart from
    ' the date before it.
    Mjesec2 = " (" & Mjesec2 & "/" & Year1 & ") "

    Return Mjesec2

  End Function
End Class
