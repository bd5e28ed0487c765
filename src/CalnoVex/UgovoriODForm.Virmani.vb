' Builds a batch of payment orders for the contracts selected in LV and bulk-inserts them into
' tblVirmani, each marked Vrsta 3. Virmani asks the user to confirm and can first delete the
' earlier Vrsta 3 rows. It then reads an empty tblVirmani result to get the column schema and
' loads tblProjects into DTRac1. Three passes over the same selection fill DTVirmani: one net
' payment per contract, income tax and health orders per group from a first aggregate query, and
' PIO plus levy orders per group from a second aggregate query. Localization 3 changes purposes,
' revenue codes, dates and levies throughout, and after SqlBulkCopy writes the rows the user may
' open VirmaniForm on its fourth tab.
Imports System.Data.SqlClient

Partial Public Class UgovoriODForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each selected item's Text is used as a UgovorID and its SubItems(3) as that contract's
    ''' accounting period. Nothing happens unless at least one item is selected, the form is not
    ''' read-only and the user accepts the first prompt.
    ''' </summary>
    Private Sub Virmani()


        Dim DA As SqlDataAdapter
        Dim MyCon As SqlConnection

        Dim DTVirmani As New DataTable
        Dim MySQL As String
        Dim DR As DataRow


        Dim DR1 As SqlDataReader, DR2 As SqlDataReader
        Dim MyCommand As SqlCommand

        Dim bcVirmani As SqlBulkCopy
        Dim _celija As String = ""
        Dim ii As Int32 = 0
        Dim od_mjeseca As Date
        Dim do_mjeseca As Date
        Dim i As Integer
        Dim LocPF As Boolean = False
        If LV.SelectedItems.Count = 0 Then Exit Sub
        ' Only the first selected item's period decides SolLocPF, and that decision then applies
        ' to every selected contract. If this text cannot be converted to a date, the method
        ' throws here, before any prompt is shown.
        Dim ObracPeriod As DateTime = LV.SelectedItems(0).SubItems(3).Text
        Dim ObracPeriodStr As String = ""
        ' GRENZE1 is the cut-off. For localization 3, a period on or after it sets SolLocPF, which
        ' makes every SOL column below a fixed 0.00, so no solidarity amount is withheld or paid.
        ' For other localizations SOL is still computed but only read in localization-3 branches.
        Dim GRENZE1 As DateTime = CDate("2016-12-31")
        Dim SolLocPF As Boolean = False

        ' LocPF marks localization 3. It selects the purpose texts and revenue codes, and decides
        ' whether Datum, OdDat, DoDat and most PNB values are filled or left empty.
        If SinglesStuff.MojaFirma.Lokalizacija = 3 Then
            LocPF = True
            If ObracPeriod >= GRENZE1 Then SolLocPF = True
        End If

        If MyReadonly Then Exit Sub

        ' ShowYesNo reports the answer through the shared gYesNo field, which is read right after
        ' each call. A zero answer to this first prompt leaves the database untouched.
        ShowYesNo(JeziciStuff.LoadRes(919, -1), JeziciStuff.LoadRes(527, -1), JeziciStuff.LoadRes(198, -1))
        If gYesNo = 0 Then Exit Sub


        ' Answering yes removes every row with Vrsta 3, which is the only Vrsta this method
        ' writes, so a re-run replaces the previous batch instead of duplicating it. Answering no
        ' keeps the old rows and appends the new ones. The delete runs at once, before any order
        ' is built, so a later failure leaves the table without the old batch.
        ShowYesNo(JeziciStuff.LoadRes(916, -1), "", JeziciStuff.LoadRes(198, -1))
        If gYesNo <> 0 Then
            MySQL = "DELETE FROM dbo.tblVirmani WHERE Vrsta=3"
            MyCommand = New SqlCommand(MySQL, AppGetDB)
            MyCommand.CommandType = CommandType.Text
            MyCommand.ExecuteNonQuery()
            MyCommand.Dispose()
        End If

        ' 'A'='B' is never true, so Fill returns no rows but still gives DTVirmani the columns and
        ' types of tblVirmani. Every DR(...) assignment below relies on those columns existing.
        MySQL = "SELECT * FROM dbo.tblVirmani WHERE 'A'='B'"

        MyCon = AppGetDB()

        MyCommand = New SqlCommand(MySQL, MyCon)
        MyCommand.CommandType = CommandType.Text
        DA = New SqlDataAdapter(MyCommand)
        DA.Fill(DTVirmani)
        DA.Dispose()
        MyCommand.Dispose()

        ' DTRac1 is a class-level table refilled with all of tblProjects on each run, before the
        ' first GetRac1 call. It is disposed at the end of the method.
        MySQL = "SELECT * FROM dbo.tblProjects"
        MyCommand = New SqlCommand(MySQL, AppGetDB)

        MyCommand.CommandType = CommandType.Text

        DA = New SqlDataAdapter(MyCommand)
        DTRac1 = New DataTable
        DA.Fill(DTRac1)
        DA.Dispose()
        MyCommand.Dispose()

        ' First pass: one payment per selected contract, paying the contract's net amount to the
        ' partner. Each contract is queried separately with its own @UgovorID parameter.
        For i = 0 To LV.SelectedItems.Count - 1

            ' SOL is 0.4% of Neto rounded to two decimals, but only when Neto exceeds 500. For
            ' example, Neto 1000 gives 4.00 and Neto 500 gives 0.00. With SolLocPF it is always
            ' 0.00.
            MySQL = "SELECT dbo.tblUgovoriOD.*, dbo.tblPartners.*, dbo.tblGradovi.PLACE_SIFOPCINE, "
            If Not SolLocPF Then
                MySQL += " CASE WHEN Neto>500 THEN CAST(Neto * 0.004 AS DECIMAL(18,2)) ELSE 0.00 END AS SOL "
            Else
                MySQL += " 0.00 AS SOL "
            End If
            MySQL += " FROM dbo.tblUgovoriOD INNER JOIN "
            ' The LEFT OUTER JOIN keeps a contract whose partner has no matching city;
            ' PLACE_SIFOPCINE is then DBNull for that row.
            MySQL += " dbo.tblPartners ON dbo.tblUgovoriOD.PartnerID = dbo.tblPartners.PartnerID LEFT OUTER JOIN "
            MySQL += " dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID "

            MySQL += " WHERE dbo.tblUgovoriOD.UgovorID=@UgovorID"

            MyCommand = New SqlCommand(MySQL, AppGetDB)

            MyCommand.CommandType = CommandType.Text
            MyCommand.Parameters.AddWithValue("@UgovorID", LV.SelectedItems(i).Text)

            DR1 = MyCommand.ExecuteReader

            While DR1.Read
                ' ObracPeriodStr is month and year joined by a dot, with no zero padding, so a
                ' March period gives "3." followed by the year. It is used only in the
                ' localization-3 purpose text.
                ObracPeriodStr = Month(CDate(LV.SelectedItems(i).SubItems(3).Text)) & "." & Year(CDate(LV.SelectedItems(i).SubItems(3).Text))
                DR = DTVirmani.NewRow
                ' Ide 1 and Vrsta 3 are the same constants on every order built in this method.
                DR("Ide") = 1

                DR("Uplatio") = SinglesStuff.MojaFirma.PLACE_FIRMA

                If Not LocPF Then
                    ' The purpose names the partner and its PartnerBankSWIFT1 value. Localization
                    ' 3 uses the other wording and appends the period.
                    DR("Svrha") = "Uplata za " & DR1.Item("PartnerName") & " " & NullToPrazno(DR1.Item("PartnerBankSWIFT1"))
                Else
                    DR("Svrha") = "Naknada za " & DR1.Item("PartnerName") & " " & NullToPrazno(DR1.Item("PartnerBankSWIFT1")) & " " & ObracPeriodStr
                End If
                DR("Primalac") = DR1.Item("PartnerName")
                DR("Mjesto") = SinglesStuff.MojaFirma.City

                If Not LocPF Then
                    ' Datum is today's date as a short-date string outside localization 3 and
                    ' DBNull inside it. The same rule is repeated on every order.
                    DR("Datum") = FormatDateTime(Now(), DateFormat.ShortDate)
                Else
                    DR("Datum") = DBNull.Value
                End If

                ' The payer account Rac1 is resolved per order from the contract's or group's
                ' ProjectID through GetRac1.
                DR("Rac1") = GetRac1(DR1.Item("ProjectID"))

                DR("Rac2") = NullToPrazno(DR1.Item("PartnerBankAccount1"))

                ' For localization 3 the solidarity amount is withheld from the partner's payment.
                ' Neto 1000 with SOL 4.00 pays 996.00, while other localizations pay the full
                ' Neto.
                If SinglesStuff.MojaFirma.Lokalizacija <> 3 Then
                    DR("Iznos") = FormatNumber(NullToNula(DR1.Item("Neto")), 2, )
                Else
                    DR("Iznos") = FormatNumber(NullToNula(DR1.Item("Neto")) - NullToNula(DR1.Item("SOL")), 2, )
                End If
                DR("Hitno") = ""

                DR("BPO") = SinglesStuff.MojaFirma.JIB

                DR("VrstaUplate") = ""
                DR("VrstaPrihoda") = ""

                If SinglesStuff.MojaFirma.Lokalizacija <> 3 Then
                    DR("Opcina") = NullToPrazno(DR1.Item("PLACE_SIFOPCINE"))
                Else
                    DR("Opcina") = ""
                End If
                DR("BudOrg") = ""
                ' _celija becomes the two-digit month of the contract's Datum, so month 3 gives
                ' "03". PNB is PLACE_FIRMA_STARIBROJ followed by that month, cut to 10 characters.
                ' A value of 8 characters therefore fits exactly, 9 keeps one month digit, and 10
                ' or more drops the month.
                _celija = Month(CDate(DR1.Item("Datum")))
                If _celija.Length = 1 Then _celija = "0" & _celija

                If SinglesStuff.MojaFirma.Lokalizacija <> 3 Then
                    DR("PNB") = Strings.Left(SinglesStuff.MojaFirma.PLACE_FIRMA_STARIBROJ & _celija, 10)
                Else
                    DR("PNB") = ""
                End If

                ' od_mjeseca and do_mjeseca are the first and last day of the Datum's month. The
                ' Select picks 30 for April, June, September and November, 29 or 28 for February
                ' by leap year, and 31 otherwise. A February Datum in a leap year thus spans the
                ' 1st to the 29th.
                od_mjeseca = CDate("" & Year(CDate(DR1.Item("Datum"))) & "-" & Month(CDate(DR1.Item("Datum"))) & "-01")
                Select Case Month(CDate(DR1.Item("Datum")))
                    Case 4, 6, 9, 11
                        do_mjeseca = CDate("" & Year(CDate(DR1.Item("Datum"))) & "-" & Month(CDate(DR1.Item("Datum"))) & "-30")
                    Case 2
                        If Date.IsLeapYear(Year(CDate(DR1.Item("DATUM")))) Then
                            do_mjeseca = CDate("" & Year(CDate(DR1.Item("Datum"))) & "-" & Month(CDate(DR1.Item("Datum"))) & "-29")
                        Else
                            do_mjeseca = CDate("" & Year(CDate(DR1.Item("Datum"))) & "-" & Month(CDate(DR1.Item("Datum"))) & "-28")
                        End If
                    Case Else
                        do_mjeseca = CDate("" & Year(CDate(DR1.Item("Datum"))) & "-" & Month(CDate(DR1.Item("Datum"))) & "-31")
                End Select

                ' Localization 3 leaves the period bounds empty even though they were computed.
                If Not LocPF Then
                    DR("OdDat") = od_mjeseca
                    DR("DoDat") = do_mjeseca
                Else
                    DR("OdDat") = DBNull.Value
                    DR("DoDat") = DBNull.Value

                End If

                DR("Vrsta") = 3
                DTVirmani.Rows.Add(DR)

            End While
            ' DR1 is closed before the next contract's ExecuteReader, so no two readers from this
            ' method are open together.
            DR1.Close()
            MyCommand.Dispose()


        Next

        ' widpom becomes a list of parameter names; three selected items give
        ' "@UgovorID0,@UgovorID1,@UgovorID2". Both aggregate queries place it inside IN(...), so
        ' contract IDs never enter the SQL text themselves.
        Dim widpom As String = ""

        For i = 0 To LV.SelectedItems.Count - 1
            If widpom = "" Then
                widpom = "@UgovorID" & i
            Else
                widpom = widpom & "," & "@UgovorID" & i
            End If

        Next

        ' Second pass: contracts are summed per ProjectID, Datum and the partner city's account
        ' fields, giving one income tax order per group. A health order is added only when the
        ' health sum is positive. The INNER JOIN drops contracts whose partner has no matching
        ' city, unlike the first pass.
        MySQL = "SELECT dbo.tblUgovoriOD.ProjectID, dbo.tblUgovoriOD.Datum, SUM(dbo.tblUgovoriOD.PorezIznos) AS POR, SUM(dbo.tblUgovoriOD.ZdravstvoIznos) AS ZDR, SUM(dbo.tblUgovoriOD.PIOIznos) AS PIO,  "
        MySQL += " SUM(dbo.tblUgovoriOD.Bruto) AS BRUTO, SUM(dbo.tblUgovoriOD.Neto) AS NETO, dbo.tblGradovi.PLACE_SIFOPCINE,  "
        MySQL += " dbo.tblGradovi.PLACE_POREZ_BANKA, dbo.tblGradovi.PLACE_POREZ_RACUN, dbo.tblGradovi.PLACE_ZDR92_BANKA,  "
        MySQL += " dbo.tblGradovi.PLACE_ZDR92_RACUN, dbo.tblGradovi.PLACE_ZDR8_BANKA, dbo.tblGradovi.PLACE_ZDR8_RACUN,  "
        MySQL += " dbo.tblGradovi.PLACE_PIO_BANKA, dbo.tblGradovi.PLACE_PIO_RACUN, dbo.tblGradovi.PLACE_PORN_BANKA, dbo.tblGradovi.PLACE_PORN_RACUN,  "
        MySQL += " dbo.tblGradovi.PLACE_PORV_BANKA, dbo.tblGradovi.PLACE_PORV_RACUN "
        MySQL += " FROM dbo.tblUgovoriOD INNER JOIN "
        MySQL += " dbo.tblPartners ON dbo.tblUgovoriOD.PartnerID = dbo.tblPartners.PartnerID INNER JOIN "
        MySQL += " dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID "
        MySQL += " WHERE UgovorID IN(" & widpom & ") "
        MySQL += " GROUP BY dbo.tblUgovoriOD.ProjectID, dbo.tblUgovoriOD.Datum, dbo.tblGradovi.PLACE_SIFOPCINE, dbo.tblGradovi.PLACE_POREZ_BANKA, dbo.tblGradovi.PLACE_POREZ_RACUN,  "
        MySQL += " dbo.tblGradovi.PLACE_ZDR92_BANKA, dbo.tblGradovi.PLACE_ZDR92_RACUN, dbo.tblGradovi.PLACE_ZDR8_BANKA,  "
        MySQL += " dbo.tblGradovi.PLACE_ZDR8_RACUN, dbo.tblGradovi.PLACE_PIO_BANKA, dbo.tblGradovi.PLACE_PIO_RACUN, dbo.tblGradovi.PLACE_PORN_BANKA,  "
        MySQL += " dbo.tblGradovi.PLACE_PORN_RACUN, dbo.tblGradovi.PLACE_PORV_BANKA, dbo.tblGradovi.PLACE_PORV_RACUN "

        MyCommand = New SqlCommand(MySQL, AppGetDB)

        MyCommand.CommandType = CommandType.Text
        ' Names and values are added with the same index i used to build widpom, so every name in
        ' the IN list has a value.
        For i = 0 To LV.SelectedItems.Count - 1
            MyCommand.Parameters.AddWithValue("@UgovorID" & i, LV.SelectedItems(i).Text)
        Next

        DR1 = MyCommand.ExecuteReader
        While DR1.Read
            DR = DTVirmani.NewRow
            DR("Ide") = 1

            DR("Uplatio") = SinglesStuff.MojaFirma.PLACE_FIRMA

            ' The income tax order is added for every group even when POR sums to zero. Only the
            ' health, solidarity and second health orders require a positive amount.
            DR("Svrha") = "Porez na dohodak"

            DR("Primalac") = "Javni Prihodi"

            DR("Mjesto") = SinglesStuff.MojaFirma.City

            If Not LocPF Then
                DR("Datum") = FormatDateTime(Now(), DateFormat.ShortDate)
            Else
                DR("Datum") = DBNull.Value
            End If

            DR("Rac1") = GetRac1(DR1.Item("ProjectID"))

            ' Rac2 is the tax account of the partner's city, not an account of the firm.
            DR("Rac2") = NullToPrazno(DR1.Item("PLACE_POREZ_RACUN"))

            ' POR is the group's summed PorezIznos, formatted to two decimals without any rate
            ' applied.
            DR("Iznos") = FormatNumber(NullToNula(DR1.Item("POR")), 2, , TriState.UseDefault, TriState.UseDefault)

            DR("Hitno") = ""

            DR("BPO") = SinglesStuff.MojaFirma.JIB

            DR("VrstaUplate") = ""
            If Not LocPF Then
                DR("VrstaPrihoda") = "716116"
            Else
                DR("VrstaPrihoda") = "713113"

            End If

            ' Opcina comes from the partner's city here, whereas the third-pass orders use the
            ' firm's own PLACE_FIRMA_SIFOPCINE.
            DR("Opcina") = NullToPrazno(DR1.Item("PLACE_SIFOPCINE"))
            DR("BudOrg") = ""
            _celija = Month(CDate(DR1.Item("Datum")))
            If _celija.Length = 1 Then _celija = "0" & _celija

            If Not LocPF Then
                DR("PNB") = Strings.Left(SinglesStuff.MojaFirma.PLACE_FIRMA_STARIBROJ & _celija, 10)
            Else
                DR("PNB") = ""
            End If

            ' This applies the same month-bounds rule as the first pass to the group's Datum,
            ' which is a single value because Datum is a grouping key.
            od_mjeseca = CDate("" & Year(CDate(DR1.Item("Datum"))) & "-" & Month(CDate(DR1.Item("Datum"))) & "-01")
            Select Case Month(CDate(DR1.Item("Datum")))
                Case 4, 6, 9, 11
                    do_mjeseca = CDate("" & Year(CDate(DR1.Item("Datum"))) & "-" & Month(CDate(DR1.Item("Datum"))) & "-30")
                Case 2
                    If Date.IsLeapYear(Year(CDate(DR1.Item("DATUM")))) Then
                        do_mjeseca = CDate("" & Year(CDate(DR1.Item("Datum"))) & "-" & Month(CDate(DR1.Item("Datum"))) & "-29")
                    Else
                        do_mjeseca = CDate("" & Year(CDate(DR1.Item("Datum"))) & "-" & Month(CDate(DR1.Item("Datum"))) & "-28")
                    End If
                Case Else
                    do_mjeseca = CDate("" & Year(CDate(DR1.Item("Datum"))) & "-" & Month(CDate(DR1.Item("Datum"))) & "-31")
            End Select

            If Not LocPF Then
                DR("OdDat") = od_mjeseca
                DR("DoDat") = do_mjeseca
            Else
                DR("OdDat") = DBNull.Value
                DR("DoDat") = DBNull.Value


            End If

            DR("Vrsta") = 3
            DTVirmani.Rows.Add(DR)

            'zdr

            If NullToNula(DR1.Item("ZDR")) > 0 Then
                DR = DTVirmani.NewRow
                DR("Ide") = 1

                DR("Uplatio") = SinglesStuff.MojaFirma.PLACE_FIRMA

                DR("Svrha") = "Doprinos za zdravstveno osiguranje"

                DR("Primalac") = "Zavod za zdravstveno osiguranje"

                DR("Mjesto") = SinglesStuff.MojaFirma.City

                If Not LocPF Then
                    DR("Datum") = FormatDateTime(Now(), DateFormat.ShortDate)
                Else
                    DR("Datum") = DBNull.Value
                End If

                DR("Rac1") = GetRac1(DR1.Item("ProjectID"))

                DR("Rac2") = NullToPrazno(DR1.Item("PLACE_ZDR92_RACUN"))

                ' Health contributions are split across two orders: 89.8% here to the ZDR92
                ' account, and 10.2% in the third pass to the ZDR8 account. A ZDR sum of 100.00
                ' therefore gives 89.80 and 10.20.
                DR("Iznos") = FormatNumber(NullToNula(DR1.Item("ZDR")) * 0.898, 2, , TriState.UseDefault, TriState.UseDefault)

                DR("Hitno") = ""

                DR("BPO") = SinglesStuff.MojaFirma.JIB

                DR("VrstaUplate") = ""

                ' The revenue type code for this share switches with LocPF; both values are fixed
                ' strings.
                If Not LocPF Then
                    DR("VrstaPrihoda") = "712116"
                Else
                    DR("VrstaPrihoda") = "712129"

                End If

                DR("Opcina") = NullToPrazno(DR1.Item("PLACE_SIFOPCINE"))
                DR("BudOrg") = ""
                _celija = Month(CDate(DR1.Item("Datum")))
                If _celija.Length = 1 Then _celija = "0" & _celija

                If Not LocPF Then
                    DR("PNB") = Strings.Left(SinglesStuff.MojaFirma.PLACE_FIRMA_STARIBROJ & _celija, 10)
                Else
                    DR("PNB") = ""
                End If

                od_mjeseca = CDate("" & Year(CDate(DR1.Item("Datum"))) & "-" & Month(CDate(DR1.Item("Datum"))) & "-01")
                Select Case Month(CDate(DR1.Item("Datum")))
                    Case 4, 6, 9, 11
                        do_mjeseca = CDate("" & Year(CDate(DR1.Item("Datum"))) & "-" & Month(CDate(DR1.Item("Datum"))) & "-30")
                    Case 2
                        If Date.IsLeapYear(Year(CDate(DR1.Item("DATUM")))) Then
                            do_mjeseca = CDate("" & Year(CDate(DR1.Item("Datum"))) & "-" & Month(CDate(DR1.Item("Datum"))) & "-29")
                        Else
                            do_mjeseca = CDate("" & Year(CDate(DR1.Item("Datum"))) & "-" & Month(CDate(DR1.Item("Datum"))) & "-28")
                        End If
                    Case Else
                        do_mjeseca = CDate("" & Year(CDate(DR1.Item("Datum"))) & "-" & Month(CDate(DR1.Item("Datum"))) & "-31")
                End Select

                If Not LocPF Then
                    DR("OdDat") = od_mjeseca
                    DR("DoDat") = do_mjeseca
                Else
                    DR("OdDat") = DBNull.Value
                    DR("DoDat") = DBNull.Value

                End If

                DR("Vrsta") = 3
                DTVirmani.Rows.Add(DR)
            End If
        End While


        DR1.Close()
        MyCommand.Dispose()

        ' Third pass: the same contracts are grouped by ProjectID, Datum and four city account
        ' fields, giving the PIO order and the levies based on NETO and SOL. The 500 test runs per
        ' contract inside SUM, so two contracts of 400 each give SOL 0.00, not 3.20.
        MySQL = "SELECT dbo.tblUgovoriOD.ProjectID, dbo.tblUgovoriOD.Datum, SUM(dbo.tblUgovoriOD.PorezIznos) AS POR, SUM(dbo.tblUgovoriOD.ZdravstvoIznos) AS ZDR, SUM(dbo.tblUgovoriOD.PIOIznos) AS PIO,  "
        MySQL += " SUM(dbo.tblUgovoriOD.Bruto) AS BRUTO, SUM(dbo.tblUgovoriOD.Neto) AS NETO,   "
        MySQL += " dbo.tblGradovi.PLACE_PIO_RACUN, dbo.tblGradovi.PLACE_PORN_RACUN,  "
        MySQL += " dbo.tblGradovi.PLACE_PORV_RACUN, dbo.tblGradovi.PLACE_ZDR8_RACUN, "

        If Not SolLocPF Then
            MySQL += " CAST(SUM (CASE WHEN dbo.tblUgovoriOD.Neto>500 THEN dbo.tblUgovoriOD.Neto * 0.004 ELSE 0.00 END) AS DECIMAL(18,2)) AS SOL "

        Else
            MySQL += " 0.00 AS SOL "
        End If

        MySQL += " FROM dbo.tblUgovoriOD INNER JOIN "
        MySQL += " dbo.tblPartners ON dbo.tblUgovoriOD.PartnerID = dbo.tblPartners.PartnerID INNER JOIN "
        MySQL += " dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID "
        MySQL += " WHERE UgovorID IN(" & widpom & ") "
        MySQL += " GROUP BY dbo.tblUgovoriOD.ProjectID, dbo.tblUgovoriOD.Datum, dbo.tblGradovi.PLACE_PIO_RACUN,   "
        MySQL += " dbo.tblGradovi.PLACE_PORN_RACUN,  dbo.tblGradovi.PLACE_PORV_RACUN, dbo.tblGradovi.PLACE_ZDR8_RACUN "

        MyCommand = New SqlCommand(MySQL, AppGetDB)

        MyCommand.CommandType = CommandType.Text
        For i = 0 To LV.SelectedItems.Count - 1
            MyCommand.Parameters.AddWithValue("@UgovorID" & i, LV.SelectedItems(i).Text)
        Next

        ' DR2 is opened only after DR1 and its command are closed.
        DR2 = MyCommand.ExecuteReader
        While DR2.Read
            DR = DTVirmani.NewRow
            DR("Ide") = 1

            DR("Uplatio") = SinglesStuff.MojaFirma.PLACE_FIRMA

            ' The PIO order is added for every group, with no check on the amount.
            DR("Svrha") = "Doprinos za PIO"

            DR("Primalac") = "Federalni fond PIO"

            DR("Mjesto") = SinglesStuff.MojaFirma.City

            If Not LocPF Then
                DR("Datum") = FormatDateTime(Now(), DateFormat.ShortDate)
            Else
                DR("Datum") = DBNull.Value

            End If

            DR("Rac1") = GetRac1(DR2.Item("ProjectID"))

            DR("Rac2") = NullToPrazno(DR2.Item("PLACE_PIO_RACUN"))

            ' PIO is the group's summed PIOIznos, paid in full to the city's PIO account.
            DR("Iznos") = FormatNumber(NullToNula(DR2.Item("PIO")), 2, , TriState.UseDefault, TriState.UseDefault)

            DR("Hitno") = ""

            DR("BPO") = SinglesStuff.MojaFirma.JIB

            DR("VrstaUplate") = ""

            If Not LocPF Then

                DR("VrstaPrihoda") = "712126"
            Else


                DR("VrstaPrihoda") = "712129"

            End If

            ' Opcina here is the firm's own municipality code, not the partner city's.
            DR("Opcina") = SinglesStuff.MojaFirma.PLACE_FIRMA_SIFOPCINE
            DR("BudOrg") = ""
            _celija = Month(CDate(DR2.Item("Datum")))
            If _celija.Length = 1 Then _celija = "0" & _celija

            ' In the third pass, PNB is filled regardless of LocPF, except on the solidarity
            ' order, which leaves it empty.
            DR("PNB") = Strings.Left(SinglesStuff.MojaFirma.PLACE_FIRMA_STARIBROJ & _celija, 10)

            od_mjeseca = CDate("" & Year(CDate(DR2.Item("Datum"))) & "-" & Month(CDate(DR2.Item("Datum"))) & "-01")
            Select Case Month(CDate(DR2.Item("Datum")))
                Case 4, 6, 9, 11
                    do_mjeseca = CDate("" & Year(CDate(DR2.Item("Datum"))) & "-" & Month(CDate(DR2.Item("Datum"))) & "-30")
                Case 2
                    If Date.IsLeapYear(Year(CDate(DR2.Item("DATUM")))) Then
                        do_mjeseca = CDate("" & Year(CDate(DR2.Item("Datum"))) & "-" & Month(CDate(DR2.Item("Datum"))) & "-29")
                    Else
                        do_mjeseca = CDate("" & Year(CDate(DR2.Item("Datum"))) & "-" & Month(CDate(DR2.Item("Datum"))) & "-28")
                    End If
                Case Else
                    do_mjeseca = CDate("" & Year(CDate(DR2.Item("Datum"))) & "-" & Month(CDate(DR2.Item("Datum"))) & "-31")
            End Select

            If Not LocPF Then
                DR("OdDat") = od_mjeseca
                DR("DoDat") = do_mjeseca
            Else
                DR("OdDat") = DBNull.Value
                DR("DoDat") = DBNull.Value

            End If

            DR("Vrsta") = 3
            DTVirmani.Rows.Add(DR)

            'PorezBiH

            If SinglesStuff.MojaFirma.Lokalizacija <> 3 Then

                ' Outside localization 3, a natural-disaster levy is added for every group, even
                ' when NETO sums to zero.
                DR = DTVirmani.NewRow
                DR("Ide") = 1

                DR("Uplatio") = SinglesStuff.MojaFirma.PLACE_FIRMA

                DR("Svrha") = "Porez za zaštitu od prirodnih i drugih nepogoda"

                DR("Primalac") = "Javni Prihodi"

                DR("Mjesto") = SinglesStuff.MojaFirma.City

                If Not LocPF Then
                    DR("Datum") = FormatDateTime(Now(), DateFormat.ShortDate)
                Else
                    DR("Datum") = DBNull.Value

                End If

                DR("Rac1") = GetRac1(DR2.Item("ProjectID"))

                DR("Rac2") = NullToPrazno(DR2.Item("PLACE_PORN_RACUN"))

                ' The levy is 0.5% of the group's summed NETO, so NETO 2000 gives 10.00. It goes
                ' to the city's PORN account.
                DR("Iznos") = FormatNumber(NullToNula(DR2.Item("NETO")) * 0.005, 2, , TriState.UseDefault, TriState.UseDefault)

                DR("Hitno") = ""

                DR("BPO") = SinglesStuff.MojaFirma.JIB

                DR("VrstaUplate") = ""
                DR("VrstaPrihoda") = "722582"

                DR("Opcina") = SinglesStuff.MojaFirma.PLACE_FIRMA_SIFOPCINE
                DR("BudOrg") = ""
                _celija = Month(CDate(DR2.Item("Datum")))
                If _celija.Length = 1 Then _celija = "0" & _celija

                DR("PNB") = Strings.Left(SinglesStuff.MojaFirma.PLACE_FIRMA_STARIBROJ & _celija, 10)

                od_mjeseca = CDate("" & Year(CDate(DR2.Item("Datum"))) & "-" & Month(CDate(DR2.Item("Datum"))) & "-01")
                Select Case Month(CDate(DR2.Item("Datum")))
                    Case 4, 6, 9, 11
                        do_mjeseca = CDate("" & Year(CDate(DR2.Item("Datum"))) & "-" & Month(CDate(DR2.Item("Datum"))) & "-30")
                    Case 2
                        If Date.IsLeapYear(Year(CDate(DR2.Item("DATUM")))) Then
                            do_mjeseca = CDate("" & Year(CDate(DR2.Item("Datum"))) & "-" & Month(CDate(DR2.Item("Datum"))) & "-29")
                        Else
                            do_mjeseca = CDate("" & Year(CDate(DR2.Item("Datum"))) & "-" & Month(CDate(DR2.Item("Datum"))) & "-28")
                        End If
                    Case Else
                        do_mjeseca = CDate("" & Year(CDate(DR2.Item("Datum"))) & "-" & Month(CDate(DR2.Item("Datum"))) & "-31")
                End Select

                If Not LocPF Then
                    DR("OdDat") = od_mjeseca
                    DR("DoDat") = do_mjeseca
                Else
                    DR("OdDat") = DBNull.Value
                    DR("DoDat") = DBNull.Value

                End If

                DR("Vrsta") = 3
                DTVirmani.Rows.Add(DR)

            Else

                'solidarnost

                If NullToNula(DR2.Item("SOL")) > 0 Then

                    ' In localization 3, the summed SOL that the first pass withheld from partners
                    ' is paid as a separate order, also to the PORN account. When SolLocPF is set,
                    ' SOL is 0.00 and this order is skipped.
                    DR = DTVirmani.NewRow
                    DR("Ide") = 1

                    DR("Uplatio") = SinglesStuff.MojaFirma.PLACE_FIRMA

                    DR("Svrha") = "Doprinos za solidarnost"

                    DR("Primalac") = "Budžet RS"

                    DR("Mjesto") = SinglesStuff.MojaFirma.City

                    If Not LocPF Then
                        DR("Datum") = FormatDateTime(Now(), DateFormat.ShortDate)
                    Else
                        DR("Datum") = DBNull.Value
                    End If

                    DR("Rac1") = GetRac1(DR2.Item("ProjectID"))

                    DR("Rac2") = NullToPrazno(DR2.Item("PLACE_PORN_RACUN"))

                    ' SOL already arrives rounded to two decimals from the query's CAST, so no
                    ' rate is applied here.
                    DR("Iznos") = FormatNumber(NullToNula(DR2.Item("SOL")), 2, , TriState.UseDefault, TriState.UseDefault)

                    DR("Hitno") = ""

                    DR("BPO") = SinglesStuff.MojaFirma.JIB

                    DR("VrstaUplate") = ""
                    DR("VrstaPrihoda") = "712172"

                    DR("Opcina") = SinglesStuff.MojaFirma.PLACE_FIRMA_SIFOPCINE
                    DR("BudOrg") = ""
                    _celija = Month(CDate(DR2.Item("Datum")))
                    If _celija.Length = 1 Then _celija = "0" & _celija

                    DR("PNB") = ""

                    od_mjeseca = CDate("" & Year(CDate(DR2.Item("Datum"))) & "-" & Month(CDate(DR2.Item("Datum"))) & "-01")
                    Select Case Month(CDate(DR2.Item("Datum")))
                        Case 4, 6, 9, 11
                            do_mjeseca = CDate("" & Year(CDate(DR2.Item("Datum"))) & "-" & Month(CDate(DR2.Item("Datum"))) & "-30")
                        Case 2
                            If Date.IsLeapYear(Year(CDate(DR2.Item("DATUM")))) Then
                                do_mjeseca = CDate("" & Year(CDate(DR2.Item("Datum"))) & "-" & Month(CDate(DR2.Item("Datum"))) & "-29")
                            Else
                                do_mjeseca = CDate("" & Year(CDate(DR2.Item("Datum"))) & "-" & Month(CDate(DR2.Item("Datum"))) & "-28")
                            End If
                        Case Else
                            do_mjeseca = CDate("" & Year(CDate(DR2.Item("Datum"))) & "-" & Month(CDate(DR2.Item("Datum"))) & "-31")
                    End Select

                    If Not LocPF Then
                        DR("OdDat") = od_mjeseca
                        DR("DoDat") = do_mjeseca
                    Else
                        DR("OdDat") = DBNull.Value
                        DR("DoDat") = DBNull.Value


                    End If

                    DR("Vrsta") = 3
                    DTVirmani.Rows.Add(DR)

                    'solidarnost kraj

                End If


            End If


            ' The water fee is added outside localization 3, unless the firm's OnLineFirma equals
            ' the fixed code in this condition.
            If SinglesStuff.MojaFirma.Lokalizacija <> 3 AndAlso NullToPrazno(SinglesStuff.MojaFirma.OnLineFirma) <> "BEEPFBH" Then

                DR = DTVirmani.NewRow
                DR("Ide") = 1

                DR("Uplatio") = SinglesStuff.MojaFirma.PLACE_FIRMA

                DR("Svrha") = "Opća vodna naknada"

                DR("Primalac") = "Javni Prihodi"

                DR("Mjesto") = SinglesStuff.MojaFirma.City

                If Not LocPF Then
                    DR("Datum") = FormatDateTime(Now(), DateFormat.ShortDate)
                Else
                    DR("Datum") = DBNull.Value
                End If

                DR("Rac1") = GetRac1(DR2.Item("ProjectID"))

                DR("Rac2") = NullToPrazno(DR2.Item("PLACE_PORV_RACUN"))

                ' The water fee uses the same 0.5% of NETO as the natural-disaster levy (NETO 2000
                ' gives 10.00), but is paid to the PORV account.
                DR("Iznos") = FormatNumber(NullToNula(DR2.Item("NETO")) * 0.005, 2, , TriState.UseDefault, TriState.UseDefault)

                DR("Hitno") = ""

                DR("BPO") = SinglesStuff.MojaFirma.JIB

                DR("VrstaUplate") = ""

                DR("VrstaPrihoda") = "722529"

                DR("Opcina") = SinglesStuff.MojaFirma.PLACE_FIRMA_SIFOPCINE
                DR("BudOrg") = ""
                _celija = Month(CDate(DR2.Item("Datum")))
                If _celija.Length = 1 Then _celija = "0" & _celija

                DR("PNB") = Strings.Left(SinglesStuff.MojaFirma.PLACE_FIRMA_STARIBROJ & _celija, 10)


                od_mjeseca = CDate("" & Year(CDate(DR2.Item("Datum"))) & "-" & Month(CDate(DR2.Item("Datum"))) & "-01")
                Select Case Month(CDate(DR2.Item("Datum")))
                    Case 4, 6, 9, 11
                        do_mjeseca = CDate("" & Year(CDate(DR2.Item("Datum"))) & "-" & Month(CDate(DR2.Item("Datum"))) & "-30")
                    Case 2
                        If Date.IsLeapYear(Year(CDate(DR2.Item("DATUM")))) Then
                            do_mjeseca = CDate("" & Year(CDate(DR2.Item("Datum"))) & "-" & Month(CDate(DR2.Item("Datum"))) & "-29")
                        Else
                            do_mjeseca = CDate("" & Year(CDate(DR2.Item("Datum"))) & "-" & Month(CDate(DR2.Item("Datum"))) & "-28")
                        End If
                    Case Else
                        do_mjeseca = CDate("" & Year(CDate(DR2.Item("Datum"))) & "-" & Month(CDate(DR2.Item("Datum"))) & "-31")
                End Select

                If Not LocPF Then
                    DR("OdDat") = od_mjeseca
                    DR("DoDat") = do_mjeseca
                Else
                    DR("OdDat") = DBNull.Value
                    DR("DoDat") = DBNull.Value

                End If

                DR("Vrsta") = 3
                DTVirmani.Rows.Add(DR)

            End If


            ' This is the 10.2% remainder of the health split begun in the second pass. It is
            ' added in every localization whenever the group's ZDR is positive.
            If NullToNula(DR2.Item("ZDR")) > 0 Then
                DR = DTVirmani.NewRow
                DR("Ide") = 1

                DR("Uplatio") = SinglesStuff.MojaFirma.PLACE_FIRMA

                DR("Svrha") = "Doprinos za zdravstveno osiguranje"

                DR("Primalac") = "Zavod za zdravstveno osiguranje FBIH"

                DR("Mjesto") = SinglesStuff.MojaFirma.City

                If Not LocPF Then
                    DR("Datum") = FormatDateTime(Now(), DateFormat.ShortDate)
                Else
                    DR("Datum") = DBNull.Value
                End If

                DR("Rac1") = GetRac1(DR2.Item("ProjectID"))

                ' Rac2 is the partner city's ZDR8 account, matching the ZDR92 account used for the
                ' larger share.
                DR("Rac2") = NullToPrazno(DR2.Item("PLACE_ZDR8_RACUN"))

                DR("Iznos") = FormatNumber(NullToNula(DR2.Item("ZDR")) * 0.102, 2, , TriState.UseDefault, TriState.UseDefault)

                DR("Hitno") = ""

                DR("BPO") = SinglesStuff.MojaFirma.JIB

                DR("VrstaUplate") = ""
                DR("VrstaPrihoda") = "712116"


                DR("Opcina") = SinglesStuff.MojaFirma.PLACE_FIRMA_SIFOPCINE
                DR("BudOrg") = ""

                _celija = Month(CDate(DR2.Item("Datum")))
                If _celija.Length = 1 Then _celija = "0" & _celija

                DR("PNB") = Strings.Left(SinglesStuff.MojaFirma.PLACE_FIRMA_STARIBROJ & _celija, 10)

                od_mjeseca = CDate("" & Year(CDate(DR2.Item("Datum"))) & "-" & Month(CDate(DR2.Item("Datum"))) & "-01")
                Select Case Month(CDate(DR2.Item("Datum")))
                    Case 4, 6, 9, 11
                        do_mjeseca = CDate("" & Year(CDate(DR2.Item("Datum"))) & "-" & Month(CDate(DR2.Item("Datum"))) & "-30")
                    Case 2
                        If Date.IsLeapYear(Year(CDate(DR2.Item("DATUM")))) Then
                            do_mjeseca = CDate("" & Year(CDate(DR2.Item("Datum"))) & "-" & Month(CDate(DR2.Item("Datum"))) & "-29")
                        Else
                            do_mjeseca = CDate("" & Year(CDate(DR2.Item("Datum"))) & "-" & Month(CDate(DR2.Item("Datum"))) & "-28")
                        End If
                    Case Else
                        do_mjeseca = CDate("" & Year(CDate(DR2.Item("Datum"))) & "-" & Month(CDate(DR2.Item("Datum"))) & "-31")
                End Select

                If Not LocPF Then
                    DR("OdDat") = od_mjeseca
                    DR("DoDat") = do_mjeseca
                Else
                    DR("OdDat") = DBNull.Value
                    DR("DoDat") = DBNull.Value

                End If

                DR("Vrsta") = 3
                DTVirmani.Rows.Add(DR)

            End If


        End While
        DR2.Close()
        MyCommand.Dispose()

        ' When no order was built, nothing is written and VirmaniForm is not offered.
        If DTVirmani.Rows.Count > 0 Then
            bcVirmani = New SqlBulkCopy(AppGetDB)
            bcVirmani.NotifyAfter = 100
            bcVirmani.DestinationTableName = "tblVirmani"

            ' Only DTVirmani columns for which DaLiPostojiKolona returns true for tblVirmani are
            ' mapped, by identical name; all other columns are left out of the copy.
            For ii = 0 To DTVirmani.Columns.Count - 1
                If DaLiPostojiKolona("tblVirmani", DTVirmani.Columns(ii).ColumnName) Then
                    bcVirmani.ColumnMappings.Add(DTVirmani.Columns(ii).ColumnName, DTVirmani.Columns(ii).ColumnName)
                End If
            Next
            ' On a failed write, the error text is shown and the method returns. The Finally block
            ' still closes the bulk copy and disposes DTVirmani, but the method leaves before the
            ' DTRac1.Dispose at the end.
            Try
                bcVirmani.WriteToServer(DTVirmani)
            Catch X As Exception
                MsgBox(X.ToString)
                Exit Sub
            Finally
                bcVirmani.Close()
                DTVirmani.Dispose()
            End Try

            ' This last prompt only decides whether to display the orders; they are already saved
            ' whatever the answer.
            ShowYesNo(JeziciStuff.LoadRes(491, -1), JeziciStuff.LoadRes(640, -1), JeziciStuff.LoadRes(198, -1))

            If gYesNo = 0 Then Exit Sub

            ' Errors from Close are swallowed, so a VirmaniForm that is not open does not stop the
            ' display steps that follow.
            Try
                VirmaniForm.Close()
            Catch

            End Try

            VirmaniForm.TabControl1.SelectedIndex = 3
            VirmaniForm.MdiParent = MainForm
            VirmaniForm.Show()
            VirmaniForm.BringToFront()
        End If
        ' DTRac1 is released only when no orders were built or after VirmaniForm was shown. The
        ' paths that exit earlier skip this line.
        DTRac1.Dispose()

    End Sub

End Class
