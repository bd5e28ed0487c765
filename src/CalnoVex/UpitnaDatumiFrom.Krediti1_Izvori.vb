' Builds three report datasets for the selected project and passes each one to OpenReport. The
' first is a per-tender status as of a date, the second is a cost breakdown with a percentage
' share, and the third is a repayment projection by half-year or quarter. Krediti1_Izvori loads
' signed tender rows and then calls the query helpers below once per row to fill ledger totals,
' schedule totals, returns and daily interest. Raspored and Projekcija each run one grouped query
' and derive extra columns in memory. Every query builds its command on the connection from
' AppGetDB and disposes it once the result has been read.
Imports CrystalDecisions.CrystalReports.ViewerObjectModel
Imports CrystalDecisions.ReportSource

Partial Public Class UpitnaDatumiFrom
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each row starts with placeholder 0.00 columns from SQL, and the loop overwrites them in
    ''' place, so the column names in the SELECT must match the names the loop writes.
    ''' </summary>
    Private Sub Krediti1_Izvori()
        Dim SQLText As String

        Dim cmdToExecute As SqlClient.SqlCommand
        Dim daReport As SqlClient.SqlDataAdapter
        Dim dsReport As New DataSet()

        Dim i As Integer = 0
        Dim Partner As String = ""
        Dim Krovni As String = ""
        Dim I_Glavnica As Double = 0.0
        Dim I_Kamata As Double = 0.0
        Dim I_KNS As Double = 0.0
        Dim I_Ukupno As Double = 0.0
        Dim Odoc As String = ""
        Dim IP_Naziv As String = ""

        Dim tmpDatum As Date
        Dim Mesec As Integer
        Dim Godina As Integer
        Dim RedniBroj As Integer = 0
        Dim TrosakNaziv As String = ""


        Dim Obav As Double = 0.0
        Dim Isp As Double = 0.0
        Dim Pov As Double = 0.0
        Dim Dnev As Double = 0.0
        Dim J As Integer
        Dim TenderID As Integer
        Dim DnKam As Double = 0.0

        Dim prmParameter As SqlClient.SqlParameter
        Dim Datum As Date
        Dim PovratUgovor As Double = 0.0
        Dim cmbValue As String = ""
        Dim JedanDan As Double = 0.0
        Dim tmpPartner As String = ""

        ' An empty date field is filled with today's short date, so every later use of
        ' txtOdDat.Text has a value to convert to Date.
        If txtOdDat.Text = "" Then
            txtOdDat.Text = FormatDateTime(Now(), DateFormat.ShortDate)
        End If

        ' The checkbox becomes the text flag "1" or "0" and is handed to the report unchanged.
        If chkZbirno.Checked = True Then
            cmbValue = "1"
        Else
            cmbValue = "0"
        End If

        Cursor.Current = Cursors.WaitCursor

        ' Datum becomes the first day of the month after the chosen date. A date in December gives
        ' month 13, which rolls over to 1 January of the following year; without the rollover the
        ' Date constructor would reject month 13.
        Mesec = DateAndTime.Month(txtOdDat.Text)
        Godina = DateAndTime.Year(txtOdDat.Text)
        Mesec += 1
        If Mesec = 13 Then
            Mesec = 1
            Godina += 1
        End If
        Datum = New Date(Godina, Mesec, 1)

        ' tmpIzvor is cast to text so that the IZVOR column can later hold the partner name, which
        ' is swapped in at the end of the loop.
        SQLText = "SELECT dbo.tblPartners.PartnerName AS PARTNER, CAST(dbo.tblTenderi.tmpIzvor as nvarchar(128)) AS IZVOR, dbo.tblProjects.ProjectShortName AS PROJECT, dbo.tblTenderi.TenderID AS TENDER, " & _
                 " dbo.tblTenderi.NazivLoc AS NAZIV,dbo.tblTenderi.KR_Kamata+dbo.tblTenderi.KR_EURBOR AS KAMATA_POSTO, dbo.tblTenderi.Ugovoreno + dbo.tblTenderi.Aneks AS UGOVORENO, 0.00 AS TRANSE_OBAVEZE, " & _
                 " 0.00 AS TRANSE_ISPLATE, 0.00 AS GLAVNICA_OBAVEZA, 0.00 AS KAMATA_OBAVEZA, 0.00 AS KNS_OBAVEZA, 0.00 AS UKUPNO_OBAVEZA, " & _
                 " 0.00 AS POVRAT, 0.00 AS RAZLIKA, 0.00 AS STANJE, 0.00 AS DNKAMATA "
        SQLText += " FROM dbo.tblTenderi INNER JOIN " & _
                   " dbo.tblPartners ON dbo.tblTenderi.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & _
                   " dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID "
        ' Only tenders with a SignedOn value and KR_Privremeni equal to 0 or NULL in the selected
        ' project are included.
        SQLText += " WHERE NOT (dbo.tblTenderi.SignedOn IS NULL) AND dbo.tblTenderi.ProjectID=@ProjectID "
        SQLText += " AND ISNULL(dbo.tblTenderi.KR_Privremeni,0)=0 "

        cmdToExecute = New SqlClient.SqlCommand(SQLText, AppGetDB)
        cmdToExecute.CommandType = CommandType.Text

        prmParameter = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
        prmParameter.Value = cboProject.SelectedItem.ID
        cmdToExecute.Parameters.Add(prmParameter)

        daReport = New SqlClient.SqlDataAdapter(cmdToExecute)
        daReport.Fill(dsReport)
        daReport.Dispose()
        cmdToExecute.Dispose()

        ' Each call passes txtOdDat.Text where a Date is expected, so the text is converted with
        ' the current culture on every call.
        For i = 0 To dsReport.Tables(0).Rows.Count - 1
            TenderID = dsReport.Tables(0).Rows(i).Item("TENDER")
            dsReport.Tables(0).Rows(i).Item("TRANSE_OBAVEZE") = Get_Transa_Obaveza(TenderID, txtOdDat.Text)
            dsReport.Tables(0).Rows(i).Item("TRANSE_ISPLATE") = Get_Transa_Isplata(TenderID, txtOdDat.Text)
            ' The four row items are passed ByRef. VB copies property arguments in and writes them
            ' back after the call, so the DataRow receives the computed principal, interest, KNS
            ' and total.
            Get_Glavnica_Kamata_KNS_OBaveza(dsReport.Tables(0).Rows(i).Item("TENDER"), txtOdDat.Text, dsReport.Tables(0).Rows(i).Item("GLAVNICA_OBAVEZA"), dsReport.Tables(0).Rows(i).Item("KAMATA_OBAVEZA"), dsReport.Tables(0).Rows(i).Item("KNS_OBAVEZA"), dsReport.Tables(0).Rows(i).Item("UKUPNO_OBAVEZA"))
            Kredit_Zatvaranja(dsReport.Tables(0).Rows(i).Item("TENDER"))
            dsReport.Tables(0).Rows(i).Item("POVRAT") = Get_Povrat(dsReport.Tables(0).Rows(i).Item("TENDER"), txtOdDat.Text)

            ' RAZLIKA is the scheduled total due minus the amount returned, and STANJE is the
            ' amount paid out minus the scheduled principal. For example, 500000 paid out and
            ' 200000 principal due gives STANJE 300000.
            dsReport.Tables(0).Rows(i).Item("RAZLIKA") = dsReport.Tables(0).Rows(i).Item("UKUPNO_OBAVEZA") - dsReport.Tables(0).Rows(i).Item("POVRAT")
            dsReport.Tables(0).Rows(i).Item("STANJE") = dsReport.Tables(0).Rows(i).Item("TRANSE_ISPLATE") - dsReport.Tables(0).Rows(i).Item("GLAVNICA_OBAVEZA")

            'DN kamata
            dsReport.Tables(0).Rows(i).Item("DNKAMATA") = dsReport.Tables(0).Rows(i).Item("STANJE") * dsReport.Tables(0).Rows(i).Item("KAMATA_POSTO") / 100 / 360


            ' The provisional DNKAMATA is STANJE times the rate, divided by 100 and by 360.
            ' GetDnevnaKamata then replaces it with the next month's scheduled interest minus that
            ' amount. With STANJE 360000 and a rate of 5, one day is 50, so a scheduled 1200 gives
            ' 1150.
            dsReport.Tables(0).Rows(i).Item("DNKAMATA") = GetDnevnaKamata(dsReport.Tables(0).Rows(i).Item("TENDER"), Datum, dsReport.Tables(0).Rows(i).Item("DNKAMATA"))

            ' After this swap, PARTNER holds the source name looked up from tblIzvori, and IZVOR
            ' holds the original partner name.
            tmpPartner = dsReport.Tables(0).Rows(i).Item("PARTNER")
            dsReport.Tables(0).Rows(i).Item("PARTNER") = GetIzvorName(dsReport.Tables(0).Rows(i).Item("IZVOR"))
            dsReport.Tables(0).Rows(i).Item("IZVOR") = tmpPartner
        Next


        ' Once every row is filled, the dataset is passed to OpenReport with the date and the
        ' summary flag.
        OpenReport("FMF", dsReport, txtOdDat.Text, cmbValue, "", "", "", "", "", "", "", "", "")
        dsReport.Dispose()
    End Sub

    ''' <summary>
    ''' Takes the source id and reads the IzvorNazivEng text for it. The text column from the loop
    ''' is converted to Integer on entry, and the scalar result goes through NullToPrazno.
    ''' </summary>
    Private Function GetIzvorName(ByVal Izvor As Integer) As String
        Dim ReturnValue As String = ""
        Dim SQLText As String = ""
        Dim cmdToExecute As SqlClient.SqlCommand

        SQLText = "SELECT IzvorNazivEng FROM dbo.tblIzvori WHERE IzvorID=@IzvorID"
        cmdToExecute = New SqlClient.SqlCommand(SQLText, AppGetDB)
        cmdToExecute.CommandType = CommandType.Text
        cmdToExecute.Parameters.Add("@IzvorID", SqlDbType.Int).Value = Izvor
        ReturnValue = NullToPrazno(cmdToExecute.ExecuteScalar)
        cmdToExecute.Dispose()

        GetIzvorName = ReturnValue
    End Function
    ''' <summary>
    ''' Sums POTRAZUJE on ledger accounts of KontoTypeID 2 for the tender up to and including the
    ''' date. SUM returns NULL when no entries match, and that result is passed through NullToNula.
    ''' </summary>
    Private Function Get_Transa_Obaveza(ByVal TenderID As Integer, ByVal Datum As Date) As Double
        Dim ReturnValue As Double = 0.0
        Dim cmdToExecute As SqlClient.SqlCommand
        Dim prmParameter As SqlClient.SqlParameter
        Dim strSQL As String

        strSQL = "SELECT SUM(dbo.tblGkMaster.POTRAZUJE) "
        strSQL += " FROM dbo.tblGkMaster INNER JOIN " & _
                  " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto " & _
                  " WHERE dbo.tblKonta.KontoTypeID = 2 AND dbo.tblGkMaster.UgovorID=@TenderID "
        ' The date column compared here is whatever name GetDDDN returns, spliced into the SQL
        ' text rather than passed as a parameter.
        strSQL += " AND dbo.tblGkMaster." & GetDDDN() & "<=@Datum "

        cmdToExecute = New SqlClient.SqlCommand(strSQL, AppGetDB)
        cmdToExecute.CommandType = CommandType.Text

        prmParameter = New SqlClient.SqlParameter("@TenderID", SqlDbType.Int)
        prmParameter.Value = TenderID
        cmdToExecute.Parameters.Add(prmParameter)

        prmParameter = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
        prmParameter.Value = CDate(Datum)
        cmdToExecute.Parameters.Add(prmParameter)

        ReturnValue = NullToNula(cmdToExecute.ExecuteScalar)
        cmdToExecute.Dispose()

        Get_Transa_Obaveza = ReturnValue
    End Function
    ''' <summary>
    ''' Works like Get_Transa_Obaveza, but sums POTRAZUJE on account types 3 or 4, limited to TRANS
    ''' 5.
    ''' </summary>
    Private Function Get_Transa_Isplata(ByVal TenderID As Integer, ByVal Datum As Date) As Double
        Dim ReturnValue As Double = 0.0
        Dim cmdToExecute As SqlClient.SqlCommand
        Dim prmParameter As SqlClient.SqlParameter
        Dim strSQL As String

        strSQL = "SELECT SUM(dbo.tblGkMaster.POTRAZUJE) "
        strSQL += " FROM dbo.tblGkMaster INNER JOIN " & _
         " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto " & _
         " WHERE (dbo.tblKonta.KontoTypeID = 3 OR " & _
         " dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.UgovorID = @TenderID) AND (dbo.tblGkMaster.TRANS = 5) AND  " & _
         " (dbo.tblGkMaster." & GetDDDN() & " <= @Datum) "


        cmdToExecute = New SqlClient.SqlCommand(strSQL, AppGetDB)
        cmdToExecute.CommandType = CommandType.Text

        prmParameter = New SqlClient.SqlParameter("@TenderID", SqlDbType.Int)
        prmParameter.Value = TenderID
        cmdToExecute.Parameters.Add(prmParameter)

        prmParameter = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
        prmParameter.Value = CDate(Datum)
        cmdToExecute.Parameters.Add(prmParameter)

        ReturnValue = NullToNula(cmdToExecute.ExecuteScalar)
        cmdToExecute.Dispose()

        Get_Transa_Isplata = ReturnValue
    End Function
    ''' <summary>
    ''' An aggregate without GROUP BY always returns exactly one row, so the read loop runs once and
    ''' sets all three ByRef outputs. When no schedule rows fall on or before the date, the sums are
    ''' NULL before NullToNula.
    ''' </summary>
    Private Sub Get_Glavnica_Kamata_KNS_OBaveza(ByVal TenderID As Integer, ByVal Datum As Date, ByRef Glavnica As Double, ByRef Kamata As Double, ByRef KNS As Double, ByRef Ukupno As Double)
        Dim SQLtext As String
        Dim cmdToExecute As SqlClient.SqlCommand
        Dim prmParameter As SqlClient.SqlParameter
        Dim drReader As SqlClient.SqlDataReader

        SQLtext = "SELECT SUM(Glavnica) AS Glavnica, SUM(Kamata) AS Kamata, SUM(KNS) AS KNS "
        SQLtext += " FROM dbo.tblTenderiOtplatni "
        SQLtext += " WHERE TenderID=@TenderID AND DATUM <=@Datum "


        cmdToExecute = New SqlClient.SqlCommand(SQLtext, AppGetDB)
        cmdToExecute.CommandType = CommandType.Text
        prmParameter = New SqlClient.SqlParameter("@TenderID", SqlDbType.Int)
        prmParameter.Value = TenderID
        cmdToExecute.Parameters.Add(prmParameter)

        prmParameter = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
        prmParameter.Value = CDate(Datum)
        cmdToExecute.Parameters.Add(prmParameter)

        ' Reading by column alias depends on the AS names in the SELECT above.
        drReader = cmdToExecute.ExecuteReader()
        Do While drReader.Read()
            Glavnica = NullToNula(drReader("Glavnica"))
            Kamata = NullToNula(drReader("Kamata"))
            KNS = NullToNula(drReader("KNS"))
        Loop
        drReader.Close()

        cmdToExecute.Dispose()

        ' Ukupno is derived after the reader closes. For example, principal 1000, interest 150 and
        ' KNS 10 give 1160.
        Ukupno = Glavnica + Kamata + KNS
    End Sub

    ''' <summary>
    ''' Sums DUGUJE on account types 3 or 4 with TRANS 1 or 111, up to the date, for the tender.
    ''' </summary>
    Private Function Get_Povrat(ByVal TenderID As Integer, ByVal Datum As Date) As Double
        Dim ReturnValue As Double = 0.0
        Dim cmdToExecute As SqlClient.SqlCommand
        Dim prmParameter As SqlClient.SqlParameter
        Dim strSQL As String

        strSQL = "SELECT SUM(dbo.tblGkMaster.DUGUJE) AS Iznos "
        strSQL += " FROM dbo.tblGkMaster INNER JOIN " & _
         " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto " & _
         " WHERE (dbo.tblKonta.KontoTypeID = 3 OR " & _
         " dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.UgovorID = @TenderID) AND (dbo.tblGkMaster.TRANS = 1 OR dbo.tblGkMaster.TRANS = 111) "
        strSQL += " AND dbo.tblGkMaster." & GetDDDN() & "<=@Datum "


        cmdToExecute = New SqlClient.SqlCommand(strSQL, AppGetDB)
        cmdToExecute.CommandType = CommandType.Text

        prmParameter = New SqlClient.SqlParameter("@TenderID", SqlDbType.Int)
        prmParameter.Value = TenderID
        cmdToExecute.Parameters.Add(prmParameter)

        prmParameter = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
        prmParameter.Value = CDate(Datum)
        cmdToExecute.Parameters.Add(prmParameter)

        ReturnValue = NullToNula(cmdToExecute.ExecuteScalar)
        cmdToExecute.Dispose()

        Get_Povrat = ReturnValue
    End Function
    ''' <summary>
    ''' Matches the schedule row whose Datum equals the given date exactly, not a range, so a date
    ''' with no installment yields the scalar result of no row. The result is floored at zero, so a
    ''' JedanDan of 50 against no installment returns 0 rather than -50.
    ''' </summary>
    Function GetDnevnaKamata(ByVal TenderID As Integer, ByVal Datum As Date, ByVal JedanDan As Double)
        Dim ReturnValue As Double = 0
        Dim SQLText As String
        Dim cmdToExecute As SqlClient.SqlCommand
        Dim prmParameter As SqlClient.SqlParameter

        SQLText = "SELECT Kamata "
        SQLText += " FROM dbo.tblTenderiOtplatni "
        SQLText += " WHERE TenderID=@TenderID AND Datum=@Datum "

        cmdToExecute = New SqlClient.SqlCommand(SQLText, AppGetDB)
        cmdToExecute.CommandType = CommandType.Text

        prmParameter = New SqlClient.SqlParameter("@TenderID", SqlDbType.Int)
        prmParameter.Value = TenderID
        cmdToExecute.Parameters.Add(prmParameter)
        prmParameter = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
        prmParameter.Value = Datum
        cmdToExecute.Parameters.Add(prmParameter)

        ReturnValue = NullToNula(cmdToExecute.ExecuteScalar)

        cmdToExecute.Dispose()

        ' JedanDan is the one-day interest computed by the caller from STANJE.
        ReturnValue = ReturnValue - JedanDan

        If ReturnValue < 0 Then
            ReturnValue = 0
        End If


        GetDnevnaKamata = ReturnValue
    End Function

    ''' <summary>
    ''' Groups paid-out amounts by cost name for the project between the two dates, counting account
    ''' types 3 or 4 with TRANS 5 or 55, then fills PL and FA from the percentage in txtBroj.
    ''' </summary>
    Private Sub Raspored()
        Dim SQLtext As String
        Dim cmdToExecute As SqlClient.SqlCommand
        Dim dsReport As New DataSet
        Dim prmParameter As SqlClient.SqlParameter

        Dim Ind As Integer = 0


        If txtDoDat.Text = "" Then
            txtDoDat.Text = FormatDateTime(Now(), DateFormat.ShortDate)
        End If
        ' An empty percentage becomes 0 formatted with two decimals, which CDbl reads back under
        ' the same culture.
        If txtBroj.Text = "" Then
            txtBroj.Text = FormatNumber(0, 2)
        End If

        Cursor.Current = Cursors.WaitCursor

        ' GRUPA is an empty string and BU stays 0.00 here; only UG comes from the database.
        SQLtext = "SELECT      N'' AS GRUPA, dbo.tblTroskovi.TrosakNazivLOC AS NAZIV, SUM(dbo.tblGkMaster.POTRAZUJE) AS UG, 0.00 AS FA, 0.00 AS PL, 0.00 AS BU "
        SQLtext += "FROM          dbo.tblGkMaster INNER JOIN " & _
                   "                        dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto INNER JOIN " & _
                   "                        dbo.tblTroskovi ON dbo.tblGkMaster.TrosakID = dbo.tblTroskovi.TrosakID " & _
                   "WHERE      (dbo.tblKonta.KontoTypeID = 3 OR " & _
                   "                        dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.ProjectID = @ProjectID) AND (dbo.tblGkMaster." & GetDDDN() & " BETWEEN @OdDat AND @DoDat) AND  " & _
                   "                        (dbo.tblGkMaster.TRANS = 5 OR " & _
                   "                        dbo.tblGkMaster.TRANS = 55) "
        SQLtext += "GROUP BY dbo.tblTroskovi.TrosakNazivLOC "

        cmdToExecute = New SqlClient.SqlCommand(SQLtext, AppGetDB)
        cmdToExecute.CommandType = CommandType.Text

        ' The date fields are passed as text into SmallDateTime parameters, so the conversion
        ' happens when the command executes.
        prmParameter = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        prmParameter.Value = txtOdDat.Text
        cmdToExecute.Parameters.Add(prmParameter)

        prmParameter = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        prmParameter.Value = txtDoDat.Text
        cmdToExecute.Parameters.Add(prmParameter)

        prmParameter = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
        prmParameter.Value = cboProject.SelectedItem.ID
        cmdToExecute.Parameters.Add(prmParameter)

        Dim daReport As New SqlClient.SqlDataAdapter(cmdToExecute)

        daReport.Fill(dsReport)
        daReport.Dispose()
        cmdToExecute.Dispose()
        ' PL repeats the entered percentage on every row, and FA is that share of UG. For example,
        ' UG 20000 at 15 gives FA 3000.
        For Ind = 0 To dsReport.Tables(0).Rows.Count - 1
            dsReport.Tables(0).Rows(Ind)("PL") = CDbl(txtBroj.Text)
            dsReport.Tables(0).Rows(Ind)("FA") = (dsReport.Tables(0).Rows(Ind)("UG") * CDbl(txtBroj.Text)) / 100
        Next

        ' The date range and project caption are passed along so they can be printed with the
        ' report.
        OpenReport("Raspored", dsReport, txtOdDat.Text, txtDoDat.Text, cboProject.Text, "", "", "", "", "", "", "", "")
        dsReport.Dispose()

    End Sub

    ''' <summary>
    ''' Sums the repayment schedule of signed tenders per period, then adds running totals in period
    ''' order.
    ''' </summary>
    Private Sub Projekcija()
        Dim strSQL As String
        Dim cmdToExecute As SqlClient.SqlCommand
        Dim prmParameter As SqlClient.SqlParameter
        Dim dsReport As New DataSet
        Dim Ind As Integer = 0
        Dim I_Glavnica As Double = 0.0
        Dim I_Kamata As Double = 0.0
        Dim I_KNS As Double = 0.0
        Dim I_Ukupno As Double = 0.0
        Dim R_ZaMenjavu As String = ""
        Dim DTable As New DataTable
        Dim dv As DataView
        Dim dtTblCustom As New DataTable

        Cursor.Current = Cursors.WaitCursor

        If rbAna.Checked = True Then
            strSQL = "SELECT CAST(YEAR(dbo.tblTenderiOtplatni.Datum) AS nvarchar) + N'-' + CASE WHEN MONTH(Datum) <= 6 THEN N'I' ELSE N'II' END AS PERIOD, " & _
                     " SUM(dbo.tblTenderiOtplatni.Glavnica) AS GLAVNICA, SUM(dbo.tblTenderiOtplatni.Kamata) AS KAMATA, SUM(dbo.tblTenderiOtplatni.KNS) AS KNS, " & _
                     " SUM(dbo.tblTenderiOtplatni.Glavnica + dbo.tblTenderiOtplatni.Kamata + dbo.tblTenderiOtplatni.KNS) AS UKUPNO, " & _
                     " 0.00 AS GLAVNICA_KUM, 0.00 AS KAMATA_KUM, 0.00 AS KNS_KUM, 0.00 AS UKUPNO_KUM"
            strSQL += " FROM dbo.tblTenderiOtplatni INNER JOIN " & _
                      " dbo.tblTenderi ON dbo.tblTenderiOtplatni.TenderID = dbo.tblTenderi.TenderID "
            strSQL += " WHERE (dbo.tblTenderi.ProjectID = @ProjectID) AND (ISNULL(dbo.tblTenderi.SignedOn, N'') <> N'') "
            ' When the first entry of cboIzvor is selected, no source filter is added, and
            ' @IzvorID is only created under the same condition.
            If cboIzvor.SelectedIndex <> 0 Then
                strSQL += " AND (dbo.tblTenderi.tmpIzvor=@IzvorID) "
            End If
            strSQL += " GROUP BY CAST(YEAR(dbo.tblTenderiOtplatni.Datum) AS nvarchar) + N'-' + CASE WHEN MONTH(Datum) <= 6 THEN N'I' ELSE N'II' END "

            R_ZaMenjavu = rbAna.Text

        Else
            strSQL = "SELECT CAST(YEAR(dbo.tblTenderiOtplatni.Datum) AS nvarchar) + N'-' + CASE WHEN MONTH(Datum) BETWEEN 1 AND 3 THEN N'I' WHEN MONTH(Datum) BETWEEN 4 AND 6 THEN N'II' WHEN MONTH(Datum) BETWEEN 7 AND 9 THEN N'III'ELSE N'IV' END AS PERIOD, " & _
                     " SUM(dbo.tblTenderiOtplatni.Glavnica) AS GLAVNICA, SUM(dbo.tblTenderiOtplatni.Kamata) AS KAMATA, SUM(dbo.tblTenderiOtplatni.KNS) AS KNS, " & _
                     " SUM(dbo.tblTenderiOtplatni.Glavnica + dbo.tblTenderiOtplatni.Kamata + dbo.tblTenderiOtplatni.KNS) AS UKUPNO, " & _
                     " 0.00 AS GLAVNICA_KUM, 0.00 AS KAMATA_KUM, 0.00 AS KNS_KUM, 0.00 AS UKUPNO_KUM"
            strSQL += " FROM dbo.tblTenderiOtplatni INNER JOIN " & _
                      " dbo.tblTenderi ON dbo.tblTenderiOtplatni.TenderID = dbo.tblTenderi.TenderID "
            strSQL += " WHERE (dbo.tblTenderi.ProjectID = @ProjectID) AND (ISNULL(dbo.tblTenderi.SignedOn, N'') <> N'') "
            If cboIzvor.SelectedIndex <> 0 Then
                strSQL += " AND (dbo.tblTenderi.tmpIzvor=@IzvorID) "
            End If
            strSQL += " GROUP BY CAST(YEAR(dbo.tblTenderiOtplatni.Datum) AS nvarchar) + N'-' + CASE WHEN MONTH(Datum) BETWEEN 1 AND 3 THEN N'I' WHEN MONTH(Datum) BETWEEN 4 AND 6 THEN N'II' WHEN MONTH(Datum) BETWEEN 7 AND 9 THEN N'III'ELSE N'IV' END "

            R_ZaMenjavu = rbSin.Text

        End If

        cmdToExecute = New SqlClient.SqlCommand(strSQL, AppGetDB)
        cmdToExecute.CommandType = CommandType.Text

        prmParameter = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
        prmParameter.Value = cboProject.SelectedItem.ID
        cmdToExecute.Parameters.Add(prmParameter)

        If cboIzvor.SelectedIndex <> 0 Then
            prmParameter = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
            prmParameter.Value = cboIzvor.SelectedItem.ID
            cmdToExecute.Parameters.Add(prmParameter)
        End If

        Dim daReport As New SqlClient.SqlDataAdapter(cmdToExecute)

        daReport.Fill(DTable)
        daReport.Dispose()
        cmdToExecute.Dispose()

        ' PERIOD is sorted as text. With four-digit years, the year prefix orders first, and I,
        ' II, III, IV then sort in their natural order, so the running totals follow time order.
        dv = New DataView(DTable)
        dv.Sort = "PERIOD ASC"
        dtTblCustom = dv.ToTable
        ' The cumulative columns carry running sums. For example, GLAVNICA values 100 and 250 give
        ' GLAVNICA_KUM values of 100 and 350.
        For Ind = 0 To dtTblCustom.Rows.Count - 1
            I_Glavnica += dtTblCustom.Rows(Ind).Item("GLAVNICA")
            ' "Kamata" finds the KAMATA column because DataTable column lookup ignores case when
            ' the name is unambiguous.
            I_Kamata += dtTblCustom.Rows(Ind).Item("Kamata")
            I_KNS += dtTblCustom.Rows(Ind).Item("KNS")
            I_Ukupno += dtTblCustom.Rows(Ind).Item("UKUPNO")

            dtTblCustom.Rows(Ind).Item("GLAVNICA_KUM") = I_Glavnica
            dtTblCustom.Rows(Ind).Item("KAMATA_KUM") = I_Kamata
            dtTblCustom.Rows(Ind).Item("KNS_KUM") = I_KNS
            dtTblCustom.Rows(Ind).Item("UKUPNO_KUM") = I_Ukupno
        Next
        ' ToTable creates a table that belongs to no DataSet, which is why it can be added to
        ' dsReport here.
        dsReport.Tables.Add(dtTblCustom)
        OpenReport("Projekcija", dsReport, R_ZaMenjavu, cboProject.Text, cboIzvor.Text, "", "", "", "", "", "", "", "")
        dsReport.Dispose()
        DTable.Dispose()
        dtTblCustom.Dispose()
        dv.Dispose()
    End Sub

End Class
