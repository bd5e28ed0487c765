' A Windows Forms dialog that assembles report data and hands each DataSet to OpenReport. Each
' report routine follows the same path: it builds a SQL string from the date boxes, the project
' and source combos and the chkZbirno check box, and binds parameters. It fills a DataSet through
' a SqlDataAdapter, then rewrites or derives columns row by row before passing the set to
' OpenReport. The longer routines use the form caption as a progress line and restore it at the
' end. The two event handlers refresh the source list when the project changes and open the browse
' form when a number typed in txtBroj fails CheckSS.
Partial Public Class UpitnaDatumiFrom
    Inherits System.Windows.Forms.Form

    Private Sub Nalozi()

        Dim mSQLCommand As String
        Dim SqlCmd As SqlClient.SqlCommand

        Dim DS As DataSet
        Dim RowCount As Integer = 0
        Cursor.Current = Cursors.WaitCursor

        ' Left joins keep every journal row even when its order type, project, partner or account
        ' has no match. Those lookup columns then come back as DBNull. @Jezik picks the English or
        ' the local text columns.
        mSQLCommand = "SELECT     @Jezik AS Jezik, dbo.tblGkMaster.ID, dbo.tblGkMaster.KONTO, CASE WHEN @Jezik = 'English' THEN KontoEng ELSE KontoLoc END AS KONTOOPIS,  " & vbCrLf
        mSQLCommand += "                      dbo.tblPartners.PartnerName, dbo.tblProjects.ProjectShortName, dbo.tblGkMaster.DOK, dbo.tblGkMaster.DATDOK, dbo.tblGkMaster.VNID,  " & vbCrLf
        mSQLCommand += "                      dbo.tblGkMaster.NALOG, dbo.tblGkMaster.DATNALOG, dbo.tblGkMaster.DUGUJE, dbo.tblGkMaster.POTRAZUJE,  " & vbCrLf
        mSQLCommand += "                      CASE WHEN @Jezik = 'English' THEN VNEng ELSE VNLoc END AS VrstaNalogaOpis,  " & vbCrLf
        mSQLCommand += "                      CASE WHEN @Jezik = 'English' THEN OpisEng ELSE OpisLoc END AS OpisKnjizenja " & vbCrLf
        mSQLCommand += "FROM         dbo.tblGkMaster LEFT OUTER JOIN " & vbCrLf
        mSQLCommand += "                      dbo.tblVrsteNaloga ON dbo.tblGkMaster.VNID = dbo.tblVrsteNaloga.VNID LEFT OUTER JOIN " & vbCrLf
        mSQLCommand += "                      dbo.tblProjects ON dbo.tblGkMaster.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN " & vbCrLf
        mSQLCommand += "                      dbo.tblPartners ON dbo.tblGkMaster.PartnerID = dbo.tblPartners.PartnerID LEFT OUTER JOIN " & vbCrLf
        mSQLCommand += "                      dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto " & vbCrLf
        mSQLCommand += " WHERE dbo.tblGkMaster.DATNALOG BETWEEN @ODDAT AND @DODAT "
        ' Index 0 adds no project condition. The same test guards the parameter below, so the SQL
        ' text and the parameter list stay in step.
        If cboProject.SelectedIndex <> 0 Then
            mSQLCommand += " AND (dbo.tblGkMaster.ProjectID = @ProjectID) " & vbCrLf
        End If
        mSQLCommand += "ORDER BY dbo.tblGkMaster.ID " & vbCrLf

        SqlCmd = New SqlClient.SqlCommand(mSQLCommand, AppGetDB())
        SqlCmd.CommandType = CommandType.Text

        Dim SqlParam As SqlClient.SqlParameter
        SqlParam = New SqlClient.SqlParameter("@Jezik", SqlDbType.NVarChar, 16)
        SqlParam.Value = CurrentUser.Language
        SqlCmd.Parameters.Add(SqlParam)

        SqlParam = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        ' The date text is converted when the command runs, so text that is not a date makes Fill
        ' throw.
        SqlParam.Value = txtOdDat.Text
        SqlCmd.Parameters.Add(SqlParam)

        SqlParam = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        SqlParam.Value = txtDoDat.Text
        SqlCmd.Parameters.Add(SqlParam)

        If cboProject.SelectedIndex <> 0 Then
            SqlParam = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            SqlParam.Value = cboProject.SelectedItem.ID
            SqlCmd.Parameters.Add(SqlParam)
        End If

        Dim SqlDa As SqlClient.SqlDataAdapter
        SqlDa = New SqlClient.SqlDataAdapter(SqlCmd)

        DS = New DataSet()
        SqlDa.Fill(DS)

        SqlDa.Dispose()
        Dim i As Integer

        ' The Jezik column only carried the language value into the result. It is overwritten with
        ' a label built from order type and order number, e.g. VNID 3 and NALOG 17 give "3 - 17".
        For i = 0 To DS.Tables(0).Rows.Count - 1 Step 1
            RowCount = i
            DS.Tables(0).Rows(i).Item("Jezik") = DS.Tables(0).Rows(i).Item("VNID") & " - " & DS.Tables(0).Rows(i).Item("NALOG")
        Next

        OpenReport("GKDnevniReport2", DS, "", "", "", "", "", "", "", "", "", "", "")
        DS.Dispose()

    End Sub
    Private Sub FMF()
        Dim mSQLCommand As String
        Dim SqlCmd As SqlClient.SqlCommand
        Dim DS As New DataSet
        Dim RowCount As Integer = 0

        ' An empty from-date box is filled with today's short date, and the CDate calls below read
        ' that value.
        If txtOdDat.Text = "" Then txtOdDat.Text = FormatDateTime(Now, DateFormat.ShortDate)
        Dim IspisPoIzvoru As Boolean = chkZbirno.Checked
        Cursor.Current = Cursors.WaitCursor

        Dim mMonth As Integer
        Dim mYear As Integer

        mMonth = Month(CDate(txtOdDat.Text))
        mYear = Year(CDate(txtOdDat.Text))
        mMonth += 1
        If mMonth = 13 Then
            mMonth = 1
            mYear += 1
        End If
        Dim PocDatNS As Date = New Date(mYear, mMonth, 1)

        ' DateAdd keeps the day of the month where it can and clamps it to the last day of a
        ' shorter target month. This earlier date is the start of the comparison window.
        Dim PocDatAg As Date = DateAdd(DateInterval.Month, -3, CDate(txtOdDat.Text))

        ' The query returns only identity and rate columns. Every amount is a 0.00 placeholder
        ' that the loop below fills per tender. PARTNER temporarily holds tmpIzvor as text and is
        ' replaced with GetIzvorName at the end of the loop.
        mSQLCommand = "SELECT dbo.tblPartners.PartnerName AS IZVOR, CAST(dbo.tblTenderi.tmpIzvor as nvarchar(128)) AS PARTNER, dbo.tblProjects.ProjectShortName AS PROJECT, dbo.tblTenderi.TenderID AS TENDER,  "
        mSQLCommand += " dbo.tblTenderi.NazivLoc AS NAZIV,dbo.tblTenderi.KR_Kamata+dbo.tblTenderi.KR_EURBOR AS KAMATA_POSTO, 0.00 AS UGOVORENO, 0.00 AS TRANSE_OBAVEZE,  "
        mSQLCommand += " 0.00 AS TRANSE_ISPLATE, 0.00 AS GLAVNICA_OBAVEZA, 0.00 AS KAMATA_OBAVEZA, 0.00 AS KNS_OBAVEZA, 0.00 AS UKUPNO_OBAVEZA,  "
        mSQLCommand += " 0.00 AS POVRAT, 0.00 AS RAZLIKA, 0.00 AS STANJE, 0.00 AS DNKAMATA "
        mSQLCommand += " FROM dbo.tblTenderi INNER JOIN "
        mSQLCommand += " dbo.tblPartners ON dbo.tblTenderi.PartnerID = dbo.tblPartners.PartnerID INNER JOIN "
        mSQLCommand += " dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID "
        ' Only tenders with a SignedOn date are included, and only those where KR_Privremeni is
        ' zero or null. Unlike Nalozi, the project parameter is always added, so the selected
        ' combo item must expose an ID.
        mSQLCommand += " WHERE NOT (dbo.tblTenderi.SignedOn IS NULL) AND dbo.tblTenderi.ProjectID=@ProjectID "
        mSQLCommand += " AND ISNULL(dbo.tblTenderi.KR_Privremeni,0)=0 "

        SqlCmd = New SqlClient.SqlCommand(mSQLCommand, AppGetDB())
        SqlCmd.CommandType = CommandType.Text

        Dim SqlParam As SqlClient.SqlParameter
        SqlParam = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
        SqlParam.Value = cboProject.SelectedItem.ID
        SqlCmd.Parameters.Add(SqlParam)

        Dim SqlDa As SqlClient.SqlDataAdapter
        SqlDa = New SqlClient.SqlDataAdapter(SqlCmd)

        SqlDa.Fill(DS)
        SqlDa.Dispose()
        SqlCmd.Dispose()

        Dim i As Integer

        For i = 0 To DS.Tables(0).Rows.Count - 1 Step 1
            RowCount = i
            ' The same three lookups run once at the window start (PocDatAg) and once at the from
            ' date. The differences between the two runs are computed below.
            DS.Tables(0).Rows(i).Item("UGOVORENO") = Get_Transa_Isplata(DS.Tables(0).Rows(i).Item("TENDER"), PocDatAg)

            ' The return value is discarded and the target column is passed as the last argument.
            ' That column changes only if the parameter is ByRef, in which case VB writes the
            ' property value back into the row.
            Get_Glavnica_Kamata_KNS_OBaveza(DS.Tables(0).Rows(i).Item("TENDER"), PocDatAg, 0, 0, 0, DS.Tables(0).Rows(i).Item("TRANSE_OBAVEZE"))

            DS.Tables(0).Rows(i).Item("TRANSE_ISPLATE") = Get_Povrat(DS.Tables(0).Rows(i).Item("TENDER"), PocDatAg)
            DS.Tables(0).Rows(i).Item("GLAVNICA_OBAVEZA") = Get_Transa_Isplata(DS.Tables(0).Rows(i).Item("TENDER"), CDate(txtOdDat.Text))
            Get_Glavnica_Kamata_KNS_OBaveza(DS.Tables(0).Rows(i).Item("TENDER"), CDate(txtOdDat.Text), 0, 0, 0, DS.Tables(0).Rows(i).Item("KAMATA_OBAVEZA"))

            DS.Tables(0).Rows(i).Item("KNS_OBAVEZA") = Get_Povrat(DS.Tables(0).Rows(i).Item("TENDER"), CDate(txtOdDat.Text))

            ' Each of these three columns is the change over the window between two matching
            ' lookups. For example, Get_Transa_Isplata giving 1000 at PocDatAg and 1500 at the
            ' from date yields UKUPNO_OBAVEZA 500.
            DS.Tables(0).Rows(i).Item("UKUPNO_OBAVEZA") = DS.Tables(0).Rows(i).Item("GLAVNICA_OBAVEZA") - DS.Tables(0).Rows(i).Item("UGOVORENO")
            DS.Tables(0).Rows(i).Item("POVRAT") = DS.Tables(0).Rows(i).Item("KAMATA_OBAVEZA") - DS.Tables(0).Rows(i).Item("TRANSE_OBAVEZE")
            DS.Tables(0).Rows(i).Item("RAZLIKA") = DS.Tables(0).Rows(i).Item("KNS_OBAVEZA") - DS.Tables(0).Rows(i).Item("TRANSE_ISPLATE")

            ' Unlike the three columns above, DNKAMATA compares two different lookups taken at the
            ' same from date.
            DS.Tables(0).Rows(i).Item("DNKAMATA") = DS.Tables(0).Rows(i).Item("GLAVNICA_OBAVEZA") - DS.Tables(0).Rows(i).Item("KNS_OBAVEZA")

            DS.Tables(0).Rows(i).Item("STANJE") = 0
            DS.Tables(0).Rows(i).Item("PARTNER") = GetIzvorName(DS.Tables(0).Rows(i).Item("PARTNER"))
        Next

        ' The from date, a fixed "1" and the window start date go to the report as extra
        ' arguments.
        OpenReport("FMF", DS, txtOdDat.Text, "1", FormatDateTime(PocDatAg, DateFormat.ShortDate), "", "", "", "", "", "", "", "")
        DS.Dispose()

    End Sub
    Private Sub KreditiStanjeNaDan()
        Dim mSQLCommand As String
        Dim SqlCmd As SqlClient.SqlCommand
        Dim DS As New DataSet
        Dim RowCount As Integer = 0
        ' The caption is saved here so it can be restored after it has served as a progress
        ' display.
        Dim OldForm As String = Me.Text
        Cursor.Current = Cursors.WaitCursor

        If txtOdDat.Text = "" Then txtOdDat.Text = FormatDateTime(Now, DateFormat.ShortDate)

        Me.Text = "Preparing data..."

        ' Columns are aliased to the generic names the report layout uses. Godina carries the
        ' partner name, ProjectShortName carries tmpIzvor, Konto carries the tender id as text and
        ' KontoOpis carries the tender name. The raw TenderID is kept for the loop.
        mSQLCommand = "SELECT dbo.tblPartners.PartnerName AS Godina, CAST(dbo.tblTenderi.tmpIzvor AS NVARCHAR(200)) AS ProjectShortName,  " & vbCrLf
        mSQLCommand += " CAST(dbo.tblTenderi.TenderID AS NVARCHAR(100)) AS Konto, dbo.tblTenderi.NazivLoc AS KontoOpis, "
        mSQLCommand += " SUM(dbo.tblTenderiOtplatni.Isplata) AS Q1,  " & vbCrLf
        mSQLCommand += " SUM(dbo.tblTenderiOtplatni.Glavnica) AS Q2,  " & vbCrLf
        mSQLCommand += " SUM(dbo.tblTenderiOtplatni.Kamata + dbo.tblTenderiOtplatni.KNS) AS Q3,  " & vbCrLf
        ' Q4 adds Zatvoreno only from schedule rows whose payout, rounded to two decimals, is
        ' zero. A payout of 0.004 casts to 0.00, so that row counts.
        mSQLCommand += " SUM(CASE WHEN CAST(dbo.tblTenderiOtplatni.Isplata as DECIMAL(18,2))<>0 THEN 0.00 ELSE dbo.tblTenderiOtplatni.Zatvoreno END) AS Q4, " & vbCrLf
        mSQLCommand += " 0.00 AS TOTAL, dbo.tblTenderi.TenderID  " & vbCrLf
        mSQLCommand += " FROM dbo.tblTenderi INNER JOIN " & vbCrLf
        mSQLCommand += " dbo.tblTenderiOtplatni ON dbo.tblTenderi.TenderID = dbo.tblTenderiOtplatni.TenderID INNER JOIN " & vbCrLf
        mSQLCommand += " dbo.tblPartners ON dbo.tblTenderi.PartnerID = dbo.tblPartners.PartnerID " & vbCrLf
        ' Sums cover only schedule rows dated on or before the chosen date, grouped to one row per
        ' tender.
        mSQLCommand += " WHERE (dbo.tblTenderiOtplatni.Datum <= @Datum) " & vbCrLf
        mSQLCommand += " GROUP BY dbo.tblPartners.PartnerName, CAST(dbo.tblTenderi.tmpIzvor AS NVARCHAR(200)), CAST(dbo.tblTenderi.TenderID AS NVARCHAR(100)),  " & vbCrLf
        mSQLCommand += " dbo.tblTenderi.NazivLoc, dbo.tblTenderi.TenderID  " & vbCrLf

        SqlCmd = New SqlClient.SqlCommand(mSQLCommand, AppGetDB())
        SqlCmd.CommandType = CommandType.Text
        Dim SqlParam As SqlClient.SqlParameter

        SqlParam = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
        SqlParam.Value = txtOdDat.Text
        SqlCmd.Parameters.Add(SqlParam)

        Dim SqlDa As SqlClient.SqlDataAdapter
        SqlDa = New SqlClient.SqlDataAdapter(SqlCmd)

        SqlDa.Fill(DS)
        SqlDa.Dispose()
        SqlCmd.Dispose()

        Dim i As Integer

        For i = 0 To DS.Tables(0).Rows.Count - 1 Step 1
            RowCount = i
            DS.Tables(0).Rows(i).Item("ProjectShortName") = GetIzvorName(DS.Tables(0).Rows(i).Item("ProjectShortName"))

            ' TOTAL is paid out minus principal, e.g. Q1 10000 and Q2 4000 give 6000.
            DS.Tables(0).Rows(i).Item("TOTAL") = DS.Tables(0).Rows(i).Item("Q1") - DS.Tables(0).Rows(i).Item("Q2")

            Kredit_Zatvaranja(DS.Tables(0).Rows(i).Item("TenderID"))
            ' i is zero-based, so the last step shows count-1 out of count.
            Me.Text = "Processing..." & i & "/" & DS.Tables(0).Rows.Count & "..."

        Next
        ' Marks all edited rows as unchanged before the set goes to the report.
        DS.AcceptChanges()

        Me.Text = "Preparing Report..."
        OpenReport("KreditiStanjeNaDan", DS, txtOdDat.Text, "", "", "", "", "", "", "", "", "", "")
        DS.Dispose()
        Me.Text = OldForm
    End Sub
    Private Sub DospjeleObaveze()
        Dim mSQLCommand As String
        Dim SqlCmd As SqlClient.SqlCommand
        Dim DS As New DataSet
        Dim RowCount As Integer = 0
        Dim OldForm As String = Me.Text
        Dim ActSaldo As Decimal = 0
        Dim DR As DataRow
        Dim OldPartner As String = "-1"
        Cursor.Current = Cursors.WaitCursor

        If txtDoDat.Text = "" Then txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)

        Me.Text = "Preparing data..."

        ' RACUN is the obligation as a positive amount. It is a positive credit, or a negative
        ' debit with its sign flipped, so DUGUJE -200 gives 200. DANA counts days from the
        ' document date to the chosen date.
        mSQLCommand = "SELECT dbo.tblGkMaster.PartnerID, dbo.tblPartners.PartnerName AS PARTNER, dbo.tblGkMaster.DOK, dbo.tblGkMaster.DATDOK, DATEDIFF(d, "
        mSQLCommand += " dbo.tblGkMaster.DATDOK, @Datum) AS DANA, "
        mSQLCommand += " CASE WHEN dbo.tblGkMaster.POTRAZUJE>0 THEN dbo.tblGkMaster.POTRAZUJE ELSE -dbo.tblGkMaster.DUGUJE END AS RACUN, "
        ' RAZLIKA starts as the obligation amount (RACUN). Rows that receive no payment allocation keep this
        ' value.
        mSQLCommand += " 0.00 AS UPLATA, CASE WHEN dbo.tblGkMaster.POTRAZUJE>0 THEN dbo.tblGkMaster.POTRAZUJE ELSE -dbo.tblGkMaster.DUGUJE END AS RAZLIKA, "
        mSQLCommand += " dbo.tblGkMaster.OPISLOC "
        mSQLCommand += " FROM dbo.tblGkMaster INNER JOIN "
        mSQLCommand += " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto INNER JOIN "
        mSQLCommand += " dbo.tblPartners ON dbo.tblGkMaster.PartnerID = dbo.tblPartners.PartnerID "
        ' The date column compared here is named by GetDDDN and spliced into the SQL text. Only
        ' accounts of type 2 are read. With chkZbirno unchecked, rows with Knjizeno = 0 are left
        ' out.
        mSQLCommand += " WHERE (dbo.tblGkMaster." & GetDDDN() & " <= @Datum) AND (dbo.tblKonta.KontoTypeID = 2) "
        mSQLCommand += " AND ((dbo.tblGkMaster.POTRAZUJE > 0) OR " & " (dbo.tblGkMaster.DUGUJE < 0)) "
        If chkZbirno.Checked = False Then mSQLCommand += " AND dbo.tblGkMaster.Knjizeno <> 0 "
        ' A test of > 0 means both index 0 and no selection (-1) skip the filter. The parameter
        ' blocks below use the same tests.
        If cboProject.SelectedIndex > 0 Then mSQLCommand += " AND dbo.tblGkMaster.ProjectID=@ProjectID "

        If cboIzvor.SelectedIndex > 0 Then mSQLCommand += " AND dbo.tblGkMaster.Konto=@Konto "

        ' Ordering by partner and then document date is required by the allocation loop. It keeps
        ' each partner's rows together and pays the oldest obligations first.
        mSQLCommand += " ORDER BY dbo.tblGkMaster.PartnerID, dbo.tblGkMaster.DATDOK "

        SqlCmd = New SqlClient.SqlCommand(mSQLCommand, AppGetDB())
        SqlCmd.CommandType = CommandType.Text
        Dim SqlParam As SqlClient.SqlParameter

        SqlParam = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
        SqlParam.Value = txtDoDat.Text
        SqlCmd.Parameters.Add(SqlParam)

        If cboProject.SelectedIndex > 0 Then
            SqlParam = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            SqlParam.Value = cboProject.SelectedItem.ID
            SqlCmd.Parameters.Add(SqlParam)
        End If
        If cboIzvor.SelectedIndex > 0 Then
            SqlParam = New SqlClient.SqlParameter("@Konto", SqlDbType.NVarChar)
            SqlParam.Value = CStr(cboIzvor.SelectedItem.ID)
            SqlCmd.Parameters.Add(SqlParam)
        End If

        Dim SqlDa As SqlClient.SqlDataAdapter
        SqlDa = New SqlClient.SqlDataAdapter(SqlCmd)

        SqlDa.Fill(DS)
        SqlDa.Dispose()
        SqlCmd.Dispose()

        ' The second query totals payments per partner under the same account, date, posting,
        ' project and account filters as the obligations. DUGUJE 300 contributes 300 and POTRAZUJE
        ' -50 contributes 50.
        mSQLCommand = "SELECT dbo.tblGkMaster.PartnerID, SUM(dbo.tblGkMaster.DUGUJE - dbo.tblGkMaster.POTRAZUJE) AS UPL "
        mSQLCommand += " FROM dbo.tblGkMaster INNER JOIN "
        mSQLCommand += " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        mSQLCommand += " WHERE (dbo.tblKonta.KontoTypeID = 2) AND (dbo.tblGkMaster." & GetDDDN() & " <= @Datum) AND ((dbo.tblGkMaster.DUGUJE > 0) OR "
        mSQLCommand += " (dbo.tblGkMaster.POTRAZUJE < 0)) "
        If chkZbirno.Checked = False Then mSQLCommand += " AND dbo.tblGkMaster.Knjizeno <> 0 "

        If cboProject.SelectedIndex > 0 Then mSQLCommand += " AND dbo.tblGkMaster.ProjectID=@ProjectID "
        If cboIzvor.SelectedIndex > 0 Then mSQLCommand += " AND dbo.tblGkMaster.Konto=@Konto "
        mSQLCommand += " GROUP BY dbo.tblGkMaster.PartnerID "
        mSQLCommand += " ORDER BY dbo.tblGkMaster.PartnerID "

        SqlCmd = New SqlClient.SqlCommand(mSQLCommand, AppGetDB())
        SqlCmd.CommandType = CommandType.Text

        SqlParam = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
        SqlParam.Value = txtDoDat.Text
        SqlCmd.Parameters.Add(SqlParam)

        If cboProject.SelectedIndex > 0 Then
            SqlParam = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            SqlParam.Value = cboProject.SelectedItem.ID
            SqlCmd.Parameters.Add(SqlParam)
        End If
        If cboIzvor.SelectedIndex > 0 Then
            SqlParam = New SqlClient.SqlParameter("@Konto", SqlDbType.NVarChar)
            SqlParam.Value = CStr(cboIzvor.SelectedItem.ID)
            SqlCmd.Parameters.Add(SqlParam)
        End If

        Dim SqlDaJoint As SqlClient.SqlDataAdapter
        SqlDaJoint = New SqlClient.SqlDataAdapter(SqlCmd)
        Dim DtJoint As New DataTable
        SqlDaJoint.Fill(DtJoint)
        SqlDaJoint.Dispose()
        SqlCmd.Dispose()

        ' GROUP BY PartnerID makes PartnerID unique, so it can serve as the primary key that
        ' Rows.Find needs.
        Dim ColInd(0) As DataColumn
        ColInd(0) = DtJoint.Columns("PartnerID")
        DtJoint.PrimaryKey = ColInd

        Dim i As Integer

        For i = 0 To DS.Tables(0).Rows.Count - 1 Step 1
            RowCount = i
            ' OldPartner starts at "-1", so the first row always looks up a payment total. After
            ' that, a lookup happens only when the partner changes, and the remaining balance
            ' carries across that partner's consecutive rows. A partner with no payment row starts
            ' at zero.
            If OldPartner <> NullToPrazno(DS.Tables(0).Rows(i).Item("PartnerID")) Then
                DR = DtJoint.Rows.Find(DS.Tables(0).Rows(i).Item("PartnerID"))
                If Not DR Is Nothing Then
                    If DS.Tables(0).Rows(i).Item("PartnerID") = 162 Then
                    End If
                    ActSaldo = FMDec(DR.Item("UPL"), 2)
                Else
                    ActSaldo = 0
                End If
            End If
            ' Payments are spread over obligations in date order. With a balance of 250 and
            ' obligations of 100, 200 and 50, the first is fully paid and the balance drops to
            ' 150. The second receives 150 and keeps RAZLIKA 50. The third is untouched and keeps
            ' RAZLIKA 50.
            If ActSaldo > 0 Then
                If ActSaldo > FMDec(DS.Tables(0).Rows(i).Item("RACUN"), 2) Then
                    DS.Tables(0).Rows(i).Item("UPLATA") = FMDec(DS.Tables(0).Rows(i).Item("RACUN"), 2)
                    DS.Tables(0).Rows(i).Item("RAZLIKA") = 0
                    ActSaldo = ActSaldo - FMDec(DS.Tables(0).Rows(i).Item("RACUN"), 2)
                ElseIf ActSaldo <= FMDec(DS.Tables(0).Rows(i).Item("RACUN"), 2) Then
                    DS.Tables(0).Rows(i).Item("UPLATA") = ActSaldo
                    DS.Tables(0).Rows(i).Item("RAZLIKA") = FMDec(DS.Tables(0).Rows(i).Item("RACUN"), 2) - FMDec(DS.Tables(0).Rows(i).Item("UPLATA"), 2)
                    ActSaldo = 0
                End If
            End If
            OldPartner = DS.Tables(0).Rows(i).Item("PartnerID")
            Me.Text = "Processing..." & i & "/" & DS.Tables(0).Rows.Count & "..."
        Next
        DS.AcceptChanges()

        ' RemoveAt takes the row out of the collection at once, which shifts later indexes.
        ' Walking backwards keeps the rows not yet visited at their positions.
        For i = DS.Tables(0).Rows.Count - 1 To 0 Step -1
            If DS.Tables(0).Rows(i).Item("RAZLIKA") = 0 Then
                DS.Tables(0).Rows.RemoveAt(i)
            Else
                ' Kept rows get the partner id as a prefix, e.g. "(17) " before the name.
                DS.Tables(0).Rows(i).Item("PARTNER") = "(" & DS.Tables(0).Rows(i).Item("PARTNERID") & ") " & DS.Tables(0).Rows(i).Item("PARTNER")
            End If
            Me.Text = "Cleaning..." & i & "/1..."
        Next
        ' Commits the partner-name edits before the set is passed to the report.
        DS.AcceptChanges()

        Me.Text = "Preparing Report..."
        OpenReport("DospjeleObaveze", DS, txtDoDat.Text, "", "", "", "", "", "", "", "", "", "")
        DS.Dispose()
        DtJoint.Dispose()
        Me.Text = OldForm
    End Sub

    Private Sub cboProject_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProject.SelectedIndexChanged
        ' Which source-list loader runs depends on the caller recorded in MyPosiljalac.
        If MyPosiljalac = "DPObrasci" Then
            PopulateCBOIzvori_DPKategorijaTroska()
        Else
            PopulateCBOIzvor()
        End If

    End Sub

    Private Sub txtBroj_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBroj.Leave
        ' The check runs only for the StalnaRekapitulacija caller. Otherwise leaving the box does
        ' nothing.
        If MyPosiljalac = "StalnaRekapitulacija" Then
            If txtBroj.Text <> "" Then
                lblIzvor.Text = CheckSS(txtBroj.Text)
                ' An empty CheckSS result for non-empty input opens the browse form so a valid
                ' entry can be picked. Clearing the box clears the label instead.
                If lblIzvor.Text = "" Then
                    Skakanje()
                End If
            Else
                lblIzvor.Text = ""
            End If
        End If
    End Sub

    Private Sub Skakanje()
        ' Close is tried first and any exception is ignored, so the steps below run whether or not
        ' the form was open.
        Try
            BrowseForm.Close()
        Catch ex As Exception

        End Try
        ' Making this form the owner keeps the browse form displayed above it. The browse form is
        ' then told which caller opened it before it is shown.
        BrowseForm.Owner = Me
        BrowseForm.SetPosiljalac(MyPosiljalac, "%")
        BrowseForm.Show()
        BrowseForm.BringToFront()
    End Sub
End Class
