' Builds the data for the "Annual3" balance-sheet report for the selected project and hands it to
' OpenReport. A series of SQL queries over dbo.tblGkMaster fill one DataTable, with one row per
' funding source or bank account, split into an ASSETS group and a LIABILITES group. Column F5
' holds totals up to the chosen date and F6 holds the same totals up to one year earlier. Each
' prior-year query is read into a scratch table and merged into the main rows by ID. After all
' sections are loaded, the exchange-rate row is set so that both groups sum to the same amount.
Imports System.Data.SqlClient

Partial Public Class AnnualForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sections run in a fixed order: expenditures, bank accounts, exchange rate, income, interest.
    ''' The exchange-rate step writes to the last row of Dt, so that query must run straight after
    ''' the bank-account rows are appended.
    ''' </summary>
    Private Sub Report3_BalanceSheet()
        Dim SqlText As String = ""
        Dim sqlComm As SqlClient.SqlCommand
        Dim sqlParam As SqlClient.SqlParameter
        Dim Ds As New DataSet
        Dim Dt As New DataTable
        Dim Dt2 As DataTable
        Dim i As Integer, j As Integer
        Dim Izvori As String = cboIzvor.Text
        Dim FilterTekst As String = ""
        ' The period runs from January 1 of the year in txtDoDat up to that date. Only the
        ' source-list query below uses this lower bound; every section query sums from the start
        ' of the ledger.
        Dim AccountingPeriodOd As Date = CDate("01-01-" & Year(CDate(txtDoDat.Text)))
        Dim AccountingPeriodDo As Date = CDate(txtDoDat.Text)
        Dim SviIzvoriID As String = ""
        Dim DtNeAlociraniIzvori As DataTable = Nothing
        Dim Valuta As String

        Cursor.Current = Cursors.WaitCursor

        ' Index 0 of cboValuta sends the fixed code "XXX" to dbo.VratiKursStvarno_fn; any other
        ' choice sends the selected item's ID.
        If cboValuta.SelectedIndex = 0 Then
            Valuta = "XXX"
        Else
            Valuta = cboValuta.SelectedItem.ID
        End If

        ' With chk1 checked, the report is limited to the sources that have TRANS = 5 credit
        ' postings on account types 3 or 4 in the current period. This query has no project
        ' filter, so it finds such sources across all projects.
        If chk1.Checked = True Then

            SqlText = "SELECT DISTINCT dbo.tblGkMaster.IzvorID " &
                        " FROM dbo.tblGkMaster INNER JOIN " &
                        " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto " &
                        " WHERE (dbo.tblKonta.KontoTypeID = 3 OR " &
                        " dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.TRANS = 5) AND (dbo.tblGkMaster.POTRAZUJE <> 0) AND (dbo.tblGkMaster.DATDOK BETWEEN  " &
                        " @OdDat AND @DoDat) "
            ' Index 0 of cboIzvor2 means no single source is chosen; otherwise the list is
            ' narrowed to that one source.
            If cboIzvor2.SelectedIndex <> 0 Then
                SqlText = SqlText & " AND dbo.tblGkMaster.IzvorID=@IzvorID2"
            End If

            sqlComm = New SqlClient.SqlCommand(SqlText, AppGetDB)
            sqlComm.CommandType = CommandType.Text

            sqlParam = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            sqlParam.Value = AccountingPeriodOd
            sqlComm.Parameters.Add(sqlParam)

            sqlParam = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
            sqlParam.Value = AccountingPeriodDo
            sqlComm.Parameters.Add(sqlParam)

            If cboIzvor2.SelectedIndex <> 0 Then
                sqlComm.Parameters.AddWithValue("@IzvorID2", cboIzvor2.SelectedItem.ID)
            End If

            ' The adapter opens and closes the connection as needed; the rows land in
            ' DtNeAlociraniIzvori, which is used again at the end to build the source caption.
            Dim SqlDa2 As New SqlDataAdapter(sqlComm)
            DtNeAlociraniIzvori = New DataTable
            SqlDa2.Fill(DtNeAlociraniIzvori)
            SqlDa2.Dispose()
            sqlComm.Dispose()

            ' The IDs are joined with commas and no spaces, for example IDs 3 and 7 give "3,7".
            ' This text is pasted as-is into each IN (...) filter below.
            For i = 0 To DtNeAlociraniIzvori.Rows.Count - 1
                If SviIzvoriID = "" Then
                    SviIzvoriID = DtNeAlociraniIzvori.Rows(i).Item("IzvorID")
                Else
                    SviIzvoriID = SviIzvoriID & "," & DtNeAlociraniIzvori.Rows(i).Item("IzvorID")
                End If
            Next

            ' An empty list would produce "IN ()" in every later query, so the method stops here.
            ' It restores the cursor before returning.
            If SviIzvoriID = "" Then
                Cursor.Current = Cursors.Default
                MsgBox("No Data")
                Exit Sub
            End If

        End If

        'PROJECT EXPENDITURES aktivna
        SqlText = "SELECT CAST(dbo.tblGkMaster.IzvorID as nvarchar) AS ID, 'ASSETS' as GRUPA, '1.Project expenditures' as PODGRUPA, dbo.tblIzvori.IzvorNazivEng AS DETALJ, " &
                    "N'' AS F1, 0.00 AS F2, 0.00 AS F3, 0.00 AS F4, SUM(dbo.tblGkMaster.POTRAZUJE / dbo.VratiKursStvarno_fn(@Valuta, dbo.tblGkMaster.DATDOK)) AS F5, 0.00 AS F6 "
        ' Rows are grouped per source, with the source ID cast to nvarchar as ID. Only F5 holds an
        ' amount; F6 stays 0.00 until the prior-year merge below. Each credit amount is divided by
        ' the value dbo.VratiKursStvarno_fn returns for the chosen currency and the posting date.
        SqlText = SqlText & " FROM dbo.tblGkMaster INNER JOIN " &
                     " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto INNER JOIN " &
                     " dbo.tblIzvori ON dbo.tblGkMaster.IzvorID = dbo.tblIzvori.IzvorID "
        ' Only postings with TRANS = 5 on account types 3 or 4 of the selected project count. The
        ' date filter has only an upper bound, so the totals are cumulative.
        SqlText = SqlText & " WHERE (dbo.tblKonta.KontoTypeID = 3 OR "
        SqlText = SqlText & " dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.TRANS = 5) AND (dbo.tblGkMaster.ProjectID = @ProjectID) "
        SqlText = SqlText & " AND (dbo.tblGkMaster.DATDOK <= @DoDat) "
        ' The ID list from the chk1 step is pasted into the text rather than passed as a
        ' parameter.
        If chk1.Checked = True Then
            SqlText = SqlText & " AND dbo.tblGkMaster.IzvorID IN (" & SviIzvoriID & ") "
        End If
        SqlText = SqlText & " GROUP BY CAST(dbo.tblGkMaster.IzvorID as nvarchar), dbo.tblIzvori.IzvorNazivEng "

        sqlComm = New SqlClient.SqlCommand(SqlText, AppGetDB)
        sqlComm.CommandType = CommandType.Text

        sqlParam = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        ' The current-period queries pass the date text from txtDoDat, while the prior-year ones
        ' pass a Date computed from it.
        sqlParam.Value = txtDoDat.Text
        sqlComm.Parameters.Add(sqlParam)

        sqlParam = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar)
        sqlParam.Value = Valuta
        sqlComm.Parameters.Add(sqlParam)
        sqlComm.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)

        Dim SqlDa As New SqlDataAdapter(sqlComm)
        ' This first Fill creates Dt's columns from the query. Later Fill calls on Dt append rows
        ' by matching column names, so every section query must use the same column aliases.
        SqlDa.Fill(Dt)
        sqlComm.Dispose()

        'PROJECT EXPENDITURES pasivna
        SqlText = "SELECT CAST(dbo.tblGkMaster.IzvorID as nvarchar) AS ID, 'ASSETS' as GRUPA, '1.Project expenditures' as PODGRUPA, dbo.tblIzvori.IzvorNazivEng AS DETALJ, " &
                    "N'' AS F1, 0.00 AS F2, 0.00 AS F3, 0.00 AS F4, 0.00 AS F5, SUM(dbo.tblGkMaster.POTRAZUJE / dbo.VratiKursStvarno_fn(@Valuta, dbo.tblGkMaster.DATDOK)) AS F6 "
        ' The prior-year query is the same as the one above, but it puts the sum in F6 and 0.00 in
        ' F5.
        SqlText = SqlText & " FROM dbo.tblGkMaster INNER JOIN " &
                     " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto INNER JOIN " &
                     " dbo.tblIzvori ON dbo.tblGkMaster.IzvorID = dbo.tblIzvori.IzvorID "
        SqlText = SqlText & " WHERE (dbo.tblKonta.KontoTypeID = 3 OR "
        SqlText = SqlText & " dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.TRANS = 5) AND (dbo.tblGkMaster.ProjectID = @ProjectID) "
        SqlText = SqlText & " AND (dbo.tblGkMaster.DATDOK <= @DoDat) "
        If chk1.Checked = True Then
            SqlText = SqlText & " AND dbo.tblGkMaster.IzvorID IN (" & SviIzvoriID & ") "
        End If
        SqlText = SqlText & " GROUP BY CAST(dbo.tblGkMaster.IzvorID as nvarchar), dbo.tblIzvori.IzvorNazivEng "

        sqlComm = New SqlClient.SqlCommand(SqlText, AppGetDB)
        sqlComm.CommandType = CommandType.Text

        sqlParam = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        ' DateAdd moves the cutoff back one calendar year and keeps the day and month, so F6 holds
        ' the totals as of one year earlier.
        sqlParam.Value = DateAdd(DateInterval.Year, -1, CDate(txtDoDat.Text))
        sqlComm.Parameters.Add(sqlParam)

        sqlParam = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar)
        sqlParam.Value = Valuta
        sqlComm.Parameters.Add(sqlParam)
        sqlComm.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)

        SqlDa = New SqlDataAdapter(sqlComm)
        Dt2 = New DataTable
        SqlDa.Fill(Dt2)
        sqlComm.Dispose()

        ' For each current-period row, the matching prior-year row copies its F6 across. For
        ' example, source "12" with F6 = 400 in Dt2 gives Dt's row "12" F6 = 400. A source with
        ' postings only up to last year has no row in Dt, so its prior amount is dropped.
        For i = 0 To Dt.Rows.Count - 1
            For j = 0 To Dt2.Rows.Count - 1
                ' No PODGRUPA check is needed here, because at this point Dt holds only
                ' expenditure rows.
                If Dt.Rows(i).Item("ID") = Dt2.Rows(j).Item("ID") Then
                    Dt.Rows(i).Item("F6") = Dt2.Rows(j).Item("F6")
                    Exit For
                End If
            Next
        Next
        Dt2.Dispose()

        'BANK ACCOUNTS sva
        SqlText = "SELECT dbo.tblGkMaster.KONTO AS ID, 'ASSETS' AS GRUPA, '2.Bank Accounts' AS PODGRUPA, dbo.tblGkMaster.KONTO + N'-' +  dbo.tblKonta.KontoEng AS DETALJ, " &
                    "N'' AS F1, 0.00 AS F2, 0.00 AS F3, 0.00 AS F4, SUM(dbo.tblGkMaster.DUGUJE/dbo.VratiKursStvarno_fn(@Valuta, dbo.tblGkMaster.DATDOK) - dbo.tblGkMaster.POTRAZUJE/dbo.VratiKursStvarno_fn(@Valuta, dbo.tblGkMaster.DATDOK)) AS F5, 0.00 AS F6 "
        ' Bank-account rows are keyed by account code (KONTO), and DETALJ joins the code and the
        ' English name. F5 is debit minus credit, each converted at the posting-date rate.
        SqlText = SqlText & " FROM dbo.tblGkMaster INNER JOIN " &
                     " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        SqlText = SqlText & " WHERE (dbo.tblKonta.KontoTypeID = 3 OR "
        ' Unlike the other sections, this one has no TRANS filter, so every posting on account
        ' types 3 or 4 counts.
        SqlText = SqlText & " dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.ProjectID = @ProjectID) "
        SqlText = SqlText & " AND (dbo.tblGkMaster.DATDOK <= @DoDat) "
        If chk1.Checked = True Then
            SqlText = SqlText & " AND dbo.tblGkMaster.IzvorID IN (" & SviIzvoriID & ") "
        End If
        SqlText = SqlText & " GROUP BY dbo.tblGkMaster.KONTO, dbo.tblKonta.KontoEng "

        sqlComm = New SqlClient.SqlCommand(SqlText, AppGetDB)
        sqlComm.CommandType = CommandType.Text

        sqlParam = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        sqlParam.Value = txtDoDat.Text
        sqlComm.Parameters.Add(sqlParam)

        sqlParam = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar)
        sqlParam.Value = Valuta
        sqlComm.Parameters.Add(sqlParam)
        sqlComm.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)

        SqlDa = New SqlDataAdapter(sqlComm)
        ' These rows are appended after the expenditure rows in Dt.
        SqlDa.Fill(Dt)
        sqlComm.Dispose()

        'BANK ACCOUNTS prosli mandat
        SqlText = "SELECT dbo.tblGkMaster.KONTO AS ID, 'ASSETS' AS GRUPA, '2.Bank Accounts' AS PODGRUPA, dbo.tblGkMaster.KONTO + N'-' + dbo.tblKonta.KontoEng AS DETALJ, " &
                    "N'' AS F1, 0.00 AS F2, 0.00 AS F3, 0.00 AS F4, 0.00 AS F5, SUM(dbo.tblGkMaster.DUGUJE/dbo.VratiKursStvarno_fn(@Valuta, dbo.tblGkMaster.DATDOK) - dbo.tblGkMaster.POTRAZUJE/dbo.VratiKursStvarno_fn(@Valuta, dbo.tblGkMaster.DATDOK)) AS F6 "
        SqlText = SqlText & " FROM dbo.tblGkMaster INNER JOIN " &
                  " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        SqlText = SqlText & " WHERE (dbo.tblKonta.KontoTypeID = 3 OR "
        SqlText = SqlText & " dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.ProjectID = @ProjectID) "
        SqlText = SqlText & " AND (dbo.tblGkMaster.DATDOK <= @DoDat) "
        If chk1.Checked = True Then
            SqlText = SqlText & " AND dbo.tblGkMaster.IzvorID IN (" & SviIzvoriID & ") "
        End If
        SqlText = SqlText & " GROUP BY dbo.tblGkMaster.KONTO, dbo.tblKonta.KontoEng "

        sqlComm = New SqlClient.SqlCommand(SqlText, AppGetDB)
        sqlComm.CommandType = CommandType.Text

        sqlParam = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        sqlParam.Value = DateAdd(DateInterval.Year, -1, CDate(txtDoDat.Text))
        sqlComm.Parameters.Add(sqlParam)

        sqlParam = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar)
        sqlParam.Value = Valuta
        sqlComm.Parameters.Add(sqlParam)
        sqlComm.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)

        SqlDa = New SqlDataAdapter(sqlComm)
        Dt2 = New DataTable
        SqlDa.Fill(Dt2)
        sqlComm.Dispose()

        ' The merge is limited to bank-account rows because Dt already holds expenditure rows
        ' keyed by source ID. Without this check, an account code equal to a source ID as text
        ' would pick up the wrong F6.
        For i = 0 To Dt.Rows.Count - 1
            If Dt.Rows(i).Item("PODGRUPA") = "2.Bank Accounts" Then
                For j = 0 To Dt2.Rows.Count - 1
                    If Dt2.Rows(j).Item("PODGRUPA") = "2.Bank Accounts" AndAlso Dt.Rows(i).Item("ID") = Dt2.Rows(j).Item("ID") Then
                        Dt.Rows(i).Item("F6") = Dt2.Rows(j).Item("F6")
                        Exit For
                    End If
                Next
            End If
        Next
        Dt2.Dispose()

        'EXCHANGE RATE
        SqlText = "SELECT N'-999' AS ID, 'ASSETS' AS GRUPA, '3.Exchnage Rate' AS PODGRUPA, 'Cumulative exchange rate losses,net' AS DETALJ, " &
                    "N'' AS F1, 0.00 AS F2, 0.00 AS F3, 0.00 AS F4, SUM(dbo.tblGkMaster.POTRAZUJE / dbo.VratiKursStvarno_fn(@Valuta, dbo.tblGkMaster.DATDOK)) AS F5, 0.00 AS F6 "
        ' With no GROUP BY, this aggregate always returns exactly one row, even when no postings
        ' match. Its fixed ID "-999" marks the row that the balancing step below finds.
        SqlText = SqlText & " FROM dbo.tblGkMaster INNER JOIN " &
                  " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        SqlText = SqlText & " WHERE (dbo.tblKonta.KontoTypeID = 3 OR "
        ' TRANS = 55 selects the postings for this row.
        SqlText = SqlText & " dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.TRANS = 55) AND (dbo.tblGkMaster.ProjectID = @ProjectID) "
        SqlText = SqlText & " AND (dbo.tblGkMaster.DATDOK <= @DoDat) "
        If chk1.Checked = True Then
            SqlText = SqlText & " AND dbo.tblGkMaster.IzvorID IN (" & SviIzvoriID & ") "
        End If

        sqlComm = New SqlClient.SqlCommand(SqlText, AppGetDB)
        sqlComm.CommandType = CommandType.Text

        sqlParam = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        sqlParam.Value = txtDoDat.Text
        sqlComm.Parameters.Add(sqlParam)

        sqlParam = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar)
        sqlParam.Value = Valuta
        sqlComm.Parameters.Add(sqlParam)
        sqlComm.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)

        SqlDa = New SqlDataAdapter(sqlComm)
        ' The single exchange-rate row is appended, so it is now the last row of Dt, and the next
        ' steps rely on that.
        SqlDa.Fill(Dt)
        sqlComm.Dispose()

        ' This prior-year scalar query uses the same filter as the row above and returns only the
        ' F6 sum.
        SqlText = "SELECT SUM(dbo.tblGkMaster.POTRAZUJE / dbo.VratiKursStvarno_fn(@Valuta, dbo.tblGkMaster.DATDOK)) AS F6 "
        SqlText = SqlText & " FROM dbo.tblGkMaster INNER JOIN " &
                  " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        SqlText = SqlText & " WHERE (dbo.tblKonta.KontoTypeID = 3 OR "
        SqlText = SqlText & " dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.TRANS = 55) AND (dbo.tblGkMaster.ProjectID = @ProjectID) "
        SqlText = SqlText & " AND (dbo.tblGkMaster.DATDOK <= @DoDat) "
        If chk1.Checked = True Then
            SqlText = SqlText & " AND dbo.tblGkMaster.IzvorID IN (" & SviIzvoriID & ") "
        End If

        sqlComm = New SqlClient.SqlCommand(SqlText, AppGetDB)
        sqlComm.CommandType = CommandType.Text

        sqlParam = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        sqlParam.Value = DateAdd(DateInterval.Year, -1, CDate(txtDoDat.Text))
        sqlComm.Parameters.Add(sqlParam)

        sqlParam = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar)
        sqlParam.Value = Valuta
        sqlComm.Parameters.Add(sqlParam)
        sqlComm.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)

        ' The scalar result is written to the row appended just above.
        Dt.Rows(Dt.Rows.Count - 1).Item("F6") = NullToNula(sqlComm.ExecuteScalar)
        sqlComm.Dispose()

        ' Both columns are then set to 0. As a result the row adds nothing to the ASSETS totals
        ' below, and a NULL sum from an empty match cannot reach the Double additions.
        Dt.Rows(Dt.Rows.Count - 1).Item("F5") = 0
        Dt.Rows(Dt.Rows.Count - 1).Item("F6") = 0

        'INCOME login
        SqlText = "SELECT CAST(dbo.tblGkMaster.IzvorID as nvarchar) AS ID, 'LIABILITES' as GRUPA, '1.Income' as PODGRUPA, dbo.tblIzvori.IzvorNazivEng AS DETALJ, " &
                    "N'' AS F1, 0.00 AS F2, 0.00 AS F3, 0.00 AS F4, SUM(dbo.tblGkMaster.DUGUJE / dbo.VratiKursStvarno_fn(@Valuta, dbo.tblGkMaster.DATDOK)) AS F5, 0.00 AS F6 "
        ' Income rows are grouped per source under LIABILITES, using debit amounts with TRANS = 1
        ' on account types 3 or 4.
        SqlText = SqlText & " FROM dbo.tblGkMaster INNER JOIN " &
                     " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto INNER JOIN " &
                     " dbo.tblIzvori ON dbo.tblGkMaster.IzvorID = dbo.tblIzvori.IzvorID "
        SqlText = SqlText & " WHERE (dbo.tblKonta.KontoTypeID = 3 OR "
        SqlText = SqlText & " dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.TRANS = 1) AND (dbo.tblGkMaster.ProjectID = @ProjectID) "
        SqlText = SqlText & " AND (dbo.tblGkMaster.DATDOK <= @DoDat) "
        If chk1.Checked = True Then
            SqlText = SqlText & " AND dbo.tblGkMaster.IzvorID IN (" & SviIzvoriID & ") "
        End If
        SqlText = SqlText & " GROUP BY CAST(dbo.tblGkMaster.IzvorID as nvarchar), dbo.tblIzvori.IzvorNazivEng "

        sqlComm = New SqlClient.SqlCommand(SqlText, AppGetDB)
        sqlComm.CommandType = CommandType.Text

        sqlParam = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        sqlParam.Value = txtDoDat.Text
        sqlComm.Parameters.Add(sqlParam)

        sqlParam = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar)
        sqlParam.Value = Valuta
        sqlComm.Parameters.Add(sqlParam)
        sqlComm.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)

        SqlDa = New SqlDataAdapter(sqlComm)
        SqlDa.Fill(Dt)
        sqlComm.Dispose()

        'INCOME login prosli mandat
        SqlText = "SELECT CAST(dbo.tblGkMaster.IzvorID as nvarchar) AS ID, 'LIABILITES' as GRUPA, '1.Income' as PODGRUPA, dbo.tblIzvori.IzvorNazivEng AS DETALJ, " &
                    "N'' AS F1, 0.00 AS F2, 0.00 AS F3, 0.00 AS F4, 0.00 AS F5, SUM(dbo.tblGkMaster.DUGUJE / dbo.VratiKursStvarno_fn(@Valuta, dbo.tblGkMaster.DATDOK)) AS F6 "
        SqlText = SqlText & " FROM dbo.tblGkMaster INNER JOIN " &
                     " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto INNER JOIN " &
                     " dbo.tblIzvori ON dbo.tblGkMaster.IzvorID = dbo.tblIzvori.IzvorID "
        SqlText = SqlText & " WHERE (dbo.tblKonta.KontoTypeID = 3 OR "
        SqlText = SqlText & " dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.TRANS = 1) AND (dbo.tblGkMaster.ProjectID = @ProjectID) "
        SqlText = SqlText & " AND (dbo.tblGkMaster.DATDOK <= @DoDat) "
        If chk1.Checked = True Then
            SqlText = SqlText & " AND dbo.tblGkMaster.IzvorID IN (" & SviIzvoriID & ") "
        End If
        SqlText = SqlText & " GROUP BY CAST(dbo.tblGkMaster.IzvorID as nvarchar), dbo.tblIzvori.IzvorNazivEng "

        sqlComm = New SqlClient.SqlCommand(SqlText, AppGetDB)
        sqlComm.CommandType = CommandType.Text

        sqlParam = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        sqlParam.Value = DateAdd(DateInterval.Year, -1, CDate(txtDoDat.Text))
        sqlComm.Parameters.Add(sqlParam)

        sqlParam = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar)
        sqlParam.Value = Valuta
        sqlComm.Parameters.Add(sqlParam)
        sqlComm.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)

        SqlDa = New SqlDataAdapter(sqlComm)
        Dt2 = New DataTable
        SqlDa.Fill(Dt2)
        sqlComm.Dispose()

        ' Income IDs are source IDs, just like the expenditure and interest rows. The PODGRUPA
        ' check on both tables keeps each prior amount in its own section.
        For i = 0 To Dt.Rows.Count - 1
            If Dt.Rows(i).Item("PODGRUPA") = "1.Income" Then
                For j = 0 To Dt2.Rows.Count - 1
                    If Dt2.Rows(j).Item("PODGRUPA") = "1.Income" AndAlso Dt.Rows(i).Item("ID") = Dt2.Rows(j).Item("ID") Then
                        Dt.Rows(i).Item("F6") = Dt2.Rows(j).Item("F6")
                        Exit For
                    End If
                Next

            End If
        Next
        Dt2.Dispose()

        'INTEREST login
        SqlText = "SELECT CAST(dbo.tblGkMaster.IzvorID as nvarchar) AS ID, 'LIABILITES' as GRUPA, '2.Interest' as PODGRUPA, dbo.tblIzvori.IzvorNazivEng AS DETALJ, " &
                    "N'' AS F1, 0.00 AS F2, 0.00 AS F3, 0.00 AS F4, SUM(dbo.tblGkMaster.DUGUJE / dbo.VratiKursStvarno_fn(@Valuta, dbo.tblGkMaster.DATDOK)) AS F5, 0.00 AS F6 "
        ' Interest rows are built the same way as income, but with TRANS = 11 and PODGRUPA
        ' "2.Interest".
        SqlText = SqlText & " FROM dbo.tblGkMaster INNER JOIN " &
                     " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto INNER JOIN " &
                     " dbo.tblIzvori ON dbo.tblGkMaster.IzvorID = dbo.tblIzvori.IzvorID "
        SqlText = SqlText & " WHERE (dbo.tblKonta.KontoTypeID = 3 OR "
        SqlText = SqlText & " dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.TRANS = 11) AND (dbo.tblGkMaster.ProjectID = @ProjectID) "
        SqlText = SqlText & " AND (dbo.tblGkMaster.DATDOK <= @DoDat) "
        If chk1.Checked = True Then
            SqlText = SqlText & " AND dbo.tblGkMaster.IzvorID IN (" & SviIzvoriID & ") "
        End If
        SqlText = SqlText & " GROUP BY CAST(dbo.tblGkMaster.IzvorID as nvarchar), dbo.tblIzvori.IzvorNazivEng "

        sqlComm = New SqlClient.SqlCommand(SqlText, AppGetDB)
        sqlComm.CommandType = CommandType.Text

        sqlParam = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        sqlParam.Value = txtDoDat.Text
        sqlComm.Parameters.Add(sqlParam)

        sqlParam = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar)
        sqlParam.Value = Valuta
        sqlComm.Parameters.Add(sqlParam)
        sqlComm.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)

        SqlDa = New SqlDataAdapter(sqlComm)
        SqlDa.Fill(Dt)
        sqlComm.Dispose()

        'INTEREST login prosli mandat
        SqlText = "SELECT CAST(dbo.tblGkMaster.IzvorID as nvarchar) AS ID, 'LIABILITES' as GRUPA, '2.Interest' as PODGRUPA, dbo.tblIzvori.IzvorNazivEng AS DETALJ, " &
                    "N'' AS F1, 0.00 AS F2, 0.00 AS F3, 0.00 AS F4, 0.00 AS F5, SUM(dbo.tblGkMaster.DUGUJE / dbo.VratiKursStvarno_fn(@Valuta, dbo.tblGkMaster.DATDOK)) AS F6 "
        SqlText = SqlText & " FROM dbo.tblGkMaster INNER JOIN " &
                     " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto INNER JOIN " &
                     " dbo.tblIzvori ON dbo.tblGkMaster.IzvorID = dbo.tblIzvori.IzvorID "
        SqlText = SqlText & " WHERE (dbo.tblKonta.KontoTypeID = 3 OR "
        SqlText = SqlText & " dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.TRANS = 11) AND (dbo.tblGkMaster.ProjectID = @ProjectID) "
        SqlText = SqlText & " AND (dbo.tblGkMaster.DATDOK <= @DoDat) "
        If chk1.Checked = True Then
            SqlText = SqlText & " AND dbo.tblGkMaster.IzvorID IN (" & SviIzvoriID & ") "
        End If
        SqlText = SqlText & " GROUP BY CAST(dbo.tblGkMaster.IzvorID as nvarchar), dbo.tblIzvori.IzvorNazivEng "

        sqlComm = New SqlClient.SqlCommand(SqlText, AppGetDB)
        sqlComm.CommandType = CommandType.Text

        sqlParam = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        sqlParam.Value = DateAdd(DateInterval.Year, -1, CDate(txtDoDat.Text))
        sqlComm.Parameters.Add(sqlParam)

        sqlParam = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar)
        sqlParam.Value = Valuta
        sqlComm.Parameters.Add(sqlParam)
        sqlComm.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)

        SqlDa = New SqlDataAdapter(sqlComm)
        Dt2 = New DataTable
        SqlDa.Fill(Dt2)
        sqlComm.Dispose()

        ' The PODGRUPA check keeps interest F6 values off expenditure and income rows that share
        ' the same source ID.
        For i = 0 To Dt.Rows.Count - 1
            If Dt.Rows(i).Item("PODGRUPA") = "2.Interest" Then
                For j = 0 To Dt2.Rows.Count - 1
                    If Dt2.Rows(j).Item("PODGRUPA") = "2.Interest" AndAlso Dt.Rows(i).Item("ID") = Dt2.Rows(j).Item("ID") Then
                        Dt.Rows(i).Item("F6") = Dt2.Rows(j).Item("F6")
                        Exit For
                    End If
                Next
            End If
        Next
        Dt2.Dispose()

        'UKUPNO
        Dim F5_Aktiva As Double = 0
        ' Any row whose GRUPA is not "ASSETS" counts as a liability, so the LIABILITES spelling in
        ' the queries does not affect these totals.
        Dim F5_Pasiva As Double = 0
        Dim F6_Aktiva As Double = 0
        Dim F6_Pasiva As Double = 0
        ' The exchange-rate row was zeroed above, so it adds nothing to F5_Aktiva or F6_Aktiva
        ' here.
        For i = 0 To Dt.Rows.Count - 1
            If Dt.Rows(i).Item("GRUPA") = "ASSETS" Then
                F5_Aktiva = F5_Aktiva + Dt.Rows(i).Item("F5")
                F6_Aktiva = F6_Aktiva + Dt.Rows(i).Item("F6")
            Else
                F5_Pasiva = F5_Pasiva + Dt.Rows(i).Item("F5")
                F6_Pasiva = F6_Pasiva + Dt.Rows(i).Item("F6")
            End If
        Next

        ' The "-999" row receives the difference, which makes the two groups equal. For example,
        ' liabilities of 1000 and assets of 950 give the row 50, so assets total 1000.
        For i = 0 To Dt.Rows.Count - 1
            If Dt.Rows(i).Item("ID") = "-999" Then
                Dt.Rows(i).Item("F5") = F5_Pasiva - F5_Aktiva
                Dt.Rows(i).Item("F6") = F6_Pasiva - F6_Aktiva
                Exit For
            End If
        Next

        ' Izvori starts from cboIzvor.Text, and source names are added after it for the report
        ' caption.
        If chk1.Checked = True Then
            For j = 0 To DtNeAlociraniIzvori.Rows.Count - 1
                For i = 0 To cboIzvor.Items.Count - 1
                    ' The name of each source found by the chk1 query is looked up among
                    ' cboIzvor's items by ID and joined with ", ".
                    If DtNeAlociraniIzvori.Rows(j).Item("IzvorID") = cboIzvor.Items(i).ID Then
                        If Izvori = "" Then
                            Izvori = cboIzvor.Items(i).Naziv
                        Else
                            Izvori = Izvori & ", " & cboIzvor.Items(i).Naziv
                        End If
                    End If
                Next
            Next
            DtNeAlociraniIzvori.Dispose()
        Else
            ' Without chk1, every item in cboIzvor is added, joined by a comma with no space.
            For i = 0 To cboIzvor.Items.Count - 1
                If Izvori = "" Then
                    Izvori = cboIzvor.Items(i).Naziv
                Else
                    Izvori = Izvori & "," & cboIzvor.Items(i).Naziv
                End If
            Next
        End If

        ' Dt becomes the only table in Ds, and Ds is the data passed to the report.
        Ds.Tables.Add(Dt)
        ' OpenReport gets the date text, source caption, project name, filter text, the cboIzvor2
        ' name, the currency text, and five empty strings.
        OpenReport("Annual3", Ds, txtDoDat.Text, Izvori, cboProject.SelectedItem.Naziv2, FilterTekst, cboIzvor2.SelectedItem.naziv, cboValuta.Text, "", "", "", "", "")

        ' Ds is disposed after OpenReport returns.
        Ds.Dispose()
    End Sub

End Class
