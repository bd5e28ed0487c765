' Rebuilds the repayment schedule for the tender on this form, then makes later passes over the
' stored rows to add extra amounts. It checks the required dates and the total rate, and asks the
' user to confirm. Dated column 3 amounts from LVKrediti go into the form-level arrays
' dtDatumTranse and dtIznosTranse. These, with the period and count fields, go to clsScheduler,
' and its table is bulk-copied into tblTenderiOtplatni. The list is reloaded after each write,
' because the KNS pass, the first-interest pass and the rate-change pass each read the refreshed
' rows and their IDs.
#Region " Imports "
Imports System
Imports CalnoVex.modPomocneFunkcije
Imports CalnoVex.modSable
Imports DevExpress.XtraReports.UI
Imports System.Data.SqlClient
Imports CalnoVex.JeziciStuff
Imports CalnoVex.LicenceStuff
Imports CalnoVex.SinglesStuff
Imports DevExpress.XtraEditors

#End Region

Partial Public Class TenderSingleForm
    Inherits System.Windows.Forms.Form

#Region " Fields "

#End Region


    ''' <summary>
    ''' Any failed check or a No answer leaves the method before Save, so nothing is deleted or
    ''' written in those cases.
    ''' </summary>
    Private Sub Refresh_Kredit_old()
		' Each empty required field adds its label text through MM. All missing fields are
		' reported in one message, and the method then stops.
		Dim strKreditBreaks As String = ""
		If txtPrvaGlavnica.Text = "" Then strKreditBreaks = strKreditBreaks & MM(lblDatumPrveGlavnice.Text)
		If txtPrvaKamata.Text = "" Then strKreditBreaks = strKreditBreaks & MM(lblDatumPrveKamate.Text)
		If txtSigned.Text = "" Then strKreditBreaks = strKreditBreaks & MM(lblSigned.Text)
		If txtCompletedPlan.Text = "" Then strKreditBreaks = strKreditBreaks & MM(lblCompletedPlan.Text)
		If strKreditBreaks <> "" Then
			MsgBox(MME(strKreditBreaks))
			Exit Sub
		End If

		' Blank numeric fields get a formatted zero, so the later CDbl calls on them do not throw
		' on empty text.
		If txtNoPayments.Text = "" Then txtNoPayments.Text = FormatNumber(0, 0)
		If txtKamata.Text = "" Then txtKamata.Text = FormatNumber(0,3)
		If txtEurBor.Text = "" Then txtEurBor.Text = FormatNumber(0,3)
		If txtEurBorOld.Text = "" Then txtEurBorOld.Text = FormatNumber(0,3)
		UkupnoKamata()
        ' The total rate in txtUkupnoKamata must be positive. A zero or negative total stops
        ' before anything is saved or deleted.
        If CDbl(txtUkupnoKamata.Text) <= 0 Then
            MsgBox(LoadRes(886, -1), MsgBoxStyle.Exclamation)
			Exit Sub
		End If
		' The user confirms only if either first date is not the 1st of a month; answering No
		' stops. The confirmation on the next prompt is asked every time.
		If Not (Microsoft.VisualBasic.DateAndTime.Day(CDate(txtPrvaGlavnica.Text)) = 1) Or Not (Microsoft.VisualBasic.DateAndTime.Day(CDate(txtPrvaKamata.Text)) = 1) Then
            ShowYesNo(LoadRes(901, -1), LoadRes(527, -1), "FMS.Sys")
            If gYesNo = modKonstante.enuYesNo.No Then Exit Sub
		End If
        ShowYesNo(LoadRes(859, -1), LoadRes(527, -1), "FMS.Sys")
        If gYesNo = modKonstante.enuYesNo.No Then Exit Sub

        Cursor.Current = Cursors.WaitCursor

		Kredit_Zatvaranja(lblTenderID.Text)
        Dim i As Integer = 0
        Dim x As Integer = 0
        ' UkupnoOstalo counts the amount rows passed to the scheduler. DatumPromjeneKNS holds a
        ' sum of amounts, not a date, and becomes the loan amount.
        Dim UkupnoOstalo As Integer = 0
        Dim DatumPromjeneKNS As Decimal = 0
        Dim StariKNS As Double = 0
		Dim intAneks As Integer = -1
        Dim blnZastoKasnjenje As Boolean = False
        Dim DatumPrveKamate As Date
        ' blnZastoKasnjenje becomes True when any Tag "1" row has a nonzero column 4 or 5. It
        ' decides which rows the later loops select.
        For i = 0 To LVKrediti.Items.Count - 1
            If LVKrediti.Items(i).Tag = "1" Then
                If CDbl(LVKrediti.Items(i).SubItems(4).Text) <> 0 Or CDbl(LVKrediti.Items(i).SubItems(5).Text) <> 0 Then
                    blnZastoKasnjenje = True
                    Exit For
                End If
            End If
        Next
        If blnZastoKasnjenje Then
            ' Tag "1" rows are folded into one carried amount: StariKNS adds column 3 minus column
            ' 4, rounded at each step. For example, rows (1000, 200) and (500, 0) give 1300.
            For i = 0 To LVKrediti.Items.Count - 1
                If LVKrediti.Items(i).Tag = "1" Then
                    ' If the first Tag "1" row is not index 0, DatumPrveKamate starts at Date's
                    ' default. The comparison below still ends at the latest Tag "1" date.
                    If i = 0 Then DatumPrveKamate = CDate(FormatDateTime(LVKrediti.Items(i).SubItems(2).Text, DateFormat.ShortDate))
                    StariKNS = StariKNS + CDbl(LVKrediti.Items(i).SubItems(3).Text) - CDbl(LVKrediti.Items(i).SubItems(4).Text)
                    StariKNS = FormatNumber(StariKNS, 2)
                    ' x counts Tag "1" rows with a nonzero column 4. It reduces the instalment
                    ' count and is passed as BrojIspucanihRata.
                    If LVKrediti.Items(i).SubItems(4).Text <> 0 Then
                        x += 1
                    End If
                    If CDate(FormatDateTime(LVKrediti.Items(i).SubItems(2).Text, DateFormat.ShortDate)) > DatumPrveKamate Then
                        DatumPrveKamate = CDate(FormatDateTime(LVKrediti.Items(i).SubItems(2).Text, DateFormat.ShortDate))
                    End If
                    ' intAneks keeps the largest column 11 value among Tag "1" rows. With no such
                    ' rows it stays -1 and becomes 0 after the increment.
                    If CInt(LVKrediti.Items(i).SubItems(11).Text) > intAneks Then intAneks = CInt(LVKrediti.Items(i).SubItems(11).Text)

                End If
            Next i
            ' A nonzero carried amount becomes the first tranche. The count and the sum start from
            ' it before the loop below adds the remaining rows.
            If StariKNS <> 0 Then
                UkupnoOstalo = 1
                DatumPromjeneKNS = FormatNumber(StariKNS, 2)
            End If
        End If
        intAneks += 1
        Dim dtDatumPrveKamate As Date = #1/1/2078#
        ' The upper bound for both first dates is one month after the third-last list row, so the
        ' list needs at least three rows. The loop below can only move these dates earlier.
        dtDatumPrveKamate = (DateAdd(DateInterval.Month, 1, CDate(LVKrediti.Items(LVKrediti.Items.Count - 3).SubItems(2).Text)))
        Dim dtDatumPrveGlavnice As Date = #1/1/2078#
        dtDatumPrveGlavnice = dtDatumPrveKamate
        For i = 0 To LVKrediti.Items.Count - 1
            ' Tag "0" rows are always taken. When no Tag "1" row had column 4 or 5 set, every row
            ' except Tag "-1" is taken.
            If LVKrediti.Items(i).Tag = "0" Or (Not blnZastoKasnjenje And LVKrediti.Items(i).Tag <> "-1") Then
                If CDbl(LVKrediti.Items(i).SubItems(3).Text) <> 0 Then
                    UkupnoOstalo += 1
                    DatumPromjeneKNS += CDbl(LVKrediti.Items(i).SubItems(3).Text)
                End If
                ' The earliest row date with a nonzero column 4 becomes dtDatumPrveKamate. The
                ' earliest with a nonzero column 5 becomes dtDatumPrveGlavnice.
                If CDbl(LVKrediti.Items(i).SubItems(4).Text) <> 0 Then
                    If CDate(LVKrediti.Items(i).SubItems(2).Text) < dtDatumPrveKamate Then
                        dtDatumPrveKamate = CDate(LVKrediti.Items(i).SubItems(2).Text)
                    End If
                End If
                If CDbl(LVKrediti.Items(i).SubItems(5).Text) <> 0 Then
                    If CDate(LVKrediti.Items(i).SubItems(2).Text) < dtDatumPrveGlavnice Then
                        dtDatumPrveGlavnice = CDate(LVKrediti.Items(i).SubItems(2).Text)
                    End If
                End If
            End If
        Next
        ' The sum is rounded to cents first, so an amount that rounds to zero also stops here with
        ' a message.
        DatumPromjeneKNS = FormatNumber(DatumPromjeneKNS, 2)
        If DatumPromjeneKNS = 0 Then
            MsgBox(LoadRes(885, -1), MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim n As Integer = 0
        ' ReDim sets the upper bound, so with 3 tranches the arrays hold indices 0 to 3. Filling
        ' starts at index 1, and index 0 stays unused.
        ReDim Preserve dtDatumTranse(UkupnoOstalo)
        ReDim Preserve dtIznosTranse(UkupnoOstalo)

        ' The carried amount takes slot 1 with the latest Tag "1" date, ahead of the list rows.
        If StariKNS <> 0 Then
            n = n + 1
            dtDatumTranse(n) = FormatDateTime(DatumPrveKamate, DateFormat.ShortDate)
            dtIznosTranse(n) = FormatNumber(StariKNS, 2)
        End If
        For i = 0 To LVKrediti.Items.Count - 1
            ' This uses the same row filter and nonzero test as the counting loop, so n ends equal
            ' to UkupnoOstalo and the arrays are filled exactly.
            If LVKrediti.Items(i).Tag = "0" Or (Not blnZastoKasnjenje And LVKrediti.Items(i).Tag <> "-1") Then
                If (CDbl(LVKrediti.Items(i).SubItems(3).Text) <> 0) Then
                    n += 1
                    dtDatumTranse(n) = FormatDateTime(CDate(LVKrediti.Items(i).SubItems(2).Text), DateFormat.ShortDate)
                    dtIznosTranse(n) = FormatNumber(CDbl(LVKrediti.Items(i).SubItems(3).Text), 2)
                End If
            End If

        Next

        ' The combo index maps to periods per year: 0 gives 360, 1 gives 52, 3 gives 12 and 6
        ' gives 1. An index outside 0 to 6 leaves the field's previous value.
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
        ' The same index-to-periods mapping fills intGlavnicaPer. This is also the divisor in the
        ' KNS pass further down.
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
            Case Else
        End Select

        dblIznosZajma = DatumPromjeneKNS
        dblKamata = txtUkupnoKamata.Text
		' Instalments already counted in x are subtracted. For example, 36 entered with 4 counted
		' rows gives 32.
		intBrojRata = CInt(txtNoPayments.Text) - x
        ' With a carried amount, the dates come from the list scan: dtPrvaKamata takes
        ' dtDatumPrveGlavnice, and dtPrvaGlavnica takes dtDatumPrveKamate. Otherwise they come
        ' from the text fields.
        If StariKNS <> 0 Then
            dtPrvaKamata = dtDatumPrveGlavnice
            dtPrvaGlavnica = dtDatumPrveKamate
        Else
            dtPrvaKamata = txtPrvaKamata.Text
            dtPrvaGlavnica = txtPrvaGlavnica.Text
        End If

        intPeriodObracuna = 1
		Dim blnGreska As Boolean = False
		' Both first dates must not be before the first tranche, and principal must not start
		' before interest. The error only blocks when there is no carried amount.
		If dtPrvaGlavnica < dtDatumTranse(1) Then blnGreska = True
		If dtPrvaKamata < dtDatumTranse(1) Then blnGreska = True
		If dtPrvaGlavnica < dtPrvaKamata Then blnGreska = True
		If blnGreska And StariKNS = 0 Then
			MsgBox(LoadRes(884, -1), MsgBoxStyle.Exclamation)
			Exit Sub
		End If

		' The form is saved before the schedule is rebuilt. The temporary schedule rows for this
		' tender are cleared before MakeSchedule runs.
		Save(True, False)
		Dim NewScheduler As New clsScheduler()
		NewScheduler.IntRate = dblKamata
		NewScheduler.LoanAmount = dblIznosZajma
		NewScheduler.GlavnicaPeriod = intGlavnicaPer
		NewScheduler.KamataPeriod = intKamataPer
		NewScheduler.BrojTransi = CShort(UkupnoOstalo)
		NewScheduler.PeriodObracuna = intPeriodObracuna
		NewScheduler.BrojRata = intBrojRata
		NewScheduler.DatumPrveKamate = dtPrvaKamata
		NewScheduler.DatumPrveGlavnice = dtPrvaGlavnica
		NewScheduler.BrojIspucanihRata = x
		NewScheduler.KreditID = lblTenderID.Text
		NewScheduler.Aneks = intAneks
		' The KNS start is the signed date plus MojaFirma.KR_KNSDani days.
		NewScheduler.DatumPocetkaKNS = DateAdd(DateInterval.Day, MojaFirma.KR_KNSDani, CDate(txtSigned.Text))
		NewScheduler.DeleteSchTemp(lblTenderID.Text)
		' The calculation method id comes from the selected cboMetod item. The tranche arrays are
		' passed starting at index 1 as filled above.
		NewScheduler.MakeSchedule(CShort(cboMetod.SelectedItem.id), dtDatumTranse, dtIznosTranse)
		Dim myDS As DataSet = NewScheduler.DS


		' Rows go to tblTenderiOtplatni in batches of 10. The Finally block closes the bulk copy
		' even when WriteToServer throws.
		Dim myCB As New SqlBulkCopy(GetDBMaster("Ime Servera-Inace je gSrv", "Korisnicko Ime-Inace je gLogin", "Korisnicka Lozinka-Inace je gPWD", 60, "Baza-Inace je CALNOVEX"), SqlBulkCopyOptions.Default)
		myCB.NotifyAfter = 10
		myCB.DestinationTableName = "tblTenderiOtplatni"
		myCB.BatchSize = 10
		Try
			myCB.WriteToServer(myDS.Tables(0))
		Finally
			myCB.Close()
		End Try
		myDS.Dispose()

		' The list is reloaded so the following passes see the newly written rows and their IDs in
		' each item's Text.
		PopulateLVKrediti()
        Kredit_Zatvaranja(lblTenderID.Text)

        Dim strSqlQuery As String = ""

        Dim prmParameter As SqlParameter
        Dim dblUkupanKredit As Double = txtUkupno.Text
        Dim intUneseneRate As Integer = 0
        Dim dblKNS As Double = 0
        Dim blnPreskoci As Boolean = False
        Dim blnImaliBrojeva As Boolean = True
		' The KNS pass starts at the completion date plus KR_KNSDani days. dblUkupanKredit starts
		' at txtUkupno and drops by every column 3 amount, so each charge is on the remaining
		' undrawn balance.
		Dim DatumObracuna As Object = DateAdd(DateInterval.Day, MojaFirma.KR_KNSDani, CDate(txtCompletedPlan.Text))
        dblUkupanKredit = txtUkupno.Text
        Dim dtDatumPocetka As Date = CDate(DatumObracuna)
        For i = 0 To LVKrediti.Items.Count - 1
            ' Each pass stops at the first Tag "-1" row. Rows after it are never read.
            If LVKrediti.Items(i).Tag = "-1" Then Exit For
            If CDbl(LVKrediti.Items(i).SubItems(3).Text) <> 0 Then
                ' An amount row after the start date adds day-count KNS from the previous
                ' reference date. For example, 100000 remaining at KR_KNS 0.5 over 30 days gives
                ' 41.67.
                If CDate(LVKrediti.Items(i).SubItems(2).Text) > DatumObracuna Then
                    intUneseneRate = DateDiff(DateInterval.Day, dtDatumPocetka, CDate(LVKrediti.Items(i).SubItems(2).Text))
                    If intUneseneRate < 0 Then intUneseneRate = 0
                    dblKNS += dblUkupanKredit * (MojaFirma.KR_KNS / 100 / 360) * intUneseneRate
                    dblKNS = FormatNumber(dblKNS, 2)
                    blnPreskoci = False
                    ' blnImaliBrojeva records whether the last reference row fell on a day other
                    ' than the 1st. This later picks between the day-count formula and the
                    ' per-period formula.
                    If CDate(LVKrediti.Items(i).SubItems(2).Text).Day = 1 Then
                        blnImaliBrojeva = False
                    Else
                        blnImaliBrojeva = True
                    End If
                    dtDatumPocetka = CDate(LVKrediti.Items(i).SubItems(2).Text)
                End If
                dblUkupanKredit -= CDbl(LVKrediti.Items(i).SubItems(3).Text)
            Else
                ' A Tag "1" row moves the start date and clears the running sum. blnPreskoci makes
                ' the next non-amount row skip its update.
                If LVKrediti.Items(i).Tag = "1" Then
                    blnPreskoci = True
                    dblKNS = 0
                    DatumObracuna = CDate(LVKrediti.Items(i).SubItems(2).Text)
                Else

                    If Not blnPreskoci Then
                        If CDate(LVKrediti.Items(i).SubItems(2).Text) > DatumObracuna Then
                            ' A reference row not on the 1st uses day counts. A 1st-of-month
                            ' reference uses remaining × rate / 100 / intGlavnicaPer, so 100000 at
                            ' 0.5 with 12 periods gives 41.67.
                            If blnImaliBrojeva Then
                                intUneseneRate = DateDiff(DateInterval.Day, dtDatumPocetka, CDate(LVKrediti.Items(i).SubItems(2).Text))
                                If intUneseneRate < 0 Then intUneseneRate = 0
                                dblKNS += dblUkupanKredit * (MojaFirma.KR_KNS / 100 / 360) * intUneseneRate
                                dblKNS = FormatNumber(dblKNS, 2)
                            Else
                                dblKNS = (dblUkupanKredit * (MojaFirma.KR_KNS / 100)) / intGlavnicaPer
                                dblKNS = FormatNumber(dblKNS, 2)
                            End If
                            ' A negative result is not written; this happens when draws exceed
                            ' txtUkupno. The row is matched by the ID held in the item's Text.
                            If dblKNS >= 0 Then
                                strSqlQuery = "UPDATE dbo.tblTenderiOtplatni "
                                strSqlQuery &= " SET KNS = @KNS "
                                strSqlQuery &= " WHERE (ID = @ID) "
                                Dim KP As New SqlCommand(strSqlQuery, AppGetDB)
                                KP.CommandType = CommandType.Text
                                prmParameter = New SqlParameter("@KNS", SqlDbType.Float)
                                prmParameter.Value = FormatNumber(dblKNS, 2)
                                KP.Parameters.Add(prmParameter)
                                prmParameter = New SqlParameter("@ID", SqlDbType.Int)
                                prmParameter.Value = LVKrediti.Items(i).Text
                                KP.Parameters.Add(prmParameter)
                                KP.ExecuteNonQuery()
                                KP.Dispose()
                            End If
                            dtDatumPocetka = CDate(LVKrediti.Items(i).SubItems(2).Text)
                        End If
                    End If

                    ' After each non-amount row, the sum and the skip flag reset. The next row's
                    ' KNS then covers only its own span.
                    If CDate(LVKrediti.Items(i).SubItems(2).Text).Day = 1 Then
                        blnImaliBrojeva = False
                    Else
                        blnImaliBrojeva = True
                    End If
                    blnPreskoci = False
                    dblKNS = 0
                End If
            End If
        Next
        Dim PrvaKamata As Double = 0
        Dim IntPrvaKamata As Integer = 0
        Dim dblPrvaKamata As Double = 0
        Dim blnPocniBrojiti As Boolean = False
        Dim blnSeInicijelizovao As Boolean = False
        Dim blnVecRadio As Boolean = False
        Dim DatumIzracuna As Date
        ' The first-interest pass charges day-count interest at txtUkupnoKamata / 100 / 360. The
        ' base is the column 8 balances between an amount row and the next plain row.
        For i = 0 To LVKrediti.Items.Count - 1
            If LVKrediti.Items(i).Tag = "-1" Then Exit For
            If CDbl(LVKrediti.Items(i).SubItems(3).Text) <> 0 Then
                'ovo su rate iznos- sa datumom unesene na temelju kojih se treba racunati
                If PrvaKamata = 0 Then
                    PrvaKamata = CDbl(LVKrediti.Items(i).SubItems(3).Text)
                    DatumIzracuna = CDate(LVKrediti.Items(i).SubItems(2).Text)
                    blnPocniBrojiti = False
                    If CDate(LVKrediti.Items(i).SubItems(2).Text).Day = 1 Then
                        blnSeInicijelizovao = True
                    Else
                        blnSeInicijelizovao = False
                    End If
                Else
                    ' For later amount rows, the day count is adjusted once per segment by the
                    ' month of the row's date. Ten April to ten May gives 30, then 29 because May
                    ' has 31 days; February adds 1 in leap years and 2 otherwise.
                    IntPrvaKamata = DateDiff(DateInterval.Day, DatumIzracuna, CDate(LVKrediti.Items(i).SubItems(2).Text))
                    'IKAKO IZRACUN ZA MANJE OD 30 DANA......
                    If Not blnVecRadio Then
                        Select Case DateAndTime.Month(CDate(LVKrediti.Items(i).SubItems(2).Text))
                            Case 1, 3, 5, 7, 8, 10, 12 'mjeseci sa 31 danom
                                IntPrvaKamata -= 1
                            Case 2
                                If Date.IsLeapYear(CDate(LVKrediti.Items(i).SubItems(2).Text).Year) Then
                                    IntPrvaKamata += 1
                                Else
                                    IntPrvaKamata += 2
                                End If
                        End Select
                        blnVecRadio = True
                    End If
                    If IntPrvaKamata < 0 Then IntPrvaKamata = 0
                    ' The interest accrues on the previous row's column 8 balance. The base then
                    ' switches to this row's balance and date.
                    PrvaKamata = CDbl(LVKrediti.Items(i - 1).SubItems(8).Text)
                    dblPrvaKamata += PrvaKamata * (txtUkupnoKamata.Text / 100 / 360) * IntPrvaKamata


                    PrvaKamata = CDbl(LVKrediti.Items(i).SubItems(8).Text)
                    DatumIzracuna = CDate(LVKrediti.Items(i).SubItems(2).Text)
                    blnPocniBrojiti = False
                    If CDate(LVKrediti.Items(i).SubItems(2).Text).Day = 1 Then
                        blnSeInicijelizovao = True
                    Else
                        blnSeInicijelizovao = False
                    End If
                End If
            Else
                ' A Tag "1" row restarts the date and clears the sum. blnPocniBrojiti stops the
                ' next plain row from writing.
                If LVKrediti.Items(i).Tag = "1" Then
                    DatumIzracuna = CDate(LVKrediti.Items(i).SubItems(2).Text)
                    blnPocniBrojiti = True
                    dblPrvaKamata = 0
                    blnVecRadio = False
                Else
                    ' Only the first plain row after an amount row not on the 1st gets its Kamata
                    ' overwritten. This happens only when the rounded sum is positive, and the
                    ' state resets after every plain row.
                    If Not blnPocniBrojiti Then
                        'za prvu od kolika god
                        If Not blnSeInicijelizovao Then
                            IntPrvaKamata = DateDiff(DateInterval.Day, DatumIzracuna, CDate(LVKrediti.Items(i).SubItems(2).Text))
                            If IntPrvaKamata < 0 Then IntPrvaKamata = 0
                            dblPrvaKamata += PrvaKamata * (txtUkupnoKamata.Text / 100 / 360) * IntPrvaKamata
                            dblPrvaKamata = FormatNumber(dblPrvaKamata, 2)
                            If dblPrvaKamata > 0 Then
                                strSqlQuery = "UPDATE dbo.tblTenderiOtplatni "
                                strSqlQuery &= " SET Kamata = ROUND(@PrvaKamata,2) "
                                strSqlQuery &= " WHERE (ID = @ID) "
                                Dim KP As New SqlCommand(strSqlQuery, AppGetDB)
                                KP.CommandType = CommandType.Text


                                prmParameter = New SqlParameter("@PrvaKamata", SqlDbType.Float)
                                prmParameter.Value = FormatNumber(dblPrvaKamata, 2)
                                KP.Parameters.Add(prmParameter)
                                prmParameter = New SqlParameter("@ID", SqlDbType.Int)
                                prmParameter.Value = LVKrediti.Items(i).Text

                                KP.Parameters.Add(prmParameter)
                                KP.ExecuteNonQuery()
                                KP.Dispose()

                            End If
                        End If
                    End If
                    blnVecRadio = False
                    DatumIzracuna = CDate(LVKrediti.Items(i).SubItems(2).Text)
                    blnPocniBrojiti = True
                    dblPrvaKamata = 0
                End If
            End If
        Next
        PopulateLVKrediti()
        Kredit_Zatvaranja(lblTenderID.Text)

        Dim intMjesecUereor As Integer = 0
        Dim intGodinaUereor As Integer = 0
        ' The rate-change pass runs only when txtDatumEuriBor is filled. The target month is the
        ' one after that date, and a December date rolls to month 1 of the next year.
        If txtDatumEuriBor.Text <> "" Then

            intMjesecUereor = DateAndTime.Month(CDate(txtDatumEuriBor.Text)) + 1
            intGodinaUereor = DateAndTime.Year(CDate(txtDatumEuriBor.Text))
            If intMjesecUereor = 13 Then
                intMjesecUereor = 1
                intGodinaUereor += 1
            End If
            Dim KnsIznosRate As Double = 0
            Dim UkupnoKns As Double = 0
            Dim RedniBrojPocetni As Integer = -1
            Dim RedniBrojKraj As Integer = -1
            Dim RatPoPeriodu As Double = 0
            Dim DanaPoPeriodu As Integer = 0
            Dim DatumPromjene As Date

            ' The end row is the first Tag "0" row with no column 3 amount in the target month, at
            ' index above 0. It is set only when the new and old rates differ and the old rate is
            ' nonzero.
            For i = 0 To LVKrediti.Items.Count - 1
                If LVKrediti.Items(i).Tag = "-1" Then Exit For
                If LVKrediti.Items(i).Tag = "0" Then
                    If CDbl(LVKrediti.Items(i).SubItems(3).Text) = 0 Then
                        If intMjesecUereor = DateAndTime.Month(CDate(LVKrediti.Items(i).SubItems(2).Text)) And intGodinaUereor = DateAndTime.Year(CDate(LVKrediti.Items(i).SubItems(2).Text)) Then
                            If i > 0 Then
                                If (CDbl(txtEurBor.Text) <> CDbl(txtEurBorOld.Text)) And CDbl(txtEurBorOld.Text) <> 0 Then
                                    RedniBrojKraj = LVKrediti.Items(i).Index
                                    Exit For
                                End If
                            End If
                        End If
                    End If
                End If
            Next
            If RedniBrojKraj <> -1 Then
                Dim DatZaprimjenu As Date
                ' The change date is moved back to the 1st of its month. For example, day 17 minus
                ' 16 days gives day 1.
                DatZaprimjenu = DateAdd(DateInterval.Day, -DateAndTime.Day(CDate(txtDatumEuriBor.Text)) + 1, CDate(txtDatumEuriBor.Text))
                ' The start row is the last row dated before that 1st. A row inside that month, if
                ' reached first, replaces it.
                For i = 0 To LVKrediti.Items.Count - 1
                    If LVKrediti.Items(i).Tag = "-1" Then Exit For
                    If CDate(LVKrediti.Items(i).SubItems(2).Text) < DatZaprimjenu Then
                        RedniBrojPocetni = LVKrediti.Items(i).Index
                    Else
                        If CDate(LVKrediti.Items(i).SubItems(2).Text) < DatZaprimjenu Then
                            RedniBrojPocetni = LVKrediti.Items(i).Index
                            Exit For
                        Else
                            'pomjera i datum
                            If DateAndTime.Month(CDate(LVKrediti.Items(i).SubItems(2).Text)) = DateAndTime.Month(DatZaprimjenu) And DateAndTime.Year(CDate(LVKrediti.Items(i).SubItems(2).Text)) = DateAndTime.Year(DatZaprimjenu) Then
                                RedniBrojPocetni = LVKrediti.Items(i).Index
                                Exit For
                            End If
                        End If
                    End If
                Next
                ' From the start row to the end row, amounts accrue on the previous row's column 8
                ' balance, each piece rounded to cents and summed. The old rate is txtKamata +
                ' txtEurBorOld and the new rate is txtKamata + txtEurBor; 10000 at 2 + 1 over 30
                ' days gives 25.00.
                For i = RedniBrojPocetni To RedniBrojKraj
                    ' Rows before the month's 1st only set the balance, and they start the span at
                    ' the 1st.
                    If CDate(LVKrediti.Items(i).SubItems(2).Text) < DatZaprimjenu Then
                        KnsIznosRate = CDbl(LVKrediti.Items(i).SubItems(8).Text)
                        DatumPromjene = DatZaprimjenu
                    ElseIf CDate(LVKrediti.Items(i).SubItems(2).Text) = DatZaprimjenu Then
                        If CDbl(LVKrediti.Items(i).SubItems(3).Text) Then
                            KnsIznosRate = CDbl(LVKrediti.Items(i).SubItems(8).Text)
                            DatumPromjene = DatZaprimjenu
                        Else
                            KnsIznosRate = CDbl(LVKrediti.Items(i).SubItems(8).Text)
                            DatumPromjene = DatZaprimjenu
                        End If
                    ElseIf DateAndTime.Month(CDate(LVKrediti.Items(i).SubItems(2).Text)) = DateAndTime.Month(DatZaprimjenu) And DateAndTime.Year(CDate(LVKrediti.Items(i).SubItems(2).Text)) = DateAndTime.Year(DatZaprimjenu) Then

                        ' Inside the change month, a row on or before day 14 is charged fully at
                        ' the old rate. If the span began on or before day 14, it is split at the
                        ' change date. Otherwise the whole span uses the new rate.
                        If DateAndTime.Day(CDate(LVKrediti.Items(i).SubItems(2).Text)) <= 14 Then
                            DanaPoPeriodu = DateDiff(DateInterval.Day, DatumPromjene, CDate(LVKrediti.Items(i).SubItems(2).Text))
                            RatPoPeriodu = ((CDbl(txtKamata.Text) + CDbl(txtEurBorOld.Text)) / 100) / 360
                            UkupnoKns += FormatNumber(KnsIznosRate * DanaPoPeriodu * RatPoPeriodu, 2)
                            DatumPromjene = CDate(LVKrediti.Items(i).SubItems(2).Text)
                            KnsIznosRate = CDbl(LVKrediti.Items(i).SubItems(8).Text)
                        ElseIf DateAndTime.Day(DatumPromjene) <= 14 Then
                            DanaPoPeriodu = DateDiff(DateInterval.Day, DatumPromjene, CDate(txtDatumEuriBor.Text))
                            If DanaPoPeriodu < 0 Then DanaPoPeriodu = 0
                            RatPoPeriodu = ((CDbl(txtKamata.Text) + CDbl(txtEurBorOld.Text)) / 100) / 360
                            UkupnoKns += FormatNumber(KnsIznosRate * DanaPoPeriodu * RatPoPeriodu, 2)
                            DanaPoPeriodu = DateDiff(DateInterval.Day, CDate(txtDatumEuriBor.Text), CDate(LVKrediti.Items(i).SubItems(2).Text))
                            If DanaPoPeriodu < 0 Then DanaPoPeriodu = 0
                            RatPoPeriodu = ((CDbl(txtKamata.Text) + CDbl(txtEurBor.Text)) / 100) / 360
                            UkupnoKns += FormatNumber(KnsIznosRate * DanaPoPeriodu * RatPoPeriodu, 2)
                            DatumPromjene = CDate(LVKrediti.Items(i).SubItems(2).Text)
                            KnsIznosRate = CDbl(LVKrediti.Items(i).SubItems(8).Text)
                        Else
                            DanaPoPeriodu = DateDiff(DateInterval.Day, DatumPromjene, CDate(LVKrediti.Items(i).SubItems(2).Text))
                            RatPoPeriodu = ((CDbl(txtKamata.Text) + CDbl(txtEurBor.Text)) / 100) / 360
                            UkupnoKns += FormatNumber(KnsIznosRate * DanaPoPeriodu * RatPoPeriodu, 2)
                            DatumPromjene = CDate(LVKrediti.Items(i).SubItems(2).Text)
                            KnsIznosRate = CDbl(LVKrediti.Items(i).SubItems(8).Text)
                        End If
                    Else

                        ' After the change month, the same split or new-rate choice applies. When
                        ' the change month is December, the new-rate span is one day shorter, with
                        ' a floor of zero.
                        If DateAndTime.Day(DatumPromjene) <= 14 Then
                            DanaPoPeriodu = DateDiff(DateInterval.Day, DatumPromjene, CDate(txtDatumEuriBor.Text))
                            If DanaPoPeriodu < 0 Then DanaPoPeriodu = 0
                            RatPoPeriodu = ((CDbl(txtKamata.Text) + CDbl(txtEurBorOld.Text)) / 100) / 360
                            UkupnoKns += FormatNumber(KnsIznosRate * DanaPoPeriodu * RatPoPeriodu, 2)

                            DanaPoPeriodu = DateDiff(DateInterval.Day, CDate(txtDatumEuriBor.Text), CDate(LVKrediti.Items(i).SubItems(2).Text))
                            If DateAndTime.Month(DatZaprimjenu) = 12 Then DanaPoPeriodu -= 1
                            If DanaPoPeriodu < 0 Then DanaPoPeriodu = 0
                            RatPoPeriodu = ((CDbl(txtKamata.Text) + CDbl(txtEurBor.Text)) / 100) / 360
                            UkupnoKns += FormatNumber(KnsIznosRate * DanaPoPeriodu * RatPoPeriodu, 2)
                            DatumPromjene = CDate(LVKrediti.Items(i).SubItems(2).Text)
                            KnsIznosRate = CDbl(LVKrediti.Items(i).SubItems(8).Text)
                        Else
                            DanaPoPeriodu = DateDiff(DateInterval.Day, DatumPromjene, CDate(LVKrediti.Items(i).SubItems(2).Text))
                            If DateAndTime.Month(DatZaprimjenu) = 12 Then DanaPoPeriodu -= 1
                            If DanaPoPeriodu < 0 Then DanaPoPeriodu = 0
                            RatPoPeriodu = ((CDbl(txtKamata.Text) + CDbl(txtEurBor.Text)) / 100) / 360
                            UkupnoKns += FormatNumber(KnsIznosRate * DanaPoPeriodu * RatPoPeriodu, 2)
                            DatumPromjene = CDate(LVKrediti.Items(i).SubItems(2).Text)
                            KnsIznosRate = CDbl(LVKrediti.Items(i).SubItems(8).Text)
                        End If

                    End If
                Next
                ' The summed amount and a note carrying the change date overwrite Kamata on the
                ' end row only.
                strSqlQuery = "UPDATE dbo.tblTenderiOtplatni "
                strSqlQuery &= " SET Kamata = @Kamata, Napomena = @Napomena "
                strSqlQuery &= " WHERE (ID = @ID) "

                Dim KP1 As New SqlCommand(strSqlQuery, AppGetDB)
                KP1.CommandType = CommandType.Text

                prmParameter = New SqlParameter("@Kamata", SqlDbType.Float)
                prmParameter.Value = FormatNumber(UkupnoKns, 2)
                KP1.Parameters.Add(prmParameter)
                prmParameter = New SqlParameter("@Napomena", SqlDbType.NVarChar, 200)
                prmParameter.Value = "Promjena Libora na " & txtDatumEuriBor.Text
                KP1.Parameters.Add(prmParameter)

                prmParameter = New SqlParameter("@ID", SqlDbType.Int)
                prmParameter.Value = LVKrediti.Items(RedniBrojKraj).Text

                KP1.Parameters.Add(prmParameter)
                KP1.ExecuteNonQuery()
                KP1.Dispose()
            End If
        End If
        ' The final reload shows all three passes. The cursor returns to default only on this
        ' path.
        PopulateLVKrediti()
        Kredit_Zatvaranja(lblTenderID.Text)
        Cursor.Current = Cursors.Default
    End Sub

	
End Class
