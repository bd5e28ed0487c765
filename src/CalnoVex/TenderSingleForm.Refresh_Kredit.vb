' Rebuilds a loan's repayment schedule from the rows of LVKrediti and the loan fields on the form,
' then corrects interest on chosen schedule rows in the database. Refresh_Kredit checks the input
' and works out the amount, tranche dates, first dates and instalment count. It saves the form,
' then passes these values to one or two clsScheduler runs, and the resulting table is bulk-copied
' into tblTenderiOtplatni. The form fields dtDatumTranse, dtIznosTranse, intKamataPer,
' intGlavnicaPer and the loan parameters are filled here as shared state before the scheduler
' reads them. After each database write, PopulateLVKrediti and Kredit_Zatvaranja run, so each
' later pass reads the list as reloaded rather than the rows it started with.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraRichEdit.Commands
Imports System.Data.Common
Imports System.Runtime.CompilerServices
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors

Partial Public Class TenderSingleForm
    Inherits System.Windows.Forms.Form

#Region "Refresh_Kredit"
    ''' <summary>
    ''' Rows of LVKrediti are read by position. Column 2 holds a date; columns 3, 4, 5 and 8 hold
    ''' amounts; column 11 holds an annex number; the item Text is the row ID. Tag "1", "0" or "-1"
    ''' marks the row's group, and a "-1" row ends the part that the interest passes walk. The
    ''' method stops with a message and no changes on missing dates, a zero total rate or a zero
    ''' amount, or when the user answers no.
    ''' </summary>
    Private Sub Refresh_Kredit()
        ' The names of every empty required date field are collected, so one message lists all of
        ' them instead of stopping at the first.
        Dim strPoruka As String = ""
        If txtPrvaGlavnica.Text = "" Then
            strPoruka = strPoruka & MM(lblDatumPrveGlavnice.Text)
        End If
        If txtPrvaKamata.Text = "" Then
            strPoruka = strPoruka & MM(lblDatumPrveKamate.Text)
        End If
        If txtSigned.Text = "" Then
            strPoruka = strPoruka & MM(lblSigned.Text)
        End If
        If Not strPoruka = "" Then
            MsgBox(MME(strPoruka))
            Exit Sub
        End If

        ' Empty numeric boxes get a formatted zero, so the CDbl and CInt calls further down do not
        ' fail on empty text.
        If txtNoPayments.Text = "" Then
            txtNoPayments.Text = FormatNumber(0, 0)
        End If
        If txtKamata.Text = "" Then
            txtKamata.Text = FormatNumber(0, 3)
        End If
        If txtEurBor.Text = "" Then
            txtEurBor.Text = FormatNumber(0, 3)
        End If
        If txtEurBorOld.Text = "" Then
            txtEurBorOld.Text = FormatNumber(0, 3)
        End If

        ' UkupnoKamata fills txtUkupnoKamata. The rest of the method uses it as a percent rate,
        ' divided by 100 and by 360 for daily interest.
        UkupnoKamata()

        If CDbl(txtUkupnoKamata.Text) <= 0 Then
            MsgBox(LoadRes(886, -1), vbExclamation)
            Exit Sub
        End If


        ' A first date that is not on the 1st of the month only warns; the user can still go on by
        ' answering yes (gYesNo other than 0).
        If DateAndTime.Day(CDate(txtPrvaGlavnica.Text)) <> 1 Or DateAndTime.Day(CDate(txtPrvaKamata.Text)) <> 1 Then
            ShowYesNo(LoadRes(901, -1), LoadRes(527, -1), "FMS.Sys")
            If gYesNo = 0 Then Exit Sub
        End If


        ShowYesNo(LoadRes(859, -1), LoadRes(527, -1), "FMS.Sys")
        If gYesNo = 0 Then Exit Sub

        Cursor.Current = Cursors.WaitCursor

        Kredit_Zatvaranja(lblTenderID.Text)

        Dim i As Integer = 0
        Dim intCounter As Integer = 0
        Dim decIznos As Decimal = 0
        Dim dblIznos As Double = 0
        Dim intIspucaneRate As Integer = 0
        Dim dtDatumZadnjegAneksa As Date
        Dim dtDatumKamate As Date = #1/1/2078#
        Dim dtDatumGlavnice As Date = #1/1/2078#
        Dim intAneks As Integer = -1
        Dim blnImaAneksa As Boolean = False
        ' An annex exists only if some Tag "1" row has a nonzero amount in column 4 or 5. Tag "1"
        ' rows with both columns zero do not count.
        For i = 0 To LVKrediti.Items.Count - 1
            If LVKrediti.Items(i).Tag = "1" Then
                If CDbl(LVKrediti.Items(i).SubItems(4).Text) <> 0 Or CDbl(LVKrediti.Items(i).SubItems(5).Text) <> 0 Then
                    blnImaAneksa = True
                    Exit For
                End If
            End If
        Next
        If blnImaAneksa Then
            ' Over the annex rows, the remaining amount is the sum of column 3 minus column 4,
            ' rounded to two decimals after every row. Rows with a nonzero column 4 are counted as
            ' used instalments, and the latest date and the highest column 11 value are kept.
            For i = 0 To LVKrediti.Items.Count - 1
                If LVKrediti.Items(i).Tag = "1" Then
                    If i = 0 Then
                        dtDatumZadnjegAneksa = FormatDateTime(LVKrediti.Items(i).SubItems(2).Text, vbShortDate)
                    End If
                    dblIznos = dblIznos + CDbl(LVKrediti.Items(i).SubItems(3).Text) - CDbl(LVKrediti.Items(i).SubItems(4).Text)
                    dblIznos = FormatNumber(dblIznos, 2)
                    If CDbl(LVKrediti.Items(i).SubItems(4).Text) <> 0 Then
                        intIspucaneRate = intIspucaneRate + 1
                    End If
                    If FormatDateTime(LVKrediti.Items(i).SubItems(2).Text, vbShortDate) > dtDatumZadnjegAneksa Then
                        dtDatumZadnjegAneksa = FormatDateTime(LVKrediti.Items(i).SubItems(2).Text, vbShortDate)
                    End If
                    If CInt(LVKrediti.Items(i).SubItems(11).Text) > intAneks Then intAneks = CInt(LVKrediti.Items(i).SubItems(11).Text)
                End If
            Next
            If Not dblIznos = 0 Then
                intCounter = 1
                decIznos = FormatNumber(dblIznos, 2)
            End If
        End If
        ' The next annex number is one above the highest found, or 0 when no Tag "1" row was seen.
        intAneks = intAneks + 1
        ' The earliest-date search starts one month after the date in the third row from the end,
        ' so the list needs at least three rows here. A row date below replaces this only if it is
        ' earlier.
        dtDatumKamate = DateAdd(DateInterval.Month, 1, CDate(LVKrediti.Items(LVKrediti.Items.Count - 3).SubItems(2).Text))
        dtDatumGlavnice = dtDatumKamate
        ' Tranche rows are the Tag "0" rows or, without an annex, every row not tagged "-1". Each
        ' nonzero column 3 adds one tranche and its amount, and the earliest dates with a nonzero
        ' column 4 and column 5 become the date candidates.
        For i = 0 To LVKrediti.Items.Count - 1
            If LVKrediti.Items(i).Tag = "0" Or (Not blnImaAneksa And LVKrediti.Items(i).Tag <> "-1") Then
                If Not CDbl(LVKrediti.Items(i).SubItems(3).Text) = 0 Then
                    intCounter = intCounter + 1
                    decIznos = decIznos + CDbl(LVKrediti.Items(i).SubItems(3).Text)
                End If
                If Not CDbl(LVKrediti.Items(i).SubItems(4).Text) = 0 Then
                    If CDate(LVKrediti.Items(i).SubItems(2).Text) < dtDatumKamate Then
                        dtDatumKamate = CDate(LVKrediti.Items(i).SubItems(2).Text)
                    End If
                End If
                If Not CDbl(LVKrediti.Items(i).SubItems(5).Text) = 0 Then
                    If CDate(LVKrediti.Items(i).SubItems(2).Text) < dtDatumGlavnice Then
                        dtDatumGlavnice = CDate(LVKrediti.Items(i).SubItems(2).Text)
                    End If
                End If
            End If
        Next
        ' The dates are recomputed only when the number of payments differs from txtTrajanje;
        ' otherwise the values from the loop above stay.
        If CInt(txtNoPayments.Text) <> CInt(txtTrajanje.Text) Then
            If blnImaAneksa Then
                ' Of the annex rows with zero in column 3, the last one in list order sets both
                ' dates.
                For i = 0 To LVKrediti.Items.Count - 1
                    If LVKrediti.Items(i).Tag = "1" Then
                        If CDbl(LVKrediti.Items(i).SubItems(3).Text) = 0 Then
                            dtDatumKamate = CDate(LVKrediti.Items(i).SubItems(2).Text)
                            dtDatumGlavnice = CDate(LVKrediti.Items(i).SubItems(2).Text)
                        End If
                    End If
                Next
                ' Example: a candidate of 15 Mar and a txtPrvaGlavnica of 1 Jun give a DateDiff of
                ' 3 months. With a EURIBOR date in January or July the result is 1 May, one month
                ' earlier; otherwise it is 1 Jun. A candidate on or after the text box date just
                ' moves one month forward.
                If dtDatumKamate < CDate(txtPrvaGlavnica.Text) Then
                    Dim lngDatumDiff As Long = DateAndTime.DateDiff(DateInterval.Month, dtDatumKamate, CDate(txtPrvaGlavnica.Text))
                    If (Month(CDate(txtDatumEuriBor.Text)) = 1 Or Month(CDate(txtDatumEuriBor.Text)) = 7) And Not lngDatumDiff = 1 Then
                        dtDatumKamate = DateAdd(DateInterval.Month, -1, CDate(txtPrvaGlavnica.Text))
                    Else
                        dtDatumKamate = CDate(txtPrvaGlavnica.Text)
                    End If
                Else
                    dtDatumKamate = DateAdd(DateInterval.Month, 1, dtDatumKamate)
                End If
                ' The same rule applies to the other pair. dtDatumKamate is matched against
                ' txtPrvaGlavnica and dtDatumGlavnice against txtPrvaKamata, and the assignment to
                ' dtPrvaKamata and dtPrvaGlavnica further down crosses them back.
                If dtDatumGlavnice < CDate(txtPrvaKamata.Text) Then
                    Dim liInter As Long = DateAndTime.DateDiff(DateInterval.Month, dtDatumGlavnice, CDate(txtPrvaKamata.Text))
                    If (Month(CDate(txtDatumEuriBor.Text)) = 1 Or Month(CDate(txtDatumEuriBor.Text)) = 7) And Not liInter = 1 Then
                        dtDatumGlavnice = DateAdd(DateInterval.Month, -1, CDate(txtPrvaKamata.Text))
                    Else
                        dtDatumGlavnice = CDate(txtPrvaKamata.Text)
                    End If
                Else
                    dtDatumGlavnice = DateAdd(DateInterval.Month, 1, dtDatumGlavnice)
                End If
            Else
                dtDatumGlavnice = CDate(txtPrvaKamata.Text)
                dtDatumKamate = CDate(txtPrvaGlavnica.Text)
            End If
        End If
        ' decIznos holds the annex remainder plus all tranche amounts; zero means there is nothing
        ' to schedule.
        decIznos = FormatNumber(decIznos, 2)
        If decIznos = 0 Then
            MsgBox(LoadRes(885, -1), vbExclamation)
            Exit Sub
        End If
        ' The arrays get indices 0 to intCounter and are filled from index 1, so index 0 stays
        ' unused. The entries added here match intCounter because they use the same conditions as
        ' the counting loops.
        Dim intCounterTran As Integer = 0
        ReDim Preserve Me.dtDatumTranse(intCounter)
        ReDim Preserve Me.dtIznosTranse(intCounter)
        ' With an annex remainder, the first tranche is that remainder, dated at the latest annex.
        If Not dblIznos = 0 Then
            intCounterTran = intCounterTran + 1
            dtDatumTranse(intCounterTran) = FormatDateTime(dtDatumZadnjegAneksa, vbShortDate)
            dtIznosTranse(intCounterTran) = FormatNumber(dblIznos, 2)
        End If
        For i = 0 To LVKrediti.Items.Count - 1
            If LVKrediti.Items(i).Tag = "0" Or (Not blnImaAneksa And LVKrediti.Items(i).Tag <> "-1") Then
                If Not CDbl(LVKrediti.Items(i).SubItems(3).Text) = 0 Then
                    intCounterTran = intCounterTran + 1
                    dtDatumTranse(intCounterTran) = FormatDateTime(LVKrediti.Items(i).SubItems(2).Text, vbShortDate)
                    dtIznosTranse(intCounterTran) = FormatNumber(CDbl(LVKrediti.Items(i).SubItems(3).Text), 2)
                End If
            End If
        Next


        ' Both period counts come from cboGlavnica, so interest and principal always get the same
        ' value; index 3, for example, gives 12. An index outside 0 to 6 leaves the previous
        ' values of the fields.
        Select Case cboGlavnica.SelectedIndex
            Case 0
                intKamataPer = 360
            Case 1
                intKamataPer = 52
            Case 2
                intKamataPer = 26
            Case 3
                intKamataPer = 12
            Case 4
                intKamataPer = 4
            Case 5
                intKamataPer = 2
            Case 6
                intKamataPer = 1
        End Select

        Select Case cboGlavnica.SelectedIndex
            Case 0
                intGlavnicaPer = 360
            Case 1
                intGlavnicaPer = 52
            Case 2
                intGlavnicaPer = 26
            Case 3
                intGlavnicaPer = 12
            Case 4
                intGlavnicaPer = 4
            Case 5
                intGlavnicaPer = 2
            Case 6
                intGlavnicaPer = 1
        End Select


        dblIznosZajma = decIznos
        dblKamata = CDec(txtUkupnoKamata.Text)
        ' Instalments already used in annex rows are subtracted from the requested count.
        intBrojRata = CInt(txtNoPayments.Text) - intIspucaneRate
        ' With an annex remainder the derived dates are used; otherwise the text box dates are
        ' taken as entered.
        If Not dblIznos = 0 Then
            dtPrvaKamata = dtDatumGlavnice
            dtPrvaGlavnica = dtDatumKamate
        Else
            dtPrvaKamata = CDate(txtPrvaKamata.Text)
            dtPrvaGlavnica = CDate(txtPrvaGlavnica.Text)
        End If
        intPeriodObracuna = 1
        Dim blnError As Boolean = False

        ' Three cases are rejected: a first date before the first tranche, or principal before
        ' interest. They are rejected only when there is no annex remainder; with one, the same
        ' conditions pass silently.
        If dtPrvaGlavnica < dtDatumTranse(1) Then
            blnError = True
        End If
        If dtPrvaKamata < dtDatumTranse(1) Then
            blnError = True
        End If
        If dtPrvaGlavnica < dtPrvaKamata Then
            blnError = True
        End If
        If blnError And dblIznos = 0 Then
            MsgBox(LoadRes(884, -1), MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The form is saved before any schedule rows are written.
        Save(True, False)

        Dim clsS As New clsScheduler

        Dim dsTempAneksa As DataSet = Nothing
        Dim decNeotplacenaGlavnicaEndQ As Decimal = 0

        Dim intBrojRataNakonAneksaQ As Integer = 0
        Dim dtPrvaKamataAneksaQ As Date
        Dim dtPrvaGlavnicaAneksaQ As Date
        Dim intBrIspucanihRata As Integer = 0
        ' With an annex and a EURIBOR date in January or July, a first scheduler run uses the
        ' margin plus the old EURIBOR. It supplies only the first schedule row; the rest is
        ' planned again below at the full rate.
        If blnImaAneksa AndAlso (Month(CDate(txtDatumEuriBor.Text)) = 1 Or Month(CDate(txtDatumEuriBor.Text)) = 7) Then
            clsS.IntRate = CDec(txtKamata.Text) + CDec(txtEurBorOld.Text)

            clsS.LoanAmount = dblIznosZajma
            clsS.GlavnicaPeriod = intGlavnicaPer
            clsS.KamataPeriod = intKamataPer
            clsS.BrojTransi = CShort(intCounter)
            clsS.PeriodObracuna = intPeriodObracuna
            clsS.BrojRata = intBrojRata
            clsS.DatumPrveKamate = dtPrvaKamata
            clsS.DatumPrveGlavnice = dtPrvaGlavnica
            clsS.BrojIspucanihRata = intIspucaneRate
            clsS.KreditID = lblTenderID.Text
            clsS.Aneks = intAneks
            clsS.DatumPocetkaKNS = DateAdd(DateInterval.Day, MojaFirma.KR_KNSDani, CDate(txtSigned.Text))
            ' DeleteSchTemp is called with the tender ID before each MakeSchedule run.
            clsS.DeleteSchTemp(CInt(lblTenderID.Text))
            clsS.MakeSchedule(cboMetod.SelectedItem.id, dtDatumTranse, dtIznosTranse)
            dsTempAneksa = clsS.DS
            clsS = Nothing

            ' If that first row falls before the first principal date, no instalment is used up;
            ' otherwise one instalment moves from the remaining count to the used count.
            If dsTempAneksa.Tables(0).Rows(0).Item("Datum") < dtPrvaGlavnica Then
                intBrojRataNakonAneksaQ = intBrojRata
                intBrIspucanihRata = intIspucaneRate
            Else
                intBrojRataNakonAneksaQ = intBrojRata - 1
                intBrIspucanihRata = intIspucaneRate + 1
            End If

            ' Example: a loan of 100,000 with 2,000 principal in the first row leaves 98,000 for
            ' the second run, which starts one month later. The last tranche is moved one month
            ' and its amount is replaced by this balance.
            decNeotplacenaGlavnicaEndQ = dblIznosZajma - dsTempAneksa.Tables(0).Rows(0).Item("Glavnica")

            dtPrvaKamataAneksaQ = DateAdd(DateInterval.Month, 1, dtPrvaKamata)
            dtPrvaGlavnicaAneksaQ = DateAdd(DateInterval.Month, 1, dtPrvaGlavnica)
            dtDatumTranse(dtDatumTranse.GetLength(0) - 1) = DateAdd(DateInterval.Month, 1, dtDatumTranse(dtDatumTranse.GetLength(0) - 1))
            dtIznosTranse(dtIznosTranse.GetLength(0) - 1) = decNeotplacenaGlavnicaEndQ
        Else
            ' Without that split, the second run covers the whole amount with the unchanged dates
            ' and counts.
            decNeotplacenaGlavnicaEndQ = dblIznosZajma
            intBrojRataNakonAneksaQ = intBrojRata
            dtPrvaKamataAneksaQ = dtPrvaKamata
            dtPrvaGlavnicaAneksaQ = dtPrvaGlavnica
            intBrIspucanihRata = intIspucaneRate
        End If

        clsS = New clsScheduler

        ' The full rate here is txtUkupnoKamata, not the margin plus old EURIBOR of the first run.
        clsS.IntRate = dblKamata
        clsS.LoanAmount = decNeotplacenaGlavnicaEndQ
        clsS.GlavnicaPeriod = intGlavnicaPer
        clsS.KamataPeriod = intKamataPer
        clsS.BrojTransi = CShort(intCounter)
        clsS.PeriodObracuna = intPeriodObracuna
        clsS.BrojRata = CShort(intBrojRataNakonAneksaQ)
        clsS.DatumPrveKamate = dtPrvaKamataAneksaQ
        clsS.DatumPrveGlavnice = dtPrvaGlavnicaAneksaQ
        clsS.BrojIspucanihRata = intBrIspucanihRata
        clsS.KreditID = lblTenderID.Text
        clsS.Aneks = intAneks
        clsS.DatumPocetkaKNS = DateAdd(DateInterval.Day, MojaFirma.KR_KNSDani, CDate(txtSigned.Text))
        clsS.DeleteSchTemp(CInt(lblTenderID.Text))
        clsS.MakeSchedule(cboMetod.SelectedItem.id, dtDatumTranse, dtIznosTranse)
        Dim dsTempQ As DataSet = clsS.DS
        clsS = Nothing


        ' The first row of the first run is copied by column position to the top of the second
        ' run's table. This relies on both runs giving the same column layout.
        If blnImaAneksa AndAlso (Month(CDate(txtDatumEuriBor.Text)) = 1 Or Month(CDate(txtDatumEuriBor.Text)) = 7) Then
            Dim i2 As Integer
            Dim drNR As DataRow

            drNR = dsTempQ.Tables(0).NewRow
            For i2 = 0 To dsTempQ.Tables(0).Columns.Count - 1
                drNR.Item(i2) = dsTempAneksa.Tables(0).Rows(0).Item(i2)
            Next
            dsTempQ.Tables(0).Rows.InsertAt(drNR, 0)

        End If
        dsTempQ.AcceptChanges()

        Dim lConnection As Data.SqlClient.SqlConnection = AppGetDB()

        ' The table is bulk-copied into tblTenderiOtplatni in batches of 10 rows. No column
        ' mappings are set, so columns are matched by position.
        Dim lBulkCopy As New Data.SqlClient.SqlBulkCopy(lConnection, SqlClient.SqlBulkCopyOptions.Default, Nothing)
        lBulkCopy.NotifyAfter = 10
        lBulkCopy.DestinationTableName = "tblTenderiOtplatni"
        lBulkCopy.BatchSize = 10
        lBulkCopy.WriteToServer(dsTempQ.Tables(0))
        lBulkCopy.Close()
        dsTempQ.Dispose()
        ' The list is reloaded so the interest pass below reads the new schedule rows and their
        ' IDs.
        PopulateLVKrediti()
        Kredit_Zatvaranja(lblTenderID.Text)
        Dim sSQL As String
        Dim prm As SqlClient.SqlParameter
        Dim comm As SqlClient.SqlCommand

        sSQL = ""
        ' State for the first interest pass. dblGlavnica is the balance being charged,
        ' dtDatumObracuna the date interest runs from, and dblKamat the sum so far. blnPozitivno
        ' is set once a row has been settled, blnGlavnica when the last nonzero row fell on the
        ' 1st, and blnIme14dana once the day adjustment was applied.
        Dim dblGlavnica As Double = 0
        Dim dtDatumObracuna As Date
        Dim intDana As Integer = 0
        Dim dblKamat As Double = 0
        Dim blnPozitivno As Boolean = False
        Dim blnGlavnica As Boolean = False
        Dim blnIme14dana As Boolean = False
        For i = 0 To LVKrediti.Items.Count - 1
            If LVKrediti.Items(i).Tag = "-1" Then
                Exit For
            End If
            ' A row with a nonzero column 3 starts or continues the accrual. The first such row
            ' only sets the balance from column 3 and the start date.
            If Not CDbl(LVKrediti.Items(i).SubItems(3).Text) = 0 Then
                If dblGlavnica = 0 Then
                    dblGlavnica = CDbl(LVKrediti.Items(i).SubItems(3).Text)
                    dtDatumObracuna = CDate(LVKrediti.Items(i).SubItems(2).Text)
                    blnPozitivno = False
                    If DateAndTime.Day(CDate(LVKrediti.Items(i).SubItems(2).Text)) = 1 Then
                        blnGlavnica = True
                    Else
                        blnGlavnica = False
                    End If
                Else
                    ' The day count is adjusted by the month of the current row, once until the
                    ' next annex or settled row: 31-day months subtract one, and February adds one
                    ' in a leap year and two otherwise. Example: 10 Mar to 25 Mar gives 15 - 1 =
                    ' 14 days. Negative counts become 0.
                    intDana = DateAndTime.DateDiff(DateInterval.Day, dtDatumObracuna, CDate(LVKrediti.Items(i).SubItems(2).Text))
                    If Not blnIme14dana Then
                        Select Case Month(CDate(LVKrediti.Items(i).SubItems(2).Text))
                            Case 1, 3, 5, 7, 8, 10, 12
                                intDana = intDana - 1
                            Case 2
                                If Date.IsLeapYear(Year(CDate(LVKrediti.Items(i).SubItems(2).Text))) Then
                                    intDana = intDana + 1
                                Else
                                    intDana = intDana + 2
                                End If
                        End Select
                        blnIme14dana = True
                    End If
                    If intDana < 0 Then intDana = 0
                    ' Interest up to this row is charged on the previous row's column 8 balance;
                    ' after that, the balance becomes this row's column 8.
                    dblGlavnica = CDbl(LVKrediti.Items(i - 1).SubItems(8).Text)
                    dblKamat = dblKamat + dblGlavnica * (CDbl(txtUkupnoKamata.Text) / 100 / 360) * intDana
                    dblGlavnica = CDbl(LVKrediti.Items(i).SubItems(8).Text)
                    dtDatumObracuna = CDate(LVKrediti.Items(i).SubItems(2).Text)
                    blnPozitivno = False
                    If DateAndTime.Day(CDate(LVKrediti.Items(i).SubItems(2).Text)) = 1 Then
                        blnGlavnica = True
                    Else
                        blnGlavnica = False
                    End If
                End If
            ElseIf LVKrediti.Items(i).Tag = "1" Then
                dtDatumObracuna = CDate(LVKrediti.Items(i).SubItems(2).Text)
                blnPozitivno = True
                dblKamat = 0
                blnIme14dana = False
            Else
                ' Only the first zero-amount row after a nonzero row is settled, and none when
                ' that nonzero row fell on the 1st. After a settlement, blnPozitivno blocks later
                ' rows until the next nonzero row.
                If Not blnPozitivno And Not blnGlavnica Then
                    intDana = DateAndTime.DateDiff(DateInterval.Day, dtDatumObracuna, CDate(LVKrediti.Items(i).SubItems(2).Text))
                    If intDana < 0 Then intDana = 0
                    ' With a EURIBOR date in January or July the margin plus old EURIBOR is used;
                    ' otherwise the total rate. Example: 10,000 from 15 Mar to 1 Apr at a rate of
                    ' 3.6 gives 10,000 × 0.036 / 360 × 17 = 17.00.
                    If txtDatumEuriBor.Text <> "" AndAlso (Month(CDate(txtDatumEuriBor.Text)) = 1 Or Month(CDate(txtDatumEuriBor.Text)) = 7) Then
                        Dim Kamata As Decimal = CDec(txtKamata.Text) + CDec(txtEurBorOld.Text)
                        dblKamat = dblKamat + dblGlavnica * ((Kamata / 100) / 360) * intDana
                    Else
                        dblKamat = dblKamat + dblGlavnica * (CDbl(txtUkupnoKamata.Text) / 100 / 360) * intDana
                    End If
                    dblKamat = FormatNumber(dblKamat, 2)
                    ' Only a positive result overwrites the Kamata of the row whose ID is the item
                    ' Text.
                    If dblKamat > 0 Then
                        sSQL = "UPDATE dbo.tblTenderiOtplatni "
                        sSQL = sSQL & " SET Kamata = ROUND(@PrvaKamata,2) "
                        sSQL = sSQL & " WHERE (ID = @ID) "

                        comm = New SqlClient.SqlCommand(sSQL, AppGetDB)
                        comm.CommandType = CommandType.Text

                        prm = New SqlClient.SqlParameter("@PrvaKamata", SqlDbType.Float)
                        prm.Value = FormatNumber(dblKamat, 2)
                        comm.Parameters.Add(prm)

                        prm = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
                        prm.Value = LVKrediti.Items(i).Text
                        comm.Parameters.Add(prm)

                        comm.ExecuteNonQuery()
                        comm.Dispose()
                    End If
                End If
                blnIme14dana = False
                dtDatumObracuna = CDate(LVKrediti.Items(i).SubItems(2).Text)
                blnPozitivno = True
                dblKamat = 0
            End If
        Next

        ' Reloaded again so the EURIBOR pass sees the interest values just written.
        PopulateLVKrediti()
        Kredit_Zatvaranja(lblTenderID.Text)

        Dim iMJNeu As Integer = 0
        Dim iGodNeu As Integer = 0
        Dim intN14Dana As Integer = -1
        Dim intEurbor14Dana As Integer = -1
        Dim dblKamataLibor As Double = 0

        Dim dblIzn14Dana As Double = 0
        Dim dtDatKam As Date
        Dim dtDatKamTek As Date
        Dim intDana14 As Integer = 0
        Dim dblKam As Double = 0
        ' The EURIBOR pass runs only when a EURIBOR date is set. iMJNeu and iGodNeu hold the month
        ' after it, with December rolling to January of the next year.
        If Not txtDatumEuriBor.Text = "" Then
            iMJNeu = Month(CDate(txtDatumEuriBor.Text)) + 1
            iGodNeu = Year(CDate(txtDatumEuriBor.Text))
            If iMJNeu = 13 Then
                iMJNeu = 1
                iGodNeu = iGodNeu + 1
            End If

            ' The target row is the first Tag "0" row, other than the row at index 0, with a zero
            ' column 3 in that following month. It is chosen only if the new EURIBOR differs from
            ' a nonzero old one.
            For i = 0 To LVKrediti.Items.Count - 1
                If LVKrediti.Items(i).Tag = "-1" Then
                    Exit For
                End If
                If LVKrediti.Items(i).Tag = "0" Then
                    If CDbl(LVKrediti.Items(i).SubItems(3).Text) = 0 Then
                        If iMJNeu = Month(CDate(LVKrediti.Items(i).SubItems(2).Text)) And iGodNeu = Year(CDate(LVKrediti.Items(i).SubItems(2).Text)) Then
                            If i > 0 Then
                                If (Not CDbl(txtEurBor.Text) = CDbl(txtEurBorOld.Text) And Not CDbl(txtEurBorOld.Text) = 0) Then
                                    intEurbor14Dana = LVKrediti.Items(i).Index
                                    Exit For
                                End If
                            End If
                        End If
                    End If
                End If
            Next


            If Not intEurbor14Dana = -1 Then
                ' dtDatKam is the 1st of the EURIBOR date's month; for example, 17 Jul becomes 1
                ' Jul.
                dtDatKam = DateAdd(DateInterval.Day, -DateAndTime.Day(CDate(txtDatumEuriBor.Text)) + 1, CDate(txtDatumEuriBor.Text))


                ' The start row is the first row dated in that month or, failing that, the last
                ' row dated before it.
                For i = 0 To LVKrediti.Items.Count - 1
                    If LVKrediti.Items(i).Tag = "-1" Then
                        Exit For
                    End If
                    If CDate(LVKrediti.Items(i).SubItems(2).Text) < dtDatKam Then
                        intN14Dana = LVKrediti.Items(i).Index
                    Else
                        If CDate(LVKrediti.Items(i).SubItems(2).Text) < dtDatKam Then
                            intN14Dana = LVKrediti.Items(i).Index
                            Exit For
                        Else
                            If Month(CDate(LVKrediti.Items(i).SubItems(2).Text)) = Month(dtDatKam) And Year(CDate(LVKrediti.Items(i).SubItems(2).Text)) = Year(dtDatKam) Then
                                intN14Dana = LVKrediti.Items(i).Index
                                Exit For
                            End If
                        End If
                    End If
                Next

                'prolazimo od N14Dana do EurBor14Dana
                For i = intN14Dana To intEurbor14Dana
                    ' Rows dated before or on dtDatKam only set the balance from column 8 and
                    ' start the accrual at dtDatKam.
                    If CDate(LVKrediti.Items(i).SubItems(2).Text) < dtDatKam Then
                        dblIzn14Dana = CDbl(LVKrediti.Items(i).SubItems(8).Text)
                        dtDatKamTek = dtDatKam
                    ElseIf CDate(LVKrediti.Items(i).SubItems(2).Text) = dtDatKam Then
                        If CDbl(LVKrediti.Items(i).SubItems(3).Text) <> 0 Then
                            dblIzn14Dana = CDbl(LVKrediti.Items(i).SubItems(8).Text)
                            dtDatKamTek = dtDatKam
                        Else
                            dblIzn14Dana = CDbl(LVKrediti.Items(i).SubItems(8).Text)
                            dtDatKamTek = dtDatKam
                        End If
                    Else
                        ' Within the EURIBOR month, rows up to the 14th accrue at the margin plus
                        ' old EURIBOR. Later rows split the stretch at the EURIBOR date, with the
                        ' old rate before it and the new rate after. A stretch that already starts
                        ' after the 14th uses only the new rate.
                        If Month(CDate(LVKrediti.Items(i).SubItems(2).Text)) = Month(dtDatKam) And Year(CDate(LVKrediti.Items(i).SubItems(2).Text)) = Year(dtDatKam) Then
                            If DateAndTime.Day(CDate(LVKrediti.Items(i).SubItems(2).Text)) <= 14 Then
                                intDana14 = DateAndTime.DateDiff(DateInterval.Day, dtDatKamTek, CDate(LVKrediti.Items(i).SubItems(2).Text))
                                dblKam = (CDbl(txtKamata.Text) + CDbl(txtEurBorOld.Text)) / 100 / 360
                                ' Each part is rounded to two decimals before it is added to
                                ' dblKamataLibor.
                                dblKamataLibor = dblKamataLibor + FormatNumber(dblIzn14Dana * intDana14 * dblKam, 2)
                                dtDatKamTek = CDate(LVKrediti.Items(i).SubItems(2).Text)
                                dblIzn14Dana = CDbl(LVKrediti.Items(i).SubItems(8).Text)
                            Else
                                If DateAndTime.Day(dtDatKamTek) <= 14 Then
                                    intDana14 = DateAndTime.DateDiff(DateInterval.Day, dtDatKamTek, CDate(txtDatumEuriBor.Text))
                                    If intDana14 < 0 Then intDana14 = 0
                                    dblKam = (CDbl(txtKamata.Text) + CDbl(txtEurBorOld.Text)) / 100 / 360
                                    dblKamataLibor = dblKamataLibor + FormatNumber(dblIzn14Dana * intDana14 * dblKam, 2)
                                    intDana14 = DateAndTime.DateDiff(DateInterval.Day, CDate(txtDatumEuriBor.Text), CDate(LVKrediti.Items(i).SubItems(2).Text))
                                    If intDana14 < 0 Then intDana14 = 0
                                    dblKam = (CDbl(txtKamata.Text) + CDbl(txtEurBor.Text)) / 100 / 360
                                    dblKamataLibor = dblKamataLibor + FormatNumber(dblIzn14Dana * intDana14 * dblKam, 2)
                                    dtDatKamTek = CDate(LVKrediti.Items(i).SubItems(2).Text)
                                    dblIzn14Dana = CDbl(LVKrediti.Items(i).SubItems(8).Text)
                                Else
                                    intDana14 = DateAndTime.DateDiff(DateInterval.Day, dtDatKamTek, CDate(LVKrediti.Items(i).SubItems(2).Text))
                                    dblKam = (CDbl(txtKamata.Text) + CDbl(txtEurBor.Text)) / 100 / 360
                                    dblKamataLibor = dblKamataLibor + FormatNumber(dblIzn14Dana * intDana14 * dblKam, 2)
                                    dtDatKamTek = CDate(LVKrediti.Items(i).SubItems(2).Text)
                                    dblIzn14Dana = CDbl(LVKrediti.Items(i).SubItems(8).Text)
                                End If

                            End If
                        Else
                            ' Rows after that month follow the same split, but the new-rate part
                            ' loses one day when dtDatKam is in December, January or July.
                            ' Example: 100,000 from 1 Jul, EURIBOR date 15 Jul, row on 1 Aug,
                            ' margin 2, old rate 1, new rate 1.5. That gives 14 × 100,000 × 0.03 /
                            ' 360 = 116.67 plus (17 - 1) × 100,000 × 0.035 / 360 = 155.56, for a
                            ' total of 272.23.
                            If DateAndTime.Day(dtDatKamTek) <= 14 Then
                                intDana14 = DateAndTime.DateDiff(DateInterval.Day, dtDatKamTek, CDate(txtDatumEuriBor.Text))
                                If intDana14 < 0 Then intDana14 = 0
                                dblKam = (CDbl(txtKamata.Text) + CDbl(txtEurBorOld.Text)) / 100 / 360
                                dblKamataLibor = dblKamataLibor + FormatNumber(dblIzn14Dana * intDana14 * dblKam, 2)
                                intDana14 = DateAndTime.DateDiff(DateInterval.Day, CDate(txtDatumEuriBor.Text), CDate(LVKrediti.Items(i).SubItems(2).Text))
                                If Month(dtDatKam) = 12 Or Month(dtDatKam) = 1 Or Month(dtDatKam) = 7 Then intDana14 = intDana14 - 1
                                If intDana14 < 0 Then intDana14 = 0
                                dblKam = (CDbl(txtKamata.Text) + CDbl(txtEurBor.Text)) / 100 / 360
                                dblKamataLibor = dblKamataLibor + FormatNumber(dblIzn14Dana * intDana14 * dblKam, 2)
                                dtDatKamTek = CDate(LVKrediti.Items(i).SubItems(2).Text)
                                dblIzn14Dana = CDbl(LVKrediti.Items(i).SubItems(8).Text)
                            Else
                                intDana14 = DateAndTime.DateDiff(DateInterval.Day, dtDatKamTek, CDate(LVKrediti.Items(i).SubItems(2).Text))
                                If Month(dtDatKam) = 12 Or Month(dtDatKam) = 1 Or Month(dtDatKam) = 7 Then intDana14 = intDana14 - 1
                                If intDana14 < 0 Then intDana14 = 0
                                dblKam = (CDbl(txtKamata.Text) + CDbl(txtEurBor.Text)) / 100 / 360
                                dblKamataLibor = dblKamataLibor + FormatNumber(dblIzn14Dana * intDana14 * dblKam, 2)
                                dtDatKamTek = CDate(LVKrediti.Items(i).SubItems(2).Text)
                                dblIzn14Dana = CDbl(LVKrediti.Items(i).SubItems(8).Text)
                            End If
                        End If
                    End If
                Next

                ' The sum replaces the Kamata of the target row only, with a note naming the
                ' EURIBOR date. Rows between the start and the target keep their values.
                sSQL = "UPDATE dbo.tblTenderiOtplatni "
                sSQL = sSQL & " SET Kamata = @Kamata, Napomena = @Napomena "
                sSQL = sSQL & " WHERE (ID = @ID) "

                comm = New SqlClient.SqlCommand(sSQL, AppGetDB)
                comm.CommandType = CommandType.Text

                prm = New SqlClient.SqlParameter("@Kamata", SqlDbType.Float)
                prm.Value = FormatNumber(dblKamataLibor, 2)
                comm.Parameters.Add(prm)

                prm = New SqlClient.SqlParameter("@Napomena", SqlDbType.NVarChar, 200)
                prm.Value = "Promjena Libora na " & txtDatumEuriBor.Text
                comm.Parameters.Add(prm)

                prm = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
                prm.Value = LVKrediti.Items(intEurbor14Dana).Text
                comm.Parameters.Add(prm)

                comm.ExecuteNonQuery()
                comm.Dispose()
            End If
        End If

        ' A final reload shows both interest updates, then the wait cursor set earlier is cleared.
        PopulateLVKrediti()
        Kredit_Zatvaranja(lblTenderID.Text)
        Cursor.Current = Cursors.Default

    End Sub
#End Region
End Class
