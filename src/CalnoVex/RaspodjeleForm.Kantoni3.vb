' Loads revenue (accounts starting with 7) and expense (accounts starting with 6) ledger totals
' for a date range and assigns each row a two-digit canton code taken from its account number. The
' rows are then relabelled into report categories by project. The SQL query fills a DataTable
' grouped by project, year and account. Later in-memory passes run in a fixed order: normalise or
' drop accounts, derive KANTON, warn on bad codes, filter by the canton chosen in cboKanton3, then
' set PROJEKAT and GRUPA. Each pass depends on columns set by the ones before it, so reordering
' them changes the results. An optional final pass turns the table so that cantons become the
' PROJEKAT labels.
Imports System.Data.SqlClient
Imports DevExpress.XtraPivotGrid
Partial Public Class RaspodjeleForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only ODDAT and DODAT reach the query. isAnaliticki appends the account number to every
    ''' project label, and isTotalPoKantonima rearranges the columns so that totals come out per
    ''' canton. The function returns the filled DataTable.
    ''' </summary>
    Private Function Kantoni3(ByVal ODDAT As Date, ByVal DODAT As Date, ByVal PREOD As Date, ByVal PREDO As Date, ByVal Regija As String, Optional isAnaliticki As Boolean = False, Optional isTotalPoKantonima As Boolean = False)

        ' These six columns are declared first so they keep fixed types. Fill adds the other
        ' result columns (PX, PREFIX, KONTO, DUZINA, KANTON) itself, because the adapter's default
        ' schema action adds missing columns.
        Dim dt As DataTable = New DataTable
        dt.Columns.Add("PROJEKAT", GetType(String))
        dt.Columns.Add("GODINA", GetType(String))
        dt.Columns.Add("IZNOS1", GetType(Decimal))
        dt.Columns.Add("IZNOS2", GetType(Decimal))
        dt.Columns.Add("GRUPA", GetType(String))
        dt.Columns.Add("GRUPA2", GetType(String))
        dt.AcceptChanges()

        Dim CheckedKantonID As String = cboKanton3.SelectedItem.ID
        Dim CheckedKantonTxt = cboKanton3.Text


        Dim SQLCmd As SqlCommand
        Dim SQLStr = ""
        SQLStr = "SELECT "
        ' In analytic mode the label carries the account. Because KONTO is grouped on in either
        ' mode, this changes only the label, not how many rows come back.
        If isAnaliticki Then
            SQLStr = SQLStr & " ProjectShortName + ' - ' + KONTO AS PROJEKAT, "
        Else
            SQLStr = SQLStr & " ProjectShortName  AS PROJEKAT, "
        End If
        SQLStr = SQLStr & " tblProjects.ProjectID AS PX, "
        SQLStr = SQLStr & " CAST(YEAR(DATNALOG) AS NVARCHAR) AS GODINA, "
        SQLStr = SQLStr & " SUBSTRING(KONTO,1,1) AS PREFIX, "
        ' A single grouped row can fill only one of the two amounts. Accounts starting with 7 sum
        ' the credit side into IZNOS1, accounts starting with 6 sum the debit side into IZNOS2,
        ' and the other amount is 0.00.
        SQLStr = SQLStr & " SUM(CASE WHEN SUBSTRING(KONTO,1,1)='7' THEN POTRAZUJE ELSE 0.00 END) AS IZNOS1, "
        SQLStr = SQLStr & " SUM(CASE WHEN SUBSTRING(KONTO,1,1)='6' THEN DUGUJE ELSE 0.00 END) AS IZNOS2, "
        SQLStr = SQLStr & " KONTO, "
        SQLStr = SQLStr & " LEN(KONTO) AS DUZINA, "
        ' KANTON, GRUPA and GRUPA2 start as placeholders. Every row's GRUPA is overwritten in the
        ' project pass, and KANTON is filled in the canton pass.
        SQLStr = SQLStr & " ''  AS KANTON, "
        SQLStr = SQLStr & " '*N/A'  AS GRUPA, "
        SQLStr = SQLStr & " 'GODINA'  AS GRUPA2 "
        SQLStr = SQLStr & " FROM tblGKMaster "
        SQLStr = SQLStr & " INNER JOIN tblProjects ON tblProjects.ProjectID=tblGKMaster.ProjectID "
        SQLStr = SQLStr & " WHERE "
        ' BETWEEN includes both ends. The parameters are typed as SqlDbType.Date, so only the date
        ' part of ODDAT and DODAT is compared.
        SQLStr = SQLStr & " DATNALOG BETWEEN @ODDAT AND @DODAT "
        SQLStr = SQLStr & " AND "
        SQLStr = SQLStr & " ( "
        SQLStr = SQLStr & "    KONTO LIKE '721225-%'  "
        SQLStr = SQLStr & " OR KONTO LIKE '722520-%'  "
        SQLStr = SQLStr & " OR KONTO LIKE '722521-%'  "
        SQLStr = SQLStr & " OR KONTO LIKE '722522-%'  "
        SQLStr = SQLStr & " OR KONTO LIKE '722523-%'  "
        SQLStr = SQLStr & " OR KONTO LIKE '722524-%'  "
        SQLStr = SQLStr & " OR KONTO LIKE '722525-%'  "
        SQLStr = SQLStr & " OR KONTO LIKE '722526-%'  "
        SQLStr = SQLStr & " OR KONTO LIKE '722527-%'  "
        SQLStr = SQLStr & " OR KONTO LIKE '722528-%'  "
        SQLStr = SQLStr & " OR KONTO LIKE '722529-%'  "
        SQLStr = SQLStr & " OR KONTO LIKE '722555-%'  "
        SQLStr = SQLStr & " OR KONTO LIKE '722556-%'  "
        SQLStr = SQLStr & " OR KONTO LIKE '722551-%'  "
        SQLStr = SQLStr & " OR KONTO LIKE '722552-%'  "
        SQLStr = SQLStr & " OR KONTO LIKE '722553-%'  "
        SQLStr = SQLStr & " OR KONTO LIKE '722554-%'  "
        SQLStr = SQLStr & " OR KONTO LIKE '722558-%'  "
        SQLStr = SQLStr & " OR KONTO LIKE '722557-%'  "
        SQLStr = SQLStr & " OR KONTO LIKE '614114-01-%'  "
        SQLStr = SQLStr & " OR KONTO LIKE '614114-02-%'  "
        SQLStr = SQLStr & " OR KONTO LIKE '614114-02-02-%'  "
        SQLStr = SQLStr & " OR KONTO LIKE '614114-03-%'  "
        SQLStr = SQLStr & " OR KONTO LIKE '614114-04-%'  "
        SQLStr = SQLStr & " OR KONTO LIKE '614114-05-%'  "
        SQLStr = SQLStr & " OR KONTO LIKE '614114-06-%'  "
        SQLStr = SQLStr & " OR KONTO LIKE '614114-07-%'  "
        SQLStr = SQLStr & " OR KONTO LIKE '614114-08-%'  "
        SQLStr = SQLStr & " OR KONTO LIKE '614141-%'  "
        SQLStr = SQLStr & ") "
        ' The exact account 722520-2 matches the 722520-% pattern, so it has to be excluded
        ' separately here.
        SQLStr = SQLStr & " AND KONTO<>'722520-2' "
        SQLStr = SQLStr & " GROUP BY "
        If isAnaliticki Then
            SQLStr = SQLStr & " ProjectShortName + ' - ' + KONTO, "
        Else
            SQLStr = SQLStr & " ProjectShortName, "
        End If
        ' DUZINA is the account's length. The canton pass uses it to decide at which position the
        ' canton digits sit.
        SQLStr = SQLStr & " tblProjects.ProjectID, CAST(YEAR(DATNALOG) AS NVARCHAR), KONTO, LEN(KONTO), "
        SQLStr = SQLStr & " SUBSTRING(KONTO,1,1) "
        ' Fill opens the connection if it is closed and returns it to its earlier state
        ' afterwards.
        SQLCmd = New SqlCommand(SQLStr, AppGetDB())
        SQLCmd.CommandType = CommandType.Text
        Dim SQLPar As SqlParameter
        SQLPar = New SqlParameter("@ODDAT", SqlDbType.Date)
        SQLPar.Value = ODDAT
        SQLCmd.Parameters.Add(SQLPar)
        SQLPar = New SqlParameter("@DODAT", SqlDbType.Date)
        SQLPar.Value = DODAT
        SQLCmd.Parameters.Add(SQLPar)
        Dim DA As SqlDataAdapter

        DA = New SqlDataAdapter(SQLCmd)
        DA.Fill(dt)
        DA.Dispose()
        SQLCmd.Dispose()

        ' The loop walks backwards so that RemoveAt does not shift rows that have not been visited
        ' yet.
        For i = dt.Rows.Count - 1 To 0 Step -1

            ' These three 15-character accounts get a padded last segment and DUZINA 16. The
            ' length-16 rule then reads index 10–11 and gets "12". Left at length 15,
            ' "722557-02-12-02" would be read at index 9–10 and give "-1".
            If dt.Rows(i)("KONTO").ToString = "722557-02-12-02" Then
                dt.Rows(i)("KONTO") = "722557-02-12-002"
                dt.Rows(i)("DUZINA") = 16
            ElseIf dt.Rows(i)("KONTO").ToString = "722558-03-12-02" Then
                dt.Rows(i)("KONTO") = "722558-03-12-002"
                dt.Rows(i)("DUZINA") = 16
            ElseIf dt.Rows(i)("KONTO").ToString = "722557-03-12-02" Then
                dt.Rows(i)("KONTO") = "722557-03-12-002"
                dt.Rows(i)("DUZINA") = 16
            End If

            ' Only rows whose first 12 characters are one of the four listed prefixes are dropped.
            ' Other "-99" accounts, such as 722551-01-99-05, stay. The Substring call needs the
            ' account to have at least 12 characters.
            If dt.Rows(i)("KONTO").ToString.Contains("-99") Then
                Dim Tmp1 = dt.Rows(i)("KONTO").ToString.Substring(0, 12)
                If Tmp1 = "722557-02-99" _
                    OrElse Tmp1 = "722558-02-99" _
                    OrElse Tmp1 = "722557-03-99" _
                    OrElse Tmp1 = "722558-03-99" _
                  Then
                    dt.Rows.RemoveAt(i)
                End If
            End If

        Next
        dt.AcceptChanges()

        Dim KantonCol
        ' This pass derives KANTON from KONTO. It handles revenue accounts (starting with 7),
        ' account 614141, and the remaining 614114 accounts in turn.
        For i = 0 To dt.Rows.Count - 1

            'GRANT TO ZIVA
            If dt.Rows(i)("KONTO").ToString.Substring(0, 1) = "7" Then
                KantonCol = dt.Rows(i)("KONTO")

                ' The explicit lists are checked before the length rules and take priority over
                ' them. For example, "722557-02-11" has length 12, so the length rule would give
                ' "02", but the list assigns "11".
                If KantonCol = "722553-05-11" OrElse
                    KantonCol = "722553-06-11" OrElse
                    KantonCol = "722554-07-11" OrElse
                    KantonCol = "722554-08-11" OrElse
                    KantonCol = "722557-02-11" OrElse
                    KantonCol = "722557-03-11" OrElse
                    KantonCol = "722558-02-11" OrElse
                    KantonCol = "722558-03-11" OrElse
                    KantonCol = "722558-03-11-099" Then

                    dt.Rows(i)("KANTON") = "11"

                ElseIf KantonCol = "722553-05-12" OrElse
                    KantonCol = "722553-06-12" OrElse
                    KantonCol = "722554-07-12" OrElse
                    KantonCol = "722554-08-12" OrElse
                    KantonCol = "722557-02-12" OrElse
                    KantonCol = "722557-03-12" OrElse
                    KantonCol = "722558-02-12" OrElse
                    KantonCol = "722558-03-12" Then

                    dt.Rows(i)("KANTON") = "12"

                ElseIf KantonCol = "722551-01-99-01" OrElse
                    KantonCol = "722551-01-99-02" OrElse
                    KantonCol = "722551-01-99-03" OrElse
                    KantonCol = "722551-01-99-04" OrElse
                    KantonCol = "722551-01-99-05" OrElse
                    KantonCol = "722551-01-99-06" OrElse
                    KantonCol = "722551-01-99-07" OrElse
                    KantonCol = "722551-01-99-08" OrElse
                    KantonCol = "722551-01-99-09" OrElse
                    KantonCol = "722551-01-99-10" Then

                    ' For "722551-01-99-05", index 13–14 gives "05", so these ten accounts map to
                    ' cantons 01–10.
                    dt.Rows(i)("KANTON") = dt.Rows(i)("KONTO").ToString.Substring(13, 2)

                ElseIf dt.Rows(i)("DUZINA") = 9 Then
                    ' The canton is the segment right after the six-digit base. For "722521-03",
                    ' index 7–8 gives "03".
                    dt.Rows(i)("KANTON") = dt.Rows(i)("KONTO").ToString.Substring(7, 2)
                ElseIf dt.Rows(i)("DUZINA") = 11 Then
                    dt.Rows(i)("KANTON") = dt.Rows(i)("KONTO").ToString.Substring(7, 2)
                ElseIf dt.Rows(i)("DUZINA") = 12 Then
                    dt.Rows(i)("KANTON") = dt.Rows(i)("KONTO").ToString.Substring(7, 2)
                ElseIf dt.Rows(i)("DUZINA") = 13 Then
                    dt.Rows(i)("KANTON") = dt.Rows(i)("KONTO").ToString.Substring(7, 2)
                ElseIf dt.Rows(i)("DUZINA") = 15 Then
                    ' For 15-character accounts the canton digits are read from index 9–10.
                    dt.Rows(i)("KANTON") = dt.Rows(i)("KONTO").ToString.Substring(9, 2)
                ElseIf dt.Rows(i)("DUZINA") = 16 Then
                    ' A 16-character account containing "-99" takes its canton from the second
                    ' segment (index 7–8). Any other 16-character account takes it from the third
                    ' segment (index 10–11), which includes the accounts padded in the first pass.
                    If dt.Rows(i)("KONTO").ToString.Contains("-99") Then
                        dt.Rows(i)("KANTON") = dt.Rows(i)("KONTO").ToString.Substring(7, 2)
                    Else
                        dt.Rows(i)("KANTON") = dt.Rows(i)("KONTO").ToString.Substring(10, 2)
                    End If
                Else
                    ' Any other length only shows a warning. The row keeps an empty KANTON and
                    ' stays in the table.
                    MsgBox("Dužina neispravna za konto: " & dt.Rows(i)("KONTO"))
                End If

            ElseIf dt.Rows(i)("KONTO").ToString.Substring(0, 6) = "614141" Then

                ' Every 614141 account is assigned canton "07", whatever its length.
                dt.Rows(i)("KANTON") = "07"
                'GRANT BčP
            ElseIf dt.Rows(i)("DUZINA") = 12 Then
                ' For "614114-01-05", index 10–11 gives "05", which is the last segment.
                dt.Rows(i)("KANTON") = dt.Rows(i)("KONTO").ToString.Substring(10, 2)
            ElseIf dt.Rows(i)("DUZINA") = 15 Then
                ' For "614114-02-02-05", index 13–14 gives "05".
                dt.Rows(i)("KANTON") = dt.Rows(i)("KONTO").ToString.Substring(13, 2)
            Else
                MsgBox("Dužina neispravna za konto: " & dt.Rows(i)("KONTO"))
            End If

        Next
        dt.AcceptChanges()

        ' This check only warns about each row whose KANTON is not 01–12, including empty ones. No
        ' row is removed here.
        For i = 0 To dt.Rows.Count - 1
            KantonCol = dt.Rows(i)("KANTON")
            If Not (KantonCol = "01" OrElse
               KantonCol = "02" OrElse
               KantonCol = "03" OrElse
               KantonCol = "04" OrElse
               KantonCol = "05" OrElse
               KantonCol = "06" OrElse
               KantonCol = "07" OrElse
               KantonCol = "08" OrElse
               KantonCol = "09" OrElse
               KantonCol = "10" OrElse
               KantonCol = "11" OrElse
               KantonCol = "12") Then

                MsgBox("Konto/Kanton neispravno za konto:" & dt.Rows(i)("KONTO") & " Kanton:" & dt.Rows(i)("KANTON"))

            End If
        Next


        ' Index 0 keeps every canton. Any higher index keeps only rows whose KANTON equals the
        ' selected item's ID, so rows with an empty or invalid code drop out too.
        If Me.cboKanton3.SelectedIndex > 0 Then
            For i = dt.Rows.Count - 1 To 0 Step -1
                If dt.Rows(i)("KANTON") <> cboKanton3.SelectedItem.ID Then
                    dt.Rows.RemoveAt(i)
                End If
            Next
            dt.AcceptChanges()
        End If

        For i = 0 To dt.Rows.Count - 1
            If dt.Rows(i)("KONTO").ToString.Substring(0, 1) = "7" Then

                ' PX is the project ID from tblProjects. Projects 1, 11, 14, 15 and 20 get fixed
                ' labels and groups, and the numeric prefixes in the labels set their sort order.
                If dt.Rows(i)("PX") = 1 Then
                    'Regija vodovoda
                    'Razdvoji Takse
                    If dt.Rows(i)("KONTO").ToString.Substring(0, 5) = "72252" Or dt.Rows(i)("KONTO").ToString.Substring(0, 6) = "721225" Then
                        dt.Rows(i)("PROJEKAT") = "1.Vodne Naknade"
                        If isAnaliticki Then dt.Rows(i)("PROJEKAT") = dt.Rows(i)("PROJEKAT") + " " + dt.Rows(i)("KONTO")
                        dt.Rows(i)("GRUPA") = "1.Po Zakonu o Vodama"
                    Else
                        dt.Rows(i)("PROJEKAT") = "1.Reg.Voz."
                        If isAnaliticki Then dt.Rows(i)("PROJEKAT") = dt.Rows(i)("PROJEKAT") + " " + dt.Rows(i)("KONTO")
                        dt.Rows(i)("GRUPA") = "2.Po Zakonu o Fondu"
                    End If
                ElseIf dt.Rows(i)("PX") = 11 Then
                    'Regija Fond
                    dt.Rows(i)("GRUPA") = "2.Po Zakonu o Fondu"
                    dt.Rows(i)("PROJEKAT") = "2.Zagađivači"
                    If isAnaliticki Then dt.Rows(i)("PROJEKAT") = dt.Rows(i)("PROJEKAT") + " " + dt.Rows(i)("KONTO")
                ElseIf dt.Rows(i)("PX") = 14 Then
                    'Regija RU AA
                    'Razdvoji KTR
                    If dt.Rows(i)("KONTO").ToString.Substring(0, 6) = "722558" Then
                        dt.Rows(i)("PROJEKAT") = "1.AA - Opća"
                        If isAnaliticki Then dt.Rows(i)("PROJEKAT") = dt.Rows(i)("PROJEKAT") + " " + dt.Rows(i)("KONTO")
                    Else
                        dt.Rows(i)("PROJEKAT") = "2.AA - Posebna"
                        If isAnaliticki Then dt.Rows(i)("PROJEKAT") = dt.Rows(i)("PROJEKAT") + " " + dt.Rows(i)("KONTO")
                    End If

                    dt.Rows(i)("GRUPA") = "3.Po Zakonu o Otpadu"
                ElseIf dt.Rows(i)("PX") = 15 Then
                    'Regija RU EE
                    'Razdvoji KTR
                    If dt.Rows(i)("KONTO").ToString.Substring(0, 6) = "722558" Then
                        dt.Rows(i)("PROJEKAT") = "3.EE - Opća"
                        If isAnaliticki Then dt.Rows(i)("PROJEKAT") = dt.Rows(i)("PROJEKAT") + " " + dt.Rows(i)("KONTO")
                    Else
                        dt.Rows(i)("PROJEKAT") = "4.EE - Posebna"
                        If isAnaliticki Then dt.Rows(i)("PROJEKAT") = dt.Rows(i)("PROJEKAT") + " " + dt.Rows(i)("KONTO")
                    End If

                    dt.Rows(i)("GRUPA") = "3.Po Zakonu o Otpadu"
                ElseIf dt.Rows(i)("PX") = 20 Then
                    'Kese
                    dt.Rows(i)("GRUPA") = "2.Po Zakonu o Fondu"
                    dt.Rows(i)("PROJEKAT") = "3.Kese"
                    If isAnaliticki Then dt.Rows(i)("PROJEKAT") = dt.Rows(i)("PROJEKAT") + " " + dt.Rows(i)("KONTO")
                Else
                    ' Projects without their own branch keep the PROJEKAT label built by the query
                    ' and only have their group set.
                    dt.Rows(i)("GRUPA") = "3.Po Zakonu o Otpadu"
                End If

                'BOSNA I PODRINJE
            ElseIf dt.Rows(i)("PX") = 1 Then
                ' Expense rows (starting with 6) use the same project mapping without the
                ' account-based splits, so projects 14 and 15 always land in the special category.
                dt.Rows(i)("PROJEKAT") = "1.Reg.Voz."
                If isAnaliticki Then dt.Rows(i)("PROJEKAT") = dt.Rows(i)("PROJEKAT") + " " + dt.Rows(i)("KONTO")
                dt.Rows(i)("GRUPA") = "2.Po Zakonu o Fondu"
            ElseIf dt.Rows(i)("PX") = 11 Then
                dt.Rows(i)("GRUPA") = "2.Po Zakonu o Fondu"
                dt.Rows(i)("PROJEKAT") = "2.Zagađivači"
                If isAnaliticki Then dt.Rows(i)("PROJEKAT") = dt.Rows(i)("PROJEKAT") + " " + dt.Rows(i)("KONTO")
            ElseIf dt.Rows(i)("PX") = 14 Then
                'Regija RU AA
                dt.Rows(i)("PROJEKAT") = "2.AA - Posebna"
                If isAnaliticki Then dt.Rows(i)("PROJEKAT") = dt.Rows(i)("PROJEKAT") + " " + dt.Rows(i)("KONTO")
                dt.Rows(i)("GRUPA") = "3.Po Zakonu o Otpadu"
            ElseIf dt.Rows(i)("PX") = 15 Then
                'Regija RU EE
                dt.Rows(i)("PROJEKAT") = "4.EE - Posebna"
                If isAnaliticki Then dt.Rows(i)("PROJEKAT") = dt.Rows(i)("PROJEKAT") + " " + dt.Rows(i)("KONTO")
                dt.Rows(i)("GRUPA") = "3.Po Zakonu o Otpadu"
            ElseIf dt.Rows(i)("PX") = 20 Then
                'Kese
                dt.Rows(i)("GRUPA") = "2.Po Zakonu o Fondu"
                dt.Rows(i)("PROJEKAT") = "3.Kese"
                If isAnaliticki Then dt.Rows(i)("PROJEKAT") = dt.Rows(i)("PROJEKAT") + " " + dt.Rows(i)("KONTO")
            Else
                dt.Rows(i)("GRUPA") = "3.Po Zakonu o Otpadu"
            End If

        Next
        dt.AcceptChanges()

        ' This pass shifts the labels along by one column. GODINA receives the project label,
        ' GRUPA2 the group, GRUPA becomes "SUM", and PROJEKAT becomes the GetKantonStr value for
        ' the row's KANTON, so the year breakdown is replaced by a canton breakdown.
        If isTotalPoKantonima = True Then
            For i = 0 To dt.Rows.Count - 1
                dt.Rows(i)("GODINA") = dt.Rows(i)("PROJEKAT")
                dt.Rows(i)("GRUPA2") = dt.Rows(i)("GRUPA")
                dt.Rows(i)("GRUPA") = "SUM"
                dt.Rows(i)("PROJEKAT") = GetKantonStr(dt.Rows(i)("KANTON"))
                ' The earlier project label, including any account suffix, has already been moved
                ' into GODINA, so the account is appended only once here.
                If isAnaliticki Then dt.Rows(i)("PROJEKAT") = dt.Rows(i)("PROJEKAT") + " " + dt.Rows(i)("KONTO")
            Next
            dt.AcceptChanges()
        End If

        ' The returned table still contains the PX, PREFIX, KONTO, DUZINA and KANTON columns
        ' alongside the six declared ones.
        Return dt
    End Function

End Class
