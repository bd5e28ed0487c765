' Builds a loan repayment schedule as rows of the DataSet DS, which is shaped like
' dbo.tblTenderiOtplatni, and MakeSimple also writes each row through the ScheduleTemp_Add stored
' procedure. The caller sets the properties first, then calls MakeSchedule with parallel arrays of
' disbursement dates and amounts. MakeSchedule loads the table's empty schema and passes control
' to one of three builders. MakeDeclining and MakeSimple walk the calendar one day at a time from
' the first disbursement, and MakeFlat steps from one instalment date to the next. All of them
' share DisbSort, AdvanceDate and DotjerajDatumNaDan for ordering and date stepping, and
' afterwards fill the read-only result properties.
Imports System.Data.SqlClient
Public Class clsScheduler
	Private m_dIntRate As Decimal
	Private m_dLoanAmount As Decimal
	''' <summary>
	''' Number of periods per year: the period rate is m_dIntRate / (m_iPerInt * 100), so it must
	''' not be zero.
	''' </summary>
	Private m_iPerInt As Short
	Private m_iPerGlavnica As Short
	Private m_iTerm As Short
	Private m_iGrace As Short
	Private m_bMethodGrace As Boolean
	Private m_iMethodInt As Short
	''' <summary>
	''' Grouping size for dated rows. Only every m_PayFreq-th instalment gets a Datum, and it is
	''' used with Mod, so it must not be zero.
	''' </summary>
	Private m_PayFreq As Short
	Private m_dtPrvaKamata As Date
	Private m_dtPrvaGlavnica As Date
	''' <summary>
	''' Months from the first disbursement to the first principal date, minus one. Only
	''' MakeDeclining and MakeSimple set it.
	''' </summary>
	Private intGrace As Short
	''' <summary>
	''' Sum of the Kamata and Glavnica amounts collected since the previous dated row, taken when a
	''' row falls on an m_PayFreq boundary.
	''' </summary>
	Private dblAnuitetQuarterly As Decimal
	Private m_iBrojTransi As Short
	Private m_LoanID As String
	Private m_UkupnoObracunataKamata As Decimal
	Private m_DatumDospijeca As Date
	''' <summary>
	''' Offset added to each instalment's RBR, so numbering carries on after instalments already
	''' counted.
	''' </summary>
	Private m_BrojIspucanihRata As Integer
	Private m_Aneks As Integer
	Private m_DatumPocetkaKNS As Date

	Private i_BrojDana As Integer

	''' <summary>
	''' Holds the generated rows. It is never cleared here, so rows from earlier MakeSchedule calls
	''' on the same instance stay in it.
	''' </summary>
	Private _DS As New DataSet

	''' <summary>
	''' Row being filled by MakeDeclining or MakeFlat before it is added to DS.
	''' </summary>
	Private _DR As DataRow
	''' <summary>
	''' Each builder reads the module fields, so IntRate, LoanAmount, KamataPeriod, BrojRata,
	''' PeriodObracuna, the first dates and KreditID must be set before this call. The arrays must
	''' match in length and are read from index 1.
	''' </summary>
	Friend Sub MakeSchedule(ByVal SchType As Short, ByVal dtDisbDateA() As Date, ByVal dblDisbAmtA() As Decimal)
		' 'A'='B' is never true, so Fill brings only the table's columns. Rows are then added by
		' the method below.
		Dim strSQL As String = "SELECT * FROM dbo.tblTenderiOtplatni WHERE 'A'='B'"
		Dim da As New SqlDataAdapter(strSQL, AppGetDB)
		da.Fill(_DS)
		da.Dispose()
		' Any SchType other than 0, 1 or 2 leaves DS with the schema only.
		Select Case SchType
			Case 0
				MakeDeclining(dtDisbDateA, dblDisbAmtA)
			Case 1
				MakeSimple(dtDisbDateA, dblDisbAmtA)
			Case 2
				MakeFlat()
		End Select
	End Sub
	''' <summary>
	''' Clears stored rows for a tender before a new schedule is saved. Rows with Isplata other than
	''' 0, or with a non-empty VN, are kept.
	''' </summary>
	Friend Sub DeleteSchTemp(ByVal TenderID As Integer)
		' ISNULL makes a NULL VN count the same as an empty one, so both kinds of row are deleted.
		Dim cmd = New SqlCommand("DELETE FROM dbo.tblTenderiOtplatni WHERE TenderID=@TenderID AND Isplata=0 AND ISNULL(VN,N'')=N''", AppGetDB)
		cmd.CommandType = CommandType.Text

		Dim prm = New SqlParameter("@TenderID", SqlDbType.Int)
		prm.Value = TenderID
		cmd.Parameters.Add(prm)


		cmd.ExecuteNonQuery()
		cmd.Dispose()

	End Sub
	Public Property IntRate() As Decimal
		Get
			Return m_dIntRate
		End Get
		Set(ByVal Value As Decimal)
			m_dIntRate = Value
		End Set
	End Property
	Public Property LoanAmount() As Decimal
		Get
			Return m_dLoanAmount
		End Get
		Set(ByVal Value As Decimal)
			m_dLoanAmount = Value
		End Set
	End Property
	Public Property GlavnicaPeriod() As Short
		Get
			Return m_iPerGlavnica
		End Get
		Set(ByVal Value As Short)
			m_iPerGlavnica = Value
		End Set
	End Property
	''' <summary>
	''' The interest period count, which goes into the period-rate divisor of the declining and flat
	''' schedules.
	''' </summary>
	Public Property KamataPeriod() As Short
		Get
			Return m_iPerInt
		End Get
		Set(ByVal Value As Short)
			m_iPerInt = Value
		End Set
	End Property
	Public Property BrojTransi() As Short
		Get
			Return m_iBrojTransi
		End Get
		Set(ByVal Value As Short)
			m_iBrojTransi = Value
		End Set
	End Property
	''' <summary>
	''' Instalment count per dated group; see m_PayFreq.
	''' </summary>
	Public Property PeriodObracuna() As Short
		Get
			Return m_PayFreq
		End Get
		Set(ByVal Value As Short)
			m_PayFreq = Value
		End Set
	End Property
	Public Property BrojRata() As Short
		Get
			Return m_iTerm
		End Get
		Set(ByVal Value As Short)
			m_iTerm = Value
		End Set
	End Property
	Public Property DatumPrveKamate() As Date
		Get
			Return m_dtPrvaKamata
		End Get
		Set(ByVal Value As Date)
			m_dtPrvaKamata = Value
		End Set
	End Property
	Public Property DatumPrveGlavnice() As Date
		Get
			Return m_dtPrvaGlavnica
		End Get
		Set(ByVal Value As Date)
			m_dtPrvaGlavnica = Value
		End Set
	End Property
	Public Property KreditID() As String
		Get
			Return m_LoanID
		End Get
		Set(ByVal Value As String)
			m_LoanID = Value
		End Set
	End Property
	''' <summary>
	''' Valid only after MakeDeclining or MakeSimple has run.
	''' </summary>
	Public ReadOnly Property GrejsPeriod() As Short
		Get
			Return intGrace
		End Get
	End Property
	''' <summary>
	''' Holds the value from the last dated row that fell on an m_PayFreq boundary; it stays 0 if no
	''' such row was produced.
	''' </summary>
	Public ReadOnly Property ObracunskiAnuitet() As Decimal
		Get
			Return dblAnuitetQuarterly
		End Get
	End Property
	Public ReadOnly Property UkupnoObracunataKamata() As Decimal
		Get
			Return m_UkupnoObracunataKamata
		End Get
	End Property
	Public ReadOnly Property DatumDospijeca() As Date
		Get
			Return m_DatumDospijeca
		End Get
	End Property

	Public ReadOnly Property DS() As DataSet
		Get
			Return _DS
		End Get
	End Property

	''' <summary>
	''' Offset for RBR numbering, so a rebuilt schedule can continue after instalments already
	''' counted.
	''' </summary>
	Public Property BrojIspucanihRata As Integer
		Get
			Return m_BrojIspucanihRata
		End Get
		Set(ByVal Value As Integer)
			m_BrojIspucanihRata = Value
		End Set
	End Property

	Public Property Aneks As Integer
		Get
			Return m_Aneks
		End Get
		Set(ByVal Value As Integer)
			m_Aneks = Value
		End Set
	End Property

	Public Property DatumPocetkaKNS() As Date
		Get
			Return m_DatumPocetkaKNS
		End Get
		Set(ByVal Value As Date)
			m_DatumPocetkaKNS = Value
		End Set
	End Property
	''' <summary>
	''' Walks day by day from the first disbursement. Each day it checks for a disbursement, a
	''' principal date or an interest date, and adds a row when something falls due. The principal
	''' and interest parts follow the annuity split, and later rows are evened to the first
	''' instalment's total. The loop stops when intD reaches the remaining term.
	''' </summary>
	Private Sub MakeDeclining(ByVal dtDisbDateA() As Date, ByVal dblDisbAmtA() As Decimal)
		Dim dtDisb_date() As Date
		Dim dblAmt() As Decimal

		Dim dblPV, dblPeriodicRate, dblPerRate As Decimal
		Dim dblPerPayment, dblPayAmount As Decimal

		Dim intGlavnicaPeriod, intKamataPeriod, intTerm, intDisC As Integer
		Dim intTempPeriod As Integer, intD As Integer
		Dim intDiscountY As Short

		Dim datFirstDate, datNextDisb As Date
		Dim curint, dblPreviousBalance, dblPreviousDisb As Decimal
		Dim bolPlata As Boolean

		Dim dblTransi, dblTotalTransi, dblTempBalance, dblTotalKamata, dblTotalAnuitet As Decimal

		Dim b_greenday_rate As Boolean
		Dim datGrejsRateGlavnice, datGrejsRateKamata As Date
		Dim dblPlusPripadnaGlavnica, dblRazlikaPripadneGlavnice As Decimal
		Dim xx As Boolean
		Dim bolFirstPay As Boolean = False
		Dim dblKamataRata, dblNeCeToEnd As Decimal

		ReDim dtDisb_date(m_iBrojTransi)
		ReDim dblAmt(m_iBrojTransi)

		' The assignment shares the caller's arrays, so DisbSort reorders the caller's arrays too.
		dtDisb_date = dtDisbDateA
		dblAmt = dblDisbAmtA

		DisbSort(dblAmt, dtDisb_date)

		dblPV = 0
		' Example: a rate of 12 with KamataPeriod 12 gives 12 / 1200 = 0.01 per period.
		dblPeriodicRate = (m_dIntRate / (m_iPerInt * 100))
		dblPerRate = m_dIntRate / 36000
		intGlavnicaPeriod = My.Forms.TenderSingleForm.cboGlavnica.SelectedIndex
		intKamataPeriod = My.Forms.TenderSingleForm.cboGlavnica.SelectedIndex
		intTerm = m_iTerm
		dblTotalKamata = 0
		intD = 0
		intDiscountY = 0
		intDisC = 0
		dblNeCeToEnd = 0
		intTempPeriod = 1
		dblPreviousBalance = 0
		dblPreviousDisb = 0
		bolPlata = False
		dblTempBalance = 0
		dblTotalTransi = 0
		dblTotalAnuitet = 0
		dblKamataRata = 0


		' The walk starts at index 1, so element 0 is never read as a disbursement.
		datNextDisb = dtDisb_date(intTempPeriod)
		datFirstDate = datNextDisb

		datGrejsRateKamata = m_dtPrvaKamata
		datGrejsRateGlavnice = m_dtPrvaGlavnica
		' The day of month of each first date is kept, so DotjerajDatumNaDan can restore it after
		' a short month.
		Dim intDanGrejsKamata As Short = DateAndTime.Day(m_dtPrvaKamata)
		Dim intDanGrejsGlavnica As Short = DateAndTime.Day(m_dtPrvaGlavnica)

		' datFirstDate moves on by one day at the end of each pass. The first principal date must
		' be on or after the first disbursement date, otherwise datFirstDate never meets it and
		' intD never grows.
		Do While intTerm > intD
			dblPayAmount = 0
			curint = 0

			' On a disbursement day the balance before the disbursement is kept in
			' dblPreviousDisb, so that day's instalments are computed on the earlier balance.
			If datFirstDate = datNextDisb Then
				dblPreviousDisb = dblPreviousBalance
				dblTransi = dblAmt(intTempPeriod)
				' b_greenday_rate stays True until the next principal or interest date. A second
				' disbursement before then is added without subtracting dblNeCeToEnd again.
				If Not b_greenday_rate Then
					dblPreviousBalance = dblPreviousBalance + dblAmt(intTempPeriod) - dblNeCeToEnd
				Else
					dblPreviousBalance += dblAmt(intTempPeriod)
				End If
				dblTransi = dblAmt(intTempPeriod)

				bolPlata = True
				Try
					' Looks ahead for the next disbursement. A zero amount or running past the
					' array end sets 1/1/1799, a date the forward-moving walk never reaches.
					If dblAmt(intTempPeriod + 1) > 0 Then
						intTempPeriod += 1
						datNextDisb = dtDisb_date(intTempPeriod)
					Else
						datNextDisb = #1/1/1799#
					End If
				Catch ex As Exception
					datNextDisb = #1/1/1799#
				End Try
				b_greenday_rate = True
			End If

			If datFirstDate = datGrejsRateGlavnice Then
				b_greenday_rate = False
				If bolPlata = True Then
					dblTempBalance = dblPreviousDisb
				Else
					dblTempBalance = dblPreviousBalance
				End If

				intD = intD + 1
				intDiscountY = intDiscountY + 1
				' This is the k-th principal part of an annuity. Example: balance 1000, r = 0.01,
				' term 12 gives 1.01^12 ≈ 1.126825, and the first part is 1000 × 0.01 / 0.126825 ≈
				' 78.85.
				dblPerPayment = CDbl(dblTempBalance) * ((dblPeriodicRate * (1 + dblPeriodicRate) ^ (intD - 1)) / ((1 + dblPeriodicRate) ^ intTerm - 1))
				dblPerPayment = FormatNumber(dblPerPayment, 2)
				dblPayAmount = dblPerPayment
				dblTotalAnuitet += dblPerPayment
				' Running total of all principal scheduled so far. The last instalment uses it to
				' absorb rounding.
				dblNeCeToEnd = dblNeCeToEnd + dblPayAmount
				dblNeCeToEnd = FormatNumber(dblNeCeToEnd, 2)

				AdvanceDate(datGrejsRateGlavnice, intGlavnicaPeriod)

				' Only period codes 3 and above are month-based, so only they can lose a day in a
				' short month.
				If intGlavnicaPeriod >= 3 Then DotjerajDatumNaDan(datGrejsRateGlavnice, intDanGrejsGlavnica)
			End If

			If datFirstDate = datGrejsRateKamata Then
				b_greenday_rate = False
				AdvanceDate(datGrejsRateKamata, intKamataPeriod)

				If intKamataPeriod >= 3 Then DotjerajDatumNaDan(datGrejsRateKamata, intDanGrejsKamata)

				' No principal instalment yet in this series. With exponent 0 the formula reduces
				' to balance × r, a full period's interest; for example, 1000 × 0.01 gives 10.00.
				If intD < 1 Then
					intDisC += 1
					If bolPlata = True Then
						dblTempBalance = dblPreviousDisb
					Else
						dblTempBalance = dblPreviousBalance
					End If

					curint = dblTempBalance * ((dblPeriodicRate * (1 + dblPeriodicRate) ^ intTerm - dblPeriodicRate * (1 + dblPeriodicRate) ^ 0) / ((1 + dblPeriodicRate) ^ intTerm - 1))
					curint = FormatNumber(curint, 2)

					dblKamataRata = 0

				Else
					If bolPlata = True Then
						dblTempBalance = dblPreviousDisb
					Else
						dblTempBalance = dblPreviousBalance
					End If

					' This is the annuity's interest part for instalment intD. With the principal
					' part above it sums to balance × r(1+r)^n / ((1+r)^n − 1); for example, 10.00
					' + 78.85 = 88.85.
					curint = dblTempBalance * ((dblPeriodicRate * (1 + dblPeriodicRate) ^ intTerm - dblPeriodicRate * (1 + dblPeriodicRate) ^ (intD - 1)) / ((1 + dblPeriodicRate) ^ intTerm - 1))
					curint = FormatNumber(curint, 2)

				End If

				dblTotalKamata += curint
				dblTotalTransi += curint
			End If

			' A disbursement restarts the series. intD goes back to 0 and the remaining term is
			' reduced by the instalments of the series just ended.
			If bolPlata = True Then
				intTerm = intTerm - intD
				intD = 0
				dblPreviousBalance = dblPreviousBalance - dblPayAmount

				bolFirstPay = True
			End If

			' Days with nothing above one hundredth due produce no row.
			If Convert.ToDouble(curint) > 0.01 Or Convert.ToDouble(dblPayAmount) > 0.01 Then
				_DR = _DS.Tables(0).NewRow

				_DR("ID") = 0
				_DR("TenderID") = m_LoanID

				' Interest-only rows get RBR 0, so only principal instalments are numbered.
				If dblPayAmount > 0 Then _DR("RBR") = intDiscountY + m_BrojIspucanihRata Else _DR("RBR") = 0


				' Example with m_PayFreq 3: instalments 3, 6, 9 and the final one get a Datum, and
				' the rest are left without a date. Before any principal, interest rows are
				' counted by intDisC instead.
				If intDiscountY > 0 Then
					If intDiscountY Mod m_PayFreq = 0 Then
						_DR("Datum") = FormatDateTime(datFirstDate, DateFormat.ShortDate)
						xx = True
						dblAnuitetQuarterly = dblTotalTransi + dblTotalAnuitet
					ElseIf intD = intTerm Then
						_DR("Datum") = FormatDateTime(datFirstDate, DateFormat.ShortDate)
						xx = True
					Else
						_DR("Datum") = Nothing
						xx = False
					End If
				Else
					If intDisC Mod m_PayFreq = 0 Then
						_DR("Datum") = FormatDateTime(datFirstDate, DateFormat.ShortDate)
						xx = True
					Else
						_DR("Datum") = Nothing
						xx = False
					End If
				End If

				_DR("Isplata") = 0



				' The first instalment's total is stored in dblPV, and later rows move the
				' difference into the Kamata column so each total equals dblPV. After a
				' disbursement dblPV is reset from the next regular instalment.
				If dblPayAmount <> 0 Then
					If dblPV = 0 Then
						dblPV = dblPayAmount + curint
					ElseIf bolPlata Then
						dblPlusPripadnaGlavnica = dblPV - (dblPayAmount + curint)
						dblRazlikaPripadneGlavnice += dblPlusPripadnaGlavnica
					Else
						If bolFirstPay Then
							bolFirstPay = False
							dblPV = dblPayAmount + curint
						End If
						dblPlusPripadnaGlavnica = dblPV - (dblPayAmount + curint)
						dblRazlikaPripadneGlavnice += dblPlusPripadnaGlavnica
					End If
					curint += dblPlusPripadnaGlavnica
				End If


				Dim dblRounding As Decimal = 0
				' On the last instalment the principal is topped up to LoanAmount. For example,
				' after 999.96 scheduled of 1000, 0.04 is added, and the accumulated Kamata shifts
				' are taken back.
				If intD = intTerm Then
					dblRounding = m_dLoanAmount - dblNeCeToEnd
					If dblRounding <> 0 Then
						dblPayAmount += dblRounding
					End If

					If dblRazlikaPripadneGlavnice <> 0 Then
						curint -= dblRazlikaPripadneGlavnice
					End If
				End If

				_DR("Kamata") = FormatNumber(curint, 2)
				_DR("Glavnica") = FormatNumber(dblPayAmount, 2)

				' Either branch lowers dblTotalAnuitet by the size of the rounding; for example,
				' 0.04 or −0.04 both take off 0.04.
				If xx = True Then
					If dblRounding > 0 Then
						dblTotalAnuitet -= dblRounding

					ElseIf dblRounding < 0 Then
						dblTotalAnuitet += dblRounding
					End If
				End If
				If xx = True Then
					dblTotalTransi = 0
					dblTotalAnuitet = 0
				End If

				_DR("Balance") = m_Aneks

				_DS.Tables(0).Rows.Add(_DR)
			End If

			dblKamataRata = dblKamataRata + (dblPreviousBalance * dblPerRate)
			dblKamataRata = FormatNumber(dblKamataRata, 2)

			' Code 0 moves the walk forward by one day.
			AdvanceDate(datFirstDate, 0)

			bolPlata = False

		Loop

		' m_DatumDospijeca is the day before datFirstDate, which the loop left one day past the
		' last processed day.
		m_UkupnoObracunataKamata = FormatNumber(dblTotalKamata, 2)
		m_DatumDospijeca = FormatDateTime(DateAdd("d", -1, datFirstDate), DateFormat.LongDate)
		' Example: disbursement 15 January and first principal 15 April give DateDiff 3, so the
		' grace is 2.
		intGrace = DateDiff("m", dtDisb_date(1), m_dtPrvaGlavnica)
		intGrace -= 1
	End Sub
	''' <summary>
	''' Same day-by-day walk as MakeDeclining, but each row is also sent to ScheduleTemp_Add. The
	''' interest of a new series is the daily accrual since the last interest date, and a
	''' disbursement resets the series as soon as it occurs. The balance is cut by the principal
	''' already scheduled (dblTotalAnuitet), and dblStanje tracks the balance left.
	''' </summary>
	Private Sub MakeSimple(ByVal dtDisbDateA() As Date, ByVal dblDisbAmtA() As Decimal)
		Dim cmdTemp As SqlCommand
		Dim cmpParameter As SqlParameter
		Dim dtDisb_date() As Date
		Dim dblAmt() As Decimal

		Dim dblPeriodicRate, dblPerRate As Decimal
		Dim dblPerPayment, dblPayAmount As Decimal

		Dim intGlavnicaPeriod, intKamataPeriod, intTerm, intDisC As Integer
		Dim intTempPeriod As Integer, intD As Integer
		Dim intDiscountY As Short

		Dim datFirstDate, datNextDisb As Date
		Dim curint, dblPreviousBalance, dblPreviousDisb, dblStanje As Decimal
		Dim bolPlata As Boolean

		Dim dblTotalTransi, dblTempBalance, dblTotalKamata, dblTotalAnuitet As Decimal

		Dim datGrejsRateGlavnice, datGrejsRateKamata As Date
		Dim xx As Boolean
		Dim dblKamataRata, dblNeCeToEnd As Decimal

		ReDim dtDisb_date(m_iBrojTransi)
		ReDim dblAmt(m_iBrojTransi)

		dtDisb_date = dtDisbDateA
		dblAmt = dblDisbAmtA

		DisbSort(dblAmt, dtDisb_date)

		dblPeriodicRate = (m_dIntRate / (m_iPerInt * 100))
		dblPerRate = m_dIntRate / 36000
		intGlavnicaPeriod = My.Forms.TenderSingleForm.cboGlavnica.SelectedIndex
		intKamataPeriod = My.Forms.TenderSingleForm.cboGlavnica.SelectedIndex
		intTerm = m_iTerm
		dblTotalKamata = 0
		intD = 0
		intDiscountY = 0
		intDisC = 0
		dblNeCeToEnd = 0
		intTempPeriod = 1
		dblPreviousBalance = 0
		dblStanje = 0
		bolPlata = False
		dblTempBalance = 0
		dblPreviousDisb = 0
		dblTotalTransi = 0
		dblTotalAnuitet = 0
		dblKamataRata = 0

		i_BrojDana = 0

		datNextDisb = dtDisb_date(intTempPeriod)
		datFirstDate = datNextDisb

		datGrejsRateKamata = m_dtPrvaKamata
		datGrejsRateGlavnice = m_dtPrvaGlavnica
		Dim intDanGrejsKamata As Short = DateAndTime.Day(m_dtPrvaKamata)
		Dim intDanGrejsGlavnica As Short = DateAndTime.Day(m_dtPrvaGlavnica)

		Do While intTerm > intD
			dblPayAmount = 0
			curint = 0

			If datFirstDate = datNextDisb Then
				intTerm = intTerm - intD
				intD = 0

				' Principal scheduled in the ended series is taken off before the new amount is
				' added, so the new series starts from the remaining balance.
				dblPreviousBalance = dblPreviousBalance + dblAmt(intTempPeriod) - dblTotalAnuitet
				dblStanje = dblPreviousBalance
				dblPreviousDisb = dblAmt(intTempPeriod)

				dblPerPayment = dblPreviousBalance / intTerm

				bolPlata = True

				' A disbursement row carries only the balance and dates; the instalment columns
				' are sent as Nothing.
				cmdTemp = New SqlCommand("ScheduleTemp_Add", AppGetDB)
				cmdTemp.CommandType = CommandType.StoredProcedure

				cmpParameter = New SqlParameter("@KreditID", SqlDbType.NVarChar, 50)
				cmpParameter.Value = m_LoanID
				cmdTemp.Parameters.Add(cmpParameter)

				cmpParameter = New SqlParameter("@Rata", SqlDbType.SmallInt)
				cmpParameter.Value = Nothing
				cmdTemp.Parameters.Add(cmpParameter)

				cmpParameter = New SqlParameter("@Datum", SqlDbType.SmallDateTime)
				cmpParameter.Value = FormatDateTime(dtDisb_date(intTempPeriod), DateFormat.ShortDate)
				cmdTemp.Parameters.Add(cmpParameter)

				cmpParameter = New SqlParameter("@Kamata", SqlDbType.Float)
				cmpParameter.Value = Nothing
				cmdTemp.Parameters.Add(cmpParameter)

				cmpParameter = New SqlParameter("@Glavnica", SqlDbType.Float)
				cmpParameter.Value = Nothing
				cmdTemp.Parameters.Add(cmpParameter)


				cmpParameter = New SqlParameter("@Anuitet", SqlDbType.Float)
				cmpParameter.Value = Nothing
				cmdTemp.Parameters.Add(cmpParameter)

				cmpParameter = New SqlParameter("@KamataRata", SqlDbType.Float)
				cmpParameter.Value = Nothing
				cmdTemp.Parameters.Add(cmpParameter)

				cmpParameter = New SqlParameter("@GlavnicaRata", SqlDbType.Float)
				cmpParameter.Value = Nothing
				cmdTemp.Parameters.Add(cmpParameter)

				cmpParameter = New SqlParameter("@AnuitetRata", SqlDbType.Float)
				cmpParameter.Value = Nothing
				cmdTemp.Parameters.Add(cmpParameter)


				cmpParameter = New SqlParameter("@Stanje", SqlDbType.Float)
				cmpParameter.Value = FormatNumber(dblPreviousBalance, 2)
				cmdTemp.Parameters.Add(cmpParameter)

				cmpParameter = New SqlParameter("@ObracunskiDatum", SqlDbType.SmallDateTime)
				cmpParameter.Value = FormatDateTime(datNextDisb, DateFormat.ShortDate)
				cmdTemp.Parameters.Add(cmpParameter)

				' A failed insert is reported in a message box, and the schedule goes on being
				' built.
				Try
					cmdTemp.ExecuteNonQuery()

				Catch ex As Exception
					MsgBox(ex.Message)
				End Try

				cmdTemp.Dispose()


				Try
					If dblAmt(intTempPeriod + 1) > 0 Then
						intTempPeriod += 1
						datNextDisb = dtDisb_date(intTempPeriod)
					Else
						datNextDisb = #1/1/1799#
					End If
				Catch ex As Exception
					datNextDisb = #1/1/1799#
				End Try
			End If

			If datFirstDate = datGrejsRateGlavnice Then
				If bolPlata = True Then
					' The amount disbursed today is left out of today's instalment base.
					dblTempBalance = dblPreviousBalance - dblPreviousDisb
				Else
					dblTempBalance = dblPreviousBalance
				End If

				intD = intD + 1
				intDiscountY = intDiscountY + 1

				dblPerPayment = CDbl(dblTempBalance) * ((dblPeriodicRate * (1 + dblPeriodicRate) ^ (intD - 1)) / ((1 + dblPeriodicRate) ^ intTerm - 1))

				dblPerPayment = FormatNumber(dblPerPayment, 2)

				' dblStanje is the balance after each principal part and is sent as @Stanje.
				dblStanje = dblStanje - dblPerPayment
				dblPayAmount = dblPerPayment

				dblTotalAnuitet += dblPerPayment
				dblNeCeToEnd = dblNeCeToEnd + dblPayAmount

				AdvanceDate(datGrejsRateGlavnice, intGlavnicaPeriod)
				' The principal day is realigned only for monthly and longer periods.
				If intGlavnicaPeriod >= 3 Then DotjerajDatumNaDan(datGrejsRateGlavnice, intDanGrejsGlavnica)

			End If

			If datFirstDate = datGrejsRateKamata Then
				AdvanceDate(datGrejsRateKamata, intKamataPeriod)
				If intKamataPeriod >= 3 Then DotjerajDatumNaDan(datGrejsRateKamata, intDanGrejsKamata)

				If intD < 1 Then
					'Nova serija 
					intDisC += 1

					If bolPlata = True Then
						dblTempBalance = dblPreviousBalance - dblPreviousDisb
					Else
						dblTempBalance = dblPreviousBalance
					End If

					' A new series takes its interest from the daily accrual in dblKamataRata,
					' which is then restarted.
					curint = dblKamataRata
					curint = FormatNumber(curint, 2)
					dblKamataRata = 0
				Else
					'Postojece serije
					If bolPlata = True Then
						dblTempBalance = dblPreviousBalance - dblPreviousDisb
					Else
						dblTempBalance = dblPreviousBalance
					End If

					curint = dblTempBalance * ((dblPeriodicRate * (1 + dblPeriodicRate) ^ intTerm - dblPeriodicRate * (1 + dblPeriodicRate) ^ (intD - 1)) / ((1 + dblPeriodicRate) ^ intTerm - 1))
					curint = FormatNumber(curint, 2)
					dblKamataRata = 0
				End If

				i_BrojDana = 0
				dblTotalKamata = dblTotalKamata + curint
				dblTotalTransi += curint
			End If

			' Only days with something above one hundredth due are written to the database and DS.
			If Convert.ToDouble(curint) > 0.01 Or Convert.ToDouble(dblPayAmount) > 0.01 Then
				cmdTemp = New SqlCommand("ScheduleTemp_Add", AppGetDB)
				cmdTemp.CommandType = CommandType.StoredProcedure

				cmpParameter = New SqlParameter("@KreditID", SqlDbType.NVarChar, 50)
				cmpParameter.Value = m_LoanID
				cmdTemp.Parameters.Add(cmpParameter)

				cmpParameter = New SqlParameter("@Rata", SqlDbType.SmallInt)
				' Interest-only rows send Nothing as @Rata, so only principal instalments are
				' numbered.
				If dblPayAmount > 0 Then cmpParameter.Value = intDiscountY Else cmpParameter.Value = Nothing
				cmdTemp.Parameters.Add(cmpParameter)

				cmpParameter = New SqlParameter("@Datum", SqlDbType.SmallDateTime)
				If intDiscountY > 0 Then
					If intDiscountY Mod m_PayFreq = 0 Then
						cmpParameter.Value = FormatDateTime(datFirstDate, DateFormat.ShortDate)
						xx = True

						dblAnuitetQuarterly = dblTotalTransi + dblTotalAnuitet

					ElseIf intD = intTerm Then
						cmpParameter.Value = FormatDateTime(datFirstDate, DateFormat.ShortDate)
						xx = True
					Else
						cmpParameter.Value = Nothing
						xx = False
					End If
				Else
					If intDisC Mod m_PayFreq = 0 Then
						cmpParameter.Value = FormatDateTime(datFirstDate, DateFormat.ShortDate)
						xx = True
					Else
						cmpParameter.Value = Nothing
						xx = False
					End If
				End If
				cmdTemp.Parameters.Add(cmpParameter)

				cmpParameter = New SqlParameter("@Kamata", SqlDbType.Float)
				cmpParameter.Value = FormatNumber(curint, 2)
				cmdTemp.Parameters.Add(cmpParameter)

				cmpParameter = New SqlParameter("@Glavnica", SqlDbType.Float)
				' The last instalment takes LoanAmount minus all principal scheduled, so the total
				' repaid matches the loan.
				Dim dblRounding As Decimal = 0
				If intD = intTerm Then
					dblRounding = m_dLoanAmount - dblNeCeToEnd
					dblPayAmount += dblRounding
				End If
				cmpParameter.Value = FormatNumber(dblPayAmount, 2)
				cmdTemp.Parameters.Add(cmpParameter)

				cmpParameter = New SqlParameter("@Anuitet", SqlDbType.Float)
				cmpParameter.Value = FormatNumber(curint + dblPayAmount, 2)
				cmdTemp.Parameters.Add(cmpParameter)

				cmpParameter = New SqlParameter("@KamataRata", SqlDbType.Float)
				' The group totals are sent only on dated rows, and they are reset after those
				' rows.
				If xx = True Then
					cmpParameter.Value = dblTotalTransi
				Else
					cmpParameter.Value = Nothing
				End If
				cmdTemp.Parameters.Add(cmpParameter)

				cmpParameter = New SqlParameter("@GlavnicaRata", SqlDbType.Float)
				If xx = True Then
					If dblRounding > 0 Then
						dblTotalAnuitet -= dblRounding
					ElseIf dblRounding < 0 Then
						dblTotalAnuitet += dblRounding
					End If
					cmpParameter.Value = dblTotalAnuitet
				Else
					cmpParameter.Value = Nothing
				End If
				cmdTemp.Parameters.Add(cmpParameter)

				cmpParameter = New SqlParameter("@AnuitetRata", SqlDbType.Float)
				If xx = True Then
					cmpParameter.Value = dblTotalTransi + dblTotalAnuitet
				Else
					cmpParameter.Value = Nothing
				End If
				cmdTemp.Parameters.Add(cmpParameter)

				If xx = True Then
					dblTotalTransi = 0
					dblTotalAnuitet = 0
				End If

				cmpParameter = New SqlParameter("@Stanje", SqlDbType.Float)
				' The final instalment always reports a zero balance, whatever rounding left in
				' dblStanje.
				If intD = intTerm Then
					cmpParameter.Value = FormatNumber(0, 2)
				Else
					cmpParameter.Value = FormatNumber(dblStanje, 2)
				End If
				cmdTemp.Parameters.Add(cmpParameter)

				cmpParameter = New SqlParameter("@ObracunskiDatum", SqlDbType.SmallDateTime)
				cmpParameter.Value = FormatDateTime(datFirstDate, DateFormat.ShortDate)
				cmdTemp.Parameters.Add(cmpParameter)

				' The instalment also goes into DS, in tblTenderiOtplatni's column order, as the other schedules' rows do.
				_DS.Tables(0).Rows.Add(0, cmdTemp.Parameters("@Rata").Value, cmdTemp.Parameters("@Datum").Value, 0, cmdTemp.Parameters("@Glavnica").Value, cmdTemp.Parameters("@Kamata").Value, Nothing, Nothing, Nothing, m_Aneks, m_LoanID)
				cmdTemp.ExecuteNonQuery()
				cmdTemp.Dispose()
			End If

			' Accrues one day: the balance times m_dIntRate / 36000, kept to 4 decimals. For
			' example, 1000 at 12 adds 0.3333 a day.
			dblKamataRata = dblKamataRata + (dblPreviousBalance * dblPerRate)
			dblKamataRata = FormatNumber(dblKamataRata, 4)

			AdvanceDate(datFirstDate, 0)
			i_BrojDana += 1

			bolPlata = False

		Loop

		m_UkupnoObracunataKamata = FormatNumber(dblTotalKamata, 2)
		m_DatumDospijeca = FormatDateTime(DateAdd("d", -1, datFirstDate), DateFormat.LongDate)
		intGrace = DateDiff("m", dtDisb_date(1), m_dtPrvaGlavnica)
		intGrace -= 1
	End Sub
	''' <summary>
	''' Flat: LoanAmount is repaid in BrojRata equal principal instalments from DatumPrveGlavnice on,
	''' and every instalment carries the same interest, one period's rate on the whole LoanAmount.
	''' For example, 1200 at 12% in 12 monthly instalments gives 100.00 principal and 12.00 interest
	''' each. The last instalment takes the rounding, so the principal adds up to LoanAmount.
	''' </summary>
	Private Sub MakeFlat()
		Dim intGlavnicaPeriod As Integer = My.Forms.TenderSingleForm.cboGlavnica.SelectedIndex
		Dim datRata As Date = m_dtPrvaGlavnica
		' m_iTerm must be non-zero. Example: 1000 over 3 gives 333.33 each, and the last becomes
		' 1000 − 666.66 = 333.34.
		Dim dblGlavnica As Decimal = Math.Round(m_dLoanAmount / m_iTerm, 2)
		Dim dblKamata As Decimal = Math.Round(m_dLoanAmount * m_dIntRate / (m_iPerInt * 100), 2)
		Dim dblOtplaceno As Decimal = 0

		For intD As Integer = 1 To m_iTerm
			If intD = m_iTerm Then dblGlavnica = m_dLoanAmount - dblOtplaceno
			_DR = _DS.Tables(0).NewRow
			_DR("ID") = 0
			_DR("TenderID") = m_LoanID
			_DR("RBR") = intD + m_BrojIspucanihRata
			_DR("Datum") = datRata
			_DR("Isplata") = 0
			_DR("Glavnica") = dblGlavnica
			_DR("Kamata") = dblKamata
			' The Balance column receives the Aneks number, as in the other schedules.
			_DR("Balance") = m_Aneks
			_DS.Tables(0).Rows.Add(_DR)
			dblOtplaceno += dblGlavnica
			' Here the due date is the last instalment's own date, not the day before the end of a
			' walk.
			m_DatumDospijeca = datRata
			AdvanceDate(datRata, intGlavnicaPeriod)
			If intGlavnicaPeriod >= 3 Then DotjerajDatumNaDan(datRata, DateAndTime.Day(m_dtPrvaGlavnica))
		Next
		' Example: 12.00 × 12 = 144.00.
		m_UkupnoObracunataKamata = dblKamata * m_iTerm
	End Sub
	''' <summary>
	''' Bubble sort by date, carrying each amount along with its date, and repeating passes until
	''' one makes no swap. Both arrays must be as long as the amount array, whose upper bound drives
	''' the loop.
	''' </summary>
	Private Sub DisbSort(ByRef dblDisbAmt() As Decimal, ByRef dtDisbDate() As Date)
		Dim tdtemp As Date
		Dim tmp As Decimal
		Dim nochange As Boolean
		Dim i As Integer

		Do
			i = 0
			nochange = True

			' Empty or single-element arrays give an empty range, so nothing is swapped.
			For i = 0 To dblDisbAmt.GetUpperBound(0) - 1
				If dtDisbDate(i) > dtDisbDate(i + 1) Then
					'exchange elements
					tdtemp = dtDisbDate(i)
					dtDisbDate(i) = dtDisbDate(i + 1)
					dtDisbDate(i + 1) = tdtemp

					'exchange elements
					tmp = dblDisbAmt(i)
					dblDisbAmt(i) = dblDisbAmt(i + 1)
					dblDisbAmt(i + 1) = tmp

					nochange = False 'data was missorted
				End If
			Next

		Loop While (nochange = False)
	End Sub
	''' <summary>
	''' Moves tDate within its own month to day iDan. If that day does not exist, it backs off up to
	''' three days. Example: Jan 31 advanced one month gives Feb 28 (non-leap year), and 31 would be
	''' Mar 3, so 30 and 29 are tried and 28 is kept. Next month it gives Mar 31 again.
	''' </summary>
	Private Sub DotjerajDatumNaDan(ByRef tDate As Date, ByVal iDan As Short)
		Dim datPom As Date
		Dim iDayPart, iMonthPart As Short
		Dim lngTemp As Long

		datPom = tDate
		iDayPart = DateAndTime.Day(tDate)
		iMonthPart = Month(tDate)

		lngTemp = iDan - iDayPart

		If lngTemp <> 0 Then
			datPom = DateAdd(DateInterval.Day, lngTemp, tDate)
			' The three-day back-off covers the gap from day 31 down to day 28. The last step is
			' taken without checking the month.
			If iMonthPart <> Month(datPom) Then
				datPom = DateAdd(DateInterval.Day, lngTemp - 1, tDate)
				If iMonthPart <> Month(datPom) Then
					datPom = DateAdd(DateInterval.Day, lngTemp - 2, tDate)
					If iMonthPart <> Month(datPom) Then
						datPom = DateAdd(DateInterval.Day, lngTemp - 3, tDate)
						tDate = datPom

					Else
						tDate = datPom

					End If
				Else
					tDate = datPom
				End If
			Else
				tDate = datPom

			End If
		End If
	End Sub

	''' <summary>
	''' Codes 0 to 6 step by day, one week, two weeks, one month, three months, six months or one
	''' year. Any other code, or an exception from DateAdd, leaves tDate unchanged.
	''' </summary>
	Private Sub AdvanceDate(ByRef tDate As Date, ByVal iPeriod As Integer)
		Try

			Select Case iPeriod
				Case 0  '--Dan
					tDate = DateAdd("d", 1, tDate)
				Case 1 '--Sedmica
					tDate = DateAdd("ww", 1, tDate)
				Case 2 '--Dvije sedmice
					tDate = DateAdd("ww", 2, tDate)
				Case 3 '--Mjesec 
					' DateAdd clamps to the month's last day; for example, 31 January plus one
					' month gives 28 or 29 February, which is why callers realign codes 3 and
					' above.
					tDate = DateAdd("m", 1, tDate)
				Case 4 '--Kvartal
					tDate = DateAdd("m", 3, tDate)
				Case 5 '--Polu godina
					tDate = DateAdd("m", 6, tDate)
				Case 6
					tDate = DateAdd("yyyy", 1, tDate)

			End Select
		Catch e As Exception

		End Try
	End Sub

End Class
