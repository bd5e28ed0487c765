' Builds the datasets for a fixed-asset recap, two SME tender reports and a loan report, and sends
' each one to OpenReport. Each report method follows the same path. It reads filters from the
' form's controls (date range text boxes, currency and project combos, check boxes), runs a
' parameterized query on the AppGetDB connection, and fills a DataSet. It then rewrites columns
' row by row through the helper lookup functions below, which run their own scalar queries on the
' same connection. Every report method shows the wait cursor, and Krediti1 also borrows the form
' caption to show progress.
Imports System.Data.SqlClient

Partial Public Class UpitnaDatumiFrom
    Inherits System.Windows.Forms.Form

    Private Sub StalnaRekapitulacija()

        Dim sSQL$, iCounter%
        Dim oCommand As SqlCommand
        Dim oDS As New DataSet
        Dim xParam As SqlParameter

        iCounter = 0

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        ' Trimming makes a text box holding only spaces count as empty, so the optional asset
        ' filter is skipped both in the SQL text and in the parameter list.
        txtBroj.Text = txtBroj.Text.Trim

        sSQL = "SELECT dbo.tblNomGrupe.Konto, dbo.tblStalnaSredstva.Sifra, dbo.tblStalnaSredstva.DatNabavke, dbo.tblStalnaSredstva.NazivLoc,  " & vbCrLf
        sSQL = sSQL & " dbo.tblStalnaSredstva.NazivEng, SUM(CASE WHEN DatDok < @OdDat THEN Duguje ELSE 0 END) AS POC_DUG,  " & vbCrLf
        sSQL = sSQL & " SUM(CASE WHEN DatDok < @OdDat THEN Potrazuje ELSE 0 END) AS POC_POT,  " & vbCrLf
        sSQL = sSQL & " SUM(CASE WHEN DatDok < @OdDat THEN Duguje - Potrazuje ELSE 0 END) AS POC_SAL, SUM(CASE WHEN DatDok BETWEEN @OdDat AND  " & vbCrLf
        ' Period acquisitions take debits of every document type except AMRT and RASH; the RASH
        ' debits and credits get their own columns.
        sSQL = sSQL & " @DoDat AND VNID <> 'AMRT' AND VNID <> 'RASH' THEN Duguje ELSE 0 END) AS TEK_NAB, SUM(CASE WHEN DatDok BETWEEN @OdDat AND  " & vbCrLf
        sSQL = sSQL & " @DoDat AND VNID = 'RASH' THEN Duguje ELSE 0 END) AS TEK_RAS_NAB, SUM(CASE WHEN DatDok BETWEEN @OdDat AND @DoDat AND  " & vbCrLf
        sSQL = sSQL & " VNID = 'RASH' THEN Potrazuje ELSE 0 END) AS TEK_RAS_OTP, SUM(CASE WHEN DatDok BETWEEN @OdDat AND @DoDat AND  " & vbCrLf
        sSQL = sSQL & " VNID = 'AMRT' THEN Potrazuje ELSE 0 END) AS TEK_AMORT, SUM(dbo.tblSSMaster.Duguje) AS KRAJ_DUG, SUM(dbo.tblSSMaster.Potrazuje)  " & vbCrLf
        sSQL = sSQL & " AS KRAJ_POT, SUM(dbo.tblSSMaster.Duguje - dbo.tblSSMaster.Potrazuje) AS KRAJ_SAL " & vbCrLf
        sSQL = sSQL & " FROM dbo.tblStalnaSredstva INNER JOIN " & vbCrLf
        sSQL = sSQL & " dbo.tblSSMaster ON dbo.tblStalnaSredstva.Sifra = dbo.tblSSMaster.Sifra INNER JOIN " & vbCrLf
        sSQL = sSQL & " dbo.tblNomGrupe ON dbo.tblStalnaSredstva.NomGrupaID = dbo.tblNomGrupe.NomenklaturaID " & vbCrLf
        ' The column named by GetDDDN is concatenated into the text rather than passed as a
        ' parameter. The closing cut-off uses that column, while the CASE expressions split
        ' periods on DatDok.
        sSQL = sSQL & " WHERE (dbo.tblSSMaster." & modPomocneFunkcije.GetDDDN & " <= @DoDat) " & vbCrLf
        ' This condition must match the one that adds @Sifra. Otherwise the command would
        ' reference a parameter that was never declared, or declare one that no clause uses.
        If txtBroj.Text <> "" Then sSQL = sSQL & " AND  dbo.tblStalnaSredstva.Sifra=@Sifra "
        sSQL = sSQL & " GROUP BY dbo.tblNomGrupe.Konto, dbo.tblStalnaSredstva.DatNabavke, dbo.tblStalnaSredstva.NazivLoc, dbo.tblStalnaSredstva.NazivEng,  " & vbCrLf
        sSQL = sSQL & " dbo.tblStalnaSredstva.Sifra " & vbCrLf

        oCommand = New SqlCommand(sSQL, AppGetDB)
        oCommand.CommandType = CommandType.Text
        xParam = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        ' The date text is assigned as a string, so it is only converted to SmallDateTime when the
        ' command runs. Text that cannot be parsed makes Fill fail.
        xParam.Value = txtOdDat.Text
        oCommand.Parameters.Add(xParam)
        xParam = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        xParam.Value = txtDoDat.Text
        oCommand.Parameters.Add(xParam)
        If txtBroj.Text <> "" Then oCommand.Parameters.AddWithValue("@Sifra", txtBroj.Text)
        Dim AdaptaOsnovna As New SqlDataAdapter(oCommand)
        AdaptaOsnovna.Fill(oDS)
        AdaptaOsnovna.Dispose()

        'translate
        For iCounter = 0 To oDS.Tables(0).Rows.Count - 1 Step 1
            ' For English users the local name is overwritten with the English one, so the report
            ' layout only ever reads NazivLoc.
            If UserStuff.CurrentUser.Language = "English" Then
                oDS.Tables(0).Rows(iCounter)("NazivLoc") = oDS.Tables(0).Rows(iCounter)("NazivEng")
            End If
            ' This runs after Fill, so GROUP BY works on the raw account code. The stored value
            ' becomes the code, " - ", and whatever CheckKonto returns for that code.
            oDS.Tables(0).Rows(iCounter)("Konto") = oDS.Tables(0).Rows(iCounter)("Konto") & " - " & modPomocneFunkcije.CheckKonto(modPomocneFunkcije.NullToPrazno(oDS.Tables(0).Rows(iCounter)("Konto")))
        Next

        OpenReport("StalnaRekapitulacija", oDS, txtOdDat.Text, txtDoDat.Text, "", "", "", "", "", "", "", "", "")

        oDS.Dispose()

    End Sub

    ''' <summary>
    ''' Lists project 9 tenders that have a TipID 17 data row, were signed inside the date range and
    ''' are not cancelled. The empty and zero columns are placeholders, either for the report's
    ''' shape or to be filled in the loop.
    ''' </summary>
    Private Sub SME01()

        Dim sSQL$
        Dim iCounter% = 0, oCommand As SqlCommand, oDS As New DataSet, xParam As SqlParameter, sValuta$ = ""
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        sSQL = "SELECT N'' AS Grupa1, N'' AS Grupa2, 0 AS Godina, dbo.tblTenderi.ProjectID, "
        sSQL = sSQL & " dbo.tblTenderi.TenderID, dbo.tblTenderi.WBCODE, dbo.tblTenderi.NazivEng, dbo.tblTipPodaci.Tekst AS NazivLoc, dbo.tblPartners.PartnerName AS GradNaziv, @VALUTA AS Currency,  "
        sSQL = sSQL & " dbo.tblTenderi.Ugovoreno + dbo.tblTenderi.Aneks AS ContractValue, "
        ' The aliases cross over: NoDate carries the actual signing date, and the column named
        ' SignedOn carries SignedOnPlan. The currency conversion below therefore uses the planned
        ' date.
        sSQL = sSQL & " dbo.tblTenderi.Received AS RECEIVED, dbo.tblTenderi.SignedOn AS NoDate, dbo.tblTenderi.SignedOnPlan As SignedOn,  "
        sSQL = sSQL & " N'' AS TRNaziv, N'' AS AKNaziv "
        sSQL = sSQL & " FROM dbo.tblTenderi INNER JOIN "
        ' The inner join to tblTipPodaci means a tender with no TipID 17 row is dropped, and a
        ' tender with two such rows appears twice.
        sSQL = sSQL & " dbo.tblTipPodaci ON dbo.tblTenderi.TenderID = dbo.tblTipPodaci.TenderID LEFT OUTER JOIN "
        sSQL = sSQL & " dbo.tblPartners ON dbo.tblTenderi.PartnerID = dbo.tblPartners.PartnerID "
        sSQL = sSQL & " WHERE (dbo.tblTenderi.ProjectID = 9) AND (dbo.tblTipPodaci.TipID = 17) AND (dbo.tblTenderi.SignedOn BETWEEN @OdDat AND @DoDat) "
        sSQL = sSQL & " AND (ISNULL(dbo.tblTenderi.Canceled,N'')) = N'' "

        oCommand = New SqlCommand(sSQL, AppGetDB)
        oCommand.CommandType = CommandType.Text

        xParam = New SqlParameter("@Valuta", SqlDbType.NVarChar, 16)
        xParam.Value = cboValuta.Text
        oCommand.Parameters.Add(xParam)

        xParam = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        xParam.Value = txtOdDat.Text
        oCommand.Parameters.Add(xParam)
        xParam = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        xParam.Value = txtDoDat.Text
        oCommand.Parameters.Add(xParam)

        Dim AdaptaOsnovna As New SqlDataAdapter(oCommand)
        AdaptaOsnovna.Fill(oDS)
        AdaptaOsnovna.Dispose()

        Dim dDat As Date
        'translate
        For iCounter = 0 To oDS.Tables(0).Rows.Count - 1 Step 1
            ' Combo index 0 leaves amounts unconverted. Any other choice converts each row's
            ' contract value through GetKurs at that row's date.
            If cboValuta.SelectedIndex <> 0 Then
                sValuta = cboValuta.SelectedItem.ID
                If IsDBNull(oDS.Tables(0).Rows(iCounter)("SignedOn")) Then
                    ' FormatDateTime returns text, which is converted back into dDat. The result
                    ' is today's date with no time part.
                    dDat = FormatDateTime(Now(), DateFormat.ShortDate)
                Else
                    dDat = oDS.Tables(0).Rows(iCounter)("SignedOn")
                End If
                oDS.Tables(0).Rows(iCounter)("ContractValue") = GetKurs(sValuta, dDat, oDS.Tables(0).Rows(iCounter)("ContractValue"))
            End If
            ' Tip 0 gives the first payout date and 1 the last. Both land in text columns and are
            ' then reformatted as short dates when not empty.
            oDS.Tables(0).Rows(iCounter)("TRNaziv") = FirstLastDisbursement(oDS.Tables(0).Rows(iCounter)("TenderID"), 0)
            oDS.Tables(0).Rows(iCounter)("AKNaziv") = FirstLastDisbursement(oDS.Tables(0).Rows(iCounter)("TenderID"), 1)
            If oDS.Tables(0).Rows(iCounter)("TRNaziv") <> "" Then
                oDS.Tables(0).Rows(iCounter)("TRNaziv") = FormatDateTime(CDate(oDS.Tables(0).Rows(iCounter)("TRNaziv")), DateFormat.ShortDate)
            End If
            If oDS.Tables(0).Rows(iCounter)("AKNaziv") <> "" Then
                oDS.Tables(0).Rows(iCounter)("AKNaziv") = FormatDateTime(CDate(oDS.Tables(0).Rows(iCounter)("AKNaziv")), DateFormat.ShortDate)
            End If
            ' The real TenderID must be read by the lookups above before it is replaced with the
            ' running number 1..n that the report prints.
            oDS.Tables(0).Rows(iCounter)("TenderID") = iCounter + 1
        Next

        ' The currency text is passed as the report's third argument, next to the date range.
        OpenReport("SME01", oDS, txtOdDat.Text, txtDoDat.Text, cboValuta.Text, "", "", "", "", "", "", "", "")
        oDS.Dispose()

    End Sub

    ''' <summary>
    ''' Uses the same filter as SME01 but maps columns differently. The partner goes into Grupa1,
    ''' the city ID as text into NazivEng, and the sum of KR_Kamata and KR_EurBor as text into
    ''' TRNaziv.
    ''' </summary>
    Private Sub SME02()

        Dim sSQL$
        Dim iCounter% = 0, oCommand As SqlCommand, oDS As New DataSet, xParam As SqlParameter, sValuta$ = ""
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        sSQL = "SELECT dbo.tblPartners.PartnerName AS Grupa1, N'' AS Grupa2, 0 AS Godina, dbo.tblTenderi.ProjectID, "
        sSQL = sSQL & " dbo.tblTenderi.TenderID, dbo.tblTenderi.WBCODE, CAST(dbo.tblTenderi.GradID as nvarchar(128)) AS NazivEng, dbo.tblTenderi.NazivEng AS NazivLoc, dbo.tblTipPodaci.Tekst AS GradNaziv, @VALUTA AS Currency,  "
        sSQL = sSQL & " dbo.tblTenderi.Ugovoreno + dbo.tblTenderi.Aneks AS ContractValue, "
        sSQL = sSQL & " dbo.tblTenderi.SignedOn AS Received, dbo.tblTenderi.NoDate, dbo.tblTenderi.SignedOn,  "
        sSQL = sSQL & " CAST((KR_Kamata+KR_EurBor) as nvarchar(16)) AS TRNaziv, N'' AS AKNaziv "
        sSQL = sSQL & " FROM dbo.tblTenderi INNER JOIN "
        sSQL = sSQL & " dbo.tblTipPodaci ON dbo.tblTenderi.TenderID = dbo.tblTipPodaci.TenderID LEFT OUTER JOIN "
        sSQL = sSQL & " dbo.tblPartners ON dbo.tblTenderi.PartnerID = dbo.tblPartners.PartnerID "
        sSQL = sSQL & " WHERE (dbo.tblTenderi.ProjectID = 9) AND (dbo.tblTipPodaci.TipID = 17) AND (dbo.tblTenderi.SignedOn BETWEEN @OdDat AND @DoDat) "
        sSQL = sSQL & " AND (ISNULL(dbo.tblTenderi.Canceled,N'')) = N'' "

        oCommand = New SqlCommand(sSQL, AppGetDB)
        oCommand.CommandType = CommandType.Text

        xParam = New SqlParameter("@Valuta", SqlDbType.NVarChar, 16)
        xParam.Value = cboValuta.Text
        oCommand.Parameters.Add(xParam)

        xParam = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        xParam.Value = txtOdDat.Text
        oCommand.Parameters.Add(xParam)
        xParam = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        xParam.Value = txtDoDat.Text
        oCommand.Parameters.Add(xParam)

        Dim AdaptaOsnovna As New SqlDataAdapter(oCommand)
        AdaptaOsnovna.Fill(oDS)
        AdaptaOsnovna.Dispose()

        Dim dDat As Date
        'translate
        For iCounter = 0 To oDS.Tables(0).Rows.Count - 1 Step 1
            If cboValuta.SelectedIndex <> 0 Then
                sValuta = cboValuta.SelectedItem.ID
                ' The conversion date is read from SignedOn before later steps in this iteration
                ' overwrite that column with the last payout date, so this order must stay.
                If IsDBNull(oDS.Tables(0).Rows(iCounter)("SignedOn")) Then
                    dDat = FormatDateTime(Now(), DateFormat.ShortDate)
                Else
                    dDat = oDS.Tables(0).Rows(iCounter)("SignedOn")
                End If
                oDS.Tables(0).Rows(iCounter)("ContractValue") = GetKurs(sValuta, dDat, oDS.Tables(0).Rows(iCounter)("ContractValue"))
            End If
            ' NoDate and SignedOn are reused to hold the first and last payout dates. The actual
            ' signing date stays in Received from the query.
            oDS.Tables(0).Rows(iCounter)("NoDate") = FirstLastDisbursement(oDS.Tables(0).Rows(iCounter)("TenderID"), 0)
            oDS.Tables(0).Rows(iCounter)("SignedOn") = FirstLastDisbursement(oDS.Tables(0).Rows(iCounter)("TenderID"), 1)
            oDS.Tables(0).Rows(iCounter)("AKNaziv") = InterestSME(oDS.Tables(0).Rows(iCounter)("TenderID"))
            ' NazivEng held the city ID cast to text. Here it is replaced by the city name.
            oDS.Tables(0).Rows(iCounter)("NazivEng") = GetGradIme(oDS.Tables(0).Rows(iCounter)("NazivEng"))
        Next

        OpenReport("SME02", oDS, txtOdDat.Text, txtDoDat.Text, cboValuta.Text, "", "", "", "", "", "", "", "")
        oDS.Dispose()

    End Sub

    ''' <summary>
    ''' Returns the earliest (Tip 0) or latest (any other Tip) Datum among payout rows with a
    ''' nonzero Isplata. With no such rows the aggregate is NULL and converting it to Date throws,
    ''' so the Catch returns Date.MinValue. Any query error gives the same result.
    ''' </summary>
    Private Function FirstLastDisbursement(ByVal TenderID As Integer, ByVal Tip As Integer) As Date

        Dim sSQL$
        Dim xParam As SqlParameter, oComm As SqlCommand

        If Tip = 0 Then
            sSQL = "SELECT MIN(Datum) FROM dbo.tblTenderiOtplatni WHERE (TenderID = @TenderID) AND (Isplata <> 0)"
        Else
            sSQL = "SELECT MAX(Datum) FROM dbo.tblTenderiOtplatni WHERE (TenderID = @TenderID) AND (Isplata <> 0)"
        End If

        oComm = New SqlCommand(sSQL, AppGetDB)
        oComm.CommandType = CommandType.Text

        xParam = New SqlParameter("@TenderID", SqlDbType.Int)
        xParam.Value = TenderID
        oComm.Parameters.Add(xParam)

        Try
            FirstLastDisbursement = oComm.ExecuteScalar
        Catch ex As Exception
            FirstLastDisbursement = Date.MinValue
        End Try
        oComm.Dispose()

    End Function

    ''' <summary>
    ''' Reads BROJ from the tender's TipID 18 row and passes it through NullToNula. The result is
    ''' formatted with two decimals in the current culture, so 3.5 becomes "3.50".
    ''' </summary>
    Private Function InterestSME(ByVal TenderID As Integer) As String

        Dim sSQL$
        Dim oComm As SqlCommand, xParam As SqlParameter, sRez$

        sSQL = "SELECT BROJ FROM dbo.tblTipPodaci WHERE (TenderID = @TenderID) AND (TipID = 18)"

        oComm = New SqlCommand(sSQL, AppGetDB)
        oComm.CommandType = CommandType.Text

        xParam = New SqlParameter("@TenderID", SqlDbType.Int)
        xParam.Value = TenderID
        oComm.Parameters.Add(xParam)

        sRez = NullToNula(oComm.ExecuteScalar)
        oComm.Dispose()

        InterestSME = FormatNumber(sRez, 2)

    End Function

    Private Function GetGradIme(ByVal GRADID As String) As String

        Dim sSQL$
        Dim oComm As SqlCommand

        ' An empty ID is replaced with "0" so the query gets a number-like value instead of empty
        ' text. AddWithValue still sends it as a string parameter.
        If GRADID = "" Then GRADID = 0

        sSQL = "SELECT GradNaziv FROM dbo.tblGradovi WHERE GradID="
        sSQL = sSQL & "@GradID"

        oComm = New SqlCommand(sSQL, AppGetDB)
        oComm.CommandType = CommandType.Text
        oComm.Parameters.AddWithValue("@GradID", GRADID)

        ' When no city row matches, ExecuteScalar returns Nothing, which NullToPrazno receives.
        GetGradIme = NullToPrazno(oComm.ExecuteScalar)
        oComm.Dispose()

    End Function

    ''' <summary>
    ''' Loan report for the chosen project. It skips tenders that are unsigned or flagged as
    ''' temporary in KR_Privremeni, then fills the zero placeholder columns per tender as at
    ''' txtOdDat using the helper functions.
    ''' </summary>
    Private Sub Krediti1()

        Dim sSQL$
        Dim oCommand As SqlCommand, oDS As New DataSet, iCounter% = 0, iLast% = 0, sNaslov$ = Me.Text
        Dim iMonth As Integer, iYear As Integer, dDateStanje As Date, sZbirno$ = "", sSOE$ = ""

        ' Defaults to today so the CDate calls below always get a date. The text box itself keeps
        ' the default.
        If txtOdDat.Text = "" Then txtOdDat.Text = FormatDateTime(Now(), DateFormat.ShortDate)
        If chkZbirno.Checked = True Then sZbirno = "1" Else sZbirno = "0"
        If chkSOE.Checked = True Then sSOE = "1" Else sSOE = "0"

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' dDateStanje is the first day of the month after txtOdDat. Month 12 wraps to month 1 of
        ' the next year.
        iMonth = Month(CDate(txtOdDat.Text))
        iYear = Year(CDate(txtOdDat.Text))
        iMonth = iMonth + 1
        If iMonth = 13 Then iMonth = 1 : iYear = iYear + 1

        dDateStanje = New Date(iYear, iMonth, 1)

        sSQL = "SELECT dbo.tblPartners.PartnerName AS PARTNER, CAST(dbo.tblTenderi.tmpIzvor as nvarchar(128)) AS IZVOR, dbo.tblProjects.ProjectShortName AS PROJECT, dbo.tblTenderi.TenderID AS TENDER,  "
        ' The 0.00 literals create decimal columns for the loop to write into.
        sSQL = sSQL & " dbo.tblTenderi.NazivLoc AS NAZIV,dbo.tblTenderi.KR_Kamata+dbo.tblTenderi.KR_EURBOR AS KAMATA_POSTO, dbo.tblTenderi.Ugovoreno + dbo.tblTenderi.Aneks AS UGOVORENO, 0.00 AS TRANSE_OBAVEZE,  "
        sSQL = sSQL & " 0.00 AS TRANSE_ISPLATE, 0.00 AS GLAVNICA_OBAVEZA, 0.00 AS KAMATA_OBAVEZA, 0.00 AS KNS_OBAVEZA, 0.00 AS UKUPNO_OBAVEZA,  "
        sSQL = sSQL & " 0.00 AS POVRAT, 0.00 AS RAZLIKA, 0.00 AS STANJE, 0.00 AS DNKAMATA "
        sSQL = sSQL & " FROM dbo.tblTenderi INNER JOIN "
        sSQL = sSQL & " dbo.tblPartners ON dbo.tblTenderi.PartnerID = dbo.tblPartners.PartnerID INNER JOIN "
        sSQL = sSQL & " dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID "

        sSQL = sSQL & " WHERE NOT (dbo.tblTenderi.SignedOn IS NULL) AND dbo.tblTenderi.ProjectID=@ProjectID "
        sSQL = sSQL & " AND ISNULL(dbo.tblTenderi.KR_Privremeni,0)=0 "

        oCommand = New SqlCommand(sSQL, AppGetDB)
        oCommand.CommandType = CommandType.Text
        oCommand.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)

        Dim Adaptor As New SqlDataAdapter(oCommand)
        Adaptor.Fill(oDS)
        Adaptor.Dispose() : oCommand.Dispose()

        iLast = oDS.Tables(0).Rows.Count - 1

        For iCounter = 0 To iLast Step 1
            oDS.Tables(0).Rows(iCounter)("TRANSE_OBAVEZE") = Get_Transa_Obaveza(oDS.Tables(0).Rows(iCounter)("TENDER"), CDate(txtOdDat.Text))
            oDS.Tables(0).Rows(iCounter)("TRANSE_ISPLATE") = Get_Transa_Isplata(oDS.Tables(0).Rows(iCounter)("TENDER"), CDate(txtOdDat.Text))
            ' The four obligation columns are passed to the helper as arguments. The next steps
            ' read GLAVNICA_OBAVEZA and UKUPNO_OBAVEZA, so they must stay after this call.
            Get_Glavnica_Kamata_KNS_OBaveza(oDS.Tables(0).Rows(iCounter)("TENDER"), CDate(txtOdDat.Text), oDS.Tables(0).Rows(iCounter)("GLAVNICA_OBAVEZA"), oDS.Tables(0).Rows(iCounter)("KAMATA_OBAVEZA"), oDS.Tables(0).Rows(iCounter)("KNS_OBAVEZA"), oDS.Tables(0).Rows(iCounter)("UKUPNO_OBAVEZA"))
            Kredit_Zatvaranja(oDS.Tables(0).Rows(iCounter)("TENDER"))
            oDS.Tables(0).Rows(iCounter)("POVRAT") = Get_Povrat(oDS.Tables(0).Rows(iCounter)("TENDER"), CDate(txtOdDat.Text))
            ' Difference between obligations and repayments. STANJE is payouts minus principal
            ' owed, and the daily interest below is built from STANJE.
            oDS.Tables(0).Rows(iCounter)("RAZLIKA") = oDS.Tables(0).Rows(iCounter)("UKUPNO_OBAVEZA") - oDS.Tables(0).Rows(iCounter)("POVRAT")
            oDS.Tables(0).Rows(iCounter)("STANJE") = oDS.Tables(0).Rows(iCounter)("TRANSE_ISPLATE") - oDS.Tables(0).Rows(iCounter)("GLAVNICA_OBAVEZA")
            ' Daily interest on a 360-day year. A STANJE of 36000 at 5 percent gives 36000 × 5 /
            ' 100 / 360 = 5. GetDnevnaKamata then receives this value with dDateStanje and its
            ' result replaces it.
            oDS.Tables(0).Rows(iCounter)("DNKAMATA") = oDS.Tables(0).Rows(iCounter)("STANJE") * oDS.Tables(0).Rows(iCounter)("KAMATA_POSTO") / 100 / 360
            oDS.Tables(0).Rows(iCounter)("DNKAMATA") = GetDnevnaKamata(oDS.Tables(0).Rows(iCounter)("TENDER"), dDateStanje, oDS.Tables(0).Rows(iCounter)("DNKAMATA"))
            ' IZVOR held tmpIzvor as text and is replaced by the source name.
            oDS.Tables(0).Rows(iCounter)("IZVOR") = GetIzvorName(oDS.Tables(0).Rows(iCounter)("IZVOR"))
            ' Shows progress as index/last index. The caption saved in sNaslov is restored after
            ' the report opens.
            Me.Text = iCounter & "/" & iLast & "..."
        Next

        Me.Text = "Pripremam izvještaj..."
        ' In this report the third and fourth arguments carry the "1"/"0" flags from the Zbirno
        ' and SOE check boxes instead of an end date and a currency.
        OpenReport("KreditiReport1", oDS, txtOdDat.Text, sZbirno, sSOE, "", "", "", "", "", "", "", "")
        oDS.Dispose()
        Me.Text = sNaslov

    End Sub

End Class
