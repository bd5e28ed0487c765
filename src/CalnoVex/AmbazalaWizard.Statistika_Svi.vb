' Builds a one-row yearly statistics table from the tender-customer data and hands it to a report.
' Statistika_Svi has SQL Server group the rows by WBCode and compute eleven counts and sums per
' group. It then turns the result into one wide row: a set of columns for each of the years 2012
' to 2015 plus a set of running totals. The finished table goes into a DataSet that is passed to
' OpenReport under the name "Ambalaza_Statistika_Svi".
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports System.Data.SqlClient
Partial Public Class AmbazalaWizard
    Inherits Form

    ''' <summary>
    ''' Runs the grouped query, turns the year rows into columns of one row, and opens the report on
    ''' it. If the query returns no groups, the loop never runs and the report gets a table with
    ''' columns but no rows.
    ''' </summary>
    Private Sub Statistika_Svi()
        Dim Sql As String
        Dim cmd As SqlCommand
        ' Ds carries dt2 to the report. dt holds the grouped query result, one row per WBCode.
        Dim Ds As New DataSet
        Dim dt As New DataTable()
        Dim dt2 As New DataTable()
        ' A single row built on the first pass and then updated on every later pass through the
        ' same reference.
        Dim newrow As DataRow
        Dim i As Integer = 0

        Cursor.Current = Cursors.WaitCursor

        'F1	BROJ	Ukupan broj Rješenja							
        'F2	AA - OPCA, BROJ AMBALAŽA PLAĆANJE KOMBINIRANIH						
        'F3	EE -ELEKTRO, BROJ AMBALAŽA PLAĆANJE PROIZVOĐAČIMA						
        'F4	AA - OPCA AMBALAŽA BROJ SCHEMA PRENOSA								
        'F5	EE - ELEKTRO AMBALAŽA BROJ SCHEMA PRENOSA								
        'F6	BROJ AMBALAŽA OD OPĆE BEZ SCHEME								
        'F7	BROJ AMBALAŽA OD ELEKTRO BEZ SCHEME								
        'F8	KM AMBALAŽA OPĆE - PLAĆANJE KOMBINIRANIH							
        'F9	KM AMBALAŽA OPĆE - PLAĆANJE PROIZVOĐAČIMA							
        'F10	KM AMBALAŽA ELEKTRO - PLAĆANJE KOMBINIRANIH						
        'F11	KM AMBALAŽA ELEKTRO - PLAĆANJE PROIZVOĐAČIMA						

        Sql = "SELECT WBCode AS GODINA, COUNT(TenderID) AS F1, SUM(CASE WHEN A_KAT_OTPAD = 'AA' THEN 1 ELSE 0 END) AS F2,  " & vbCrLf
        ' The AA and EE counts are split on whether A_PREN_NAZIV is blank, and ISNULL makes NULL
        ' count as blank. So within one group F4 + F6 = F2 and F5 + F7 = F3. Example: 6 AA rows, 2
        ' of them with a name, give F2 = 6, F4 = 2, F6 = 4. Rows with any other A_KAT_OTPAD are
        ' counted only in F1.
        Sql &= " SUM(CASE WHEN A_KAT_OTPAD = 'EE' THEN 1 ELSE 0 END) AS F3, SUM(CASE WHEN A_KAT_OTPAD = 'AA' AND ISNULL(A_PREN_NAZIV, N'')  " & vbCrLf
        Sql &= " <> N'' THEN 1 ELSE 0 END) AS F4, SUM(CASE WHEN A_KAT_OTPAD = 'EE' AND ISNULL(A_PREN_NAZIV, N'') <> N'' THEN 1 ELSE 0 END) AS F5,  " & vbCrLf
        Sql &= " SUM(CASE WHEN A_KAT_OTPAD = 'AA' AND ISNULL(A_PREN_NAZIV, N'') = N'' THEN 1 ELSE 0 END) AS F6,  " & vbCrLf
        Sql &= " SUM(CASE WHEN A_KAT_OTPAD = 'EE' AND ISNULL(A_PREN_NAZIV, N'') = N'' THEN 1 ELSE 0 END) AS F7,  " & vbCrLf
        ' Each money column adds a different source column for its category. F8 and F9 take
        ' A_OPCA_KM and A_KM for AA rows, and F10 and F11 take E_KMO and E_KMP for EE rows. Rows
        ' of other categories add 0.00.
        Sql &= " SUM(CASE WHEN A_KAT_OTPAD = 'AA' THEN A_OPCA_KM ELSE 0.00 END) AS F8, SUM(CASE WHEN A_KAT_OTPAD = 'AA' THEN A_KM ELSE 0.00 END) " & vbCrLf
        Sql &= " AS F9, SUM(CASE WHEN A_KAT_OTPAD = 'EE' THEN E_KMO ELSE 0.00 END) AS F10,  " & vbCrLf
        ' F12 and F13 are always 0.00 from the query. They exist so the thirteen-column pattern
        ' below stays uniform.
        Sql &= " SUM(CASE WHEN A_KAT_OTPAD = 'EE' THEN E_KMP ELSE 0.00 END) AS F11, 0.00 AS F12, 0.00 AS F13 " & vbCrLf
        Sql &= " FROM dbo.tblTenderiKupci " & vbCrLf
        Sql &= " WHERE (VRSTA = 1) " & vbCrLf
        ' This fragment ends without vbCrLf, so its trailing space is what keeps GROUP BY separate
        ' from the quoted literal.
        Sql &= " AND Z_STATUS <> 'STORNO RJEŠENJA' "
        ' Grouping by WBCode gives at most one row per code, so each year's columns below are
        ' assigned no more than once.
        Sql &= " GROUP BY WBCode " & vbCrLf


        ' AppGetDB supplies the SqlConnection. The adapter's Fill opens and closes it if it is
        ' closed.
        cmd = New SqlCommand(Sql, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim sda As New SqlDataAdapter(cmd)
        sda.Fill(dt)
        sda.Dispose()
        cmd.Dispose()

        ' The _T columns hold totals over every group returned, including codes outside 2012 to
        ' 2015.
        dt2.Columns.Add("F1_T", GetType(Decimal))
        dt2.Columns.Add("F2_T", GetType(Decimal))
        dt2.Columns.Add("F3_T", GetType(Decimal))
        dt2.Columns.Add("F4_T", GetType(Decimal))
        dt2.Columns.Add("F5_T", GetType(Decimal))
        dt2.Columns.Add("F6_T", GetType(Decimal))
        dt2.Columns.Add("F7_T", GetType(Decimal))
        dt2.Columns.Add("F8_T", GetType(Decimal))
        dt2.Columns.Add("F9_T", GetType(Decimal))
        dt2.Columns.Add("F10_T", GetType(Decimal))
        dt2.Columns.Add("F11_T", GetType(Decimal))
        dt2.Columns.Add("F12_T", GetType(Decimal))
        dt2.Columns.Add("F13_T", GetType(Decimal))

        ' Each year has the same thirteen columns, F1 to F13, with the year as a suffix. A new
        ' year needs its own column block, zero block and Case branch.
        dt2.Columns.Add("F1_2012", GetType(Decimal))
        dt2.Columns.Add("F2_2012", GetType(Decimal))
        dt2.Columns.Add("F3_2012", GetType(Decimal))
        dt2.Columns.Add("F4_2012", GetType(Decimal))
        dt2.Columns.Add("F5_2012", GetType(Decimal))
        dt2.Columns.Add("F6_2012", GetType(Decimal))
        dt2.Columns.Add("F7_2012", GetType(Decimal))
        dt2.Columns.Add("F8_2012", GetType(Decimal))
        dt2.Columns.Add("F9_2012", GetType(Decimal))
        dt2.Columns.Add("F10_2012", GetType(Decimal))
        dt2.Columns.Add("F11_2012", GetType(Decimal))
        dt2.Columns.Add("F12_2012", GetType(Decimal))
        dt2.Columns.Add("F13_2012", GetType(Decimal))

        dt2.Columns.Add("F1_2013", GetType(Decimal))
        dt2.Columns.Add("F2_2013", GetType(Decimal))
        dt2.Columns.Add("F3_2013", GetType(Decimal))
        dt2.Columns.Add("F4_2013", GetType(Decimal))
        dt2.Columns.Add("F5_2013", GetType(Decimal))
        dt2.Columns.Add("F6_2013", GetType(Decimal))
        dt2.Columns.Add("F7_2013", GetType(Decimal))
        dt2.Columns.Add("F8_2013", GetType(Decimal))
        dt2.Columns.Add("F9_2013", GetType(Decimal))
        dt2.Columns.Add("F10_2013", GetType(Decimal))
        dt2.Columns.Add("F11_2013", GetType(Decimal))
        dt2.Columns.Add("F12_2013", GetType(Decimal))
        dt2.Columns.Add("F13_2013", GetType(Decimal))

        dt2.Columns.Add("F1_2014", GetType(Decimal))
        dt2.Columns.Add("F2_2014", GetType(Decimal))
        dt2.Columns.Add("F3_2014", GetType(Decimal))
        dt2.Columns.Add("F4_2014", GetType(Decimal))
        dt2.Columns.Add("F5_2014", GetType(Decimal))
        dt2.Columns.Add("F6_2014", GetType(Decimal))
        dt2.Columns.Add("F7_2014", GetType(Decimal))
        dt2.Columns.Add("F8_2014", GetType(Decimal))
        dt2.Columns.Add("F9_2014", GetType(Decimal))
        dt2.Columns.Add("F10_2014", GetType(Decimal))
        dt2.Columns.Add("F11_2014", GetType(Decimal))
        dt2.Columns.Add("F12_2014", GetType(Decimal))
        dt2.Columns.Add("F13_2014", GetType(Decimal))

        dt2.Columns.Add("F1_2015", GetType(Decimal))
        dt2.Columns.Add("F2_2015", GetType(Decimal))
        dt2.Columns.Add("F3_2015", GetType(Decimal))
        dt2.Columns.Add("F4_2015", GetType(Decimal))
        dt2.Columns.Add("F5_2015", GetType(Decimal))
        dt2.Columns.Add("F6_2015", GetType(Decimal))
        dt2.Columns.Add("F7_2015", GetType(Decimal))
        dt2.Columns.Add("F8_2015", GetType(Decimal))
        dt2.Columns.Add("F9_2015", GetType(Decimal))
        dt2.Columns.Add("F10_2015", GetType(Decimal))
        dt2.Columns.Add("F11_2015", GetType(Decimal))
        dt2.Columns.Add("F12_2015", GetType(Decimal))
        dt2.Columns.Add("F13_2015", GetType(Decimal))

        ' Each pass handles one WBCode group. The per-year columns are copied as they are, and the
        ' _T columns are accumulated.
        For i = 0 To dt.Rows.Count - 1

            ' On the first pass only, the row is created and every column is set to 0. This way
            ' years missing from the query show 0 instead of DBNull, and the += additions below
            ' start from a number.
            If i = 0 Then
                newrow = dt2.NewRow
                newrow("F1_T") = 0D
                newrow("F2_T") = 0D
                newrow("F3_T") = 0D
                newrow("F4_T") = 0D
                newrow("F5_T") = 0D
                newrow("F6_T") = 0D
                newrow("F7_T") = 0D
                newrow("F8_T") = 0D
                newrow("F9_T") = 0D
                newrow("F10_T") = 0D
                newrow("F11_T") = 0D
                newrow("F12_T") = 0D
                newrow("F13_T") = 0D

                newrow("F1_2012") = 0D
                newrow("F2_2012") = 0D
                newrow("F3_2012") = 0D
                newrow("F4_2012") = 0D
                newrow("F5_2012") = 0D
                newrow("F6_2012") = 0D
                newrow("F7_2012") = 0D
                newrow("F8_2012") = 0D
                newrow("F9_2012") = 0D
                newrow("F10_2012") = 0D
                newrow("F11_2012") = 0D
                newrow("F12_2012") = 0D
                newrow("F13_2012") = 0D

                newrow("F1_2013") = 0D
                newrow("F2_2013") = 0D
                newrow("F3_2013") = 0D
                newrow("F4_2013") = 0D
                newrow("F5_2013") = 0D
                newrow("F6_2013") = 0D
                newrow("F7_2013") = 0D
                newrow("F8_2013") = 0D
                newrow("F9_2013") = 0D
                newrow("F10_2013") = 0D
                newrow("F11_2013") = 0D
                newrow("F12_2013") = 0D
                newrow("F13_2013") = 0D

                newrow("F1_2014") = 0D
                newrow("F2_2014") = 0D
                newrow("F3_2014") = 0D
                newrow("F4_2014") = 0D
                newrow("F5_2014") = 0D
                newrow("F6_2014") = 0D
                newrow("F7_2014") = 0D
                newrow("F8_2014") = 0D
                newrow("F9_2014") = 0D
                newrow("F10_2014") = 0D
                newrow("F11_2014") = 0D
                newrow("F12_2014") = 0D
                newrow("F13_2014") = 0D

                newrow("F1_2015") = 0D
                newrow("F2_2015") = 0D
                newrow("F3_2015") = 0D
                newrow("F4_2015") = 0D
                newrow("F5_2015") = 0D
                newrow("F6_2015") = 0D
                newrow("F7_2015") = 0D
                newrow("F8_2015") = 0D
                newrow("F9_2015") = 0D
                newrow("F10_2015") = 0D
                newrow("F11_2015") = 0D
                newrow("F12_2015") = 0D
                newrow("F13_2015") = 0D
            End If


            ' GODINA is WBCode and is compared with the string literals. A code matching none of
            ' the four cases skips the per-year copy but still adds into the totals.
            Select Case dt.Rows(i)("GODINA")

                Case "2012"
                    newrow("F1_2012") = dt.Rows(i)("F1")
                    newrow("F2_2012") = dt.Rows(i)("F2")
                    newrow("F3_2012") = dt.Rows(i)("F3")
                    newrow("F4_2012") = dt.Rows(i)("F4")
                    newrow("F5_2012") = dt.Rows(i)("F5")
                    newrow("F6_2012") = dt.Rows(i)("F6")
                    newrow("F7_2012") = dt.Rows(i)("F7")
                    newrow("F8_2012") = dt.Rows(i)("F8")
                    newrow("F9_2012") = dt.Rows(i)("F9")
                    newrow("F10_2012") = dt.Rows(i)("F10")
                    newrow("F11_2012") = dt.Rows(i)("F11")
                    newrow("F12_2012") = dt.Rows(i)("F12")
                    newrow("F13_2012") = dt.Rows(i)("F13")

                Case "2013"
                    newrow("F1_2013") = dt.Rows(i)("F1")
                    newrow("F2_2013") = dt.Rows(i)("F2")
                    newrow("F3_2013") = dt.Rows(i)("F3")
                    newrow("F4_2013") = dt.Rows(i)("F4")
                    newrow("F5_2013") = dt.Rows(i)("F5")
                    newrow("F6_2013") = dt.Rows(i)("F6")
                    newrow("F7_2013") = dt.Rows(i)("F7")
                    newrow("F8_2013") = dt.Rows(i)("F8")
                    newrow("F9_2013") = dt.Rows(i)("F9")
                    newrow("F10_2013") = dt.Rows(i)("F10")
                    newrow("F11_2013") = dt.Rows(i)("F11")
                    newrow("F12_2013") = dt.Rows(i)("F12")
                    newrow("F13_2013") = dt.Rows(i)("F13")

                Case "2014"
                    newrow("F1_2014") = dt.Rows(i)("F1")
                    newrow("F2_2014") = dt.Rows(i)("F2")
                    newrow("F3_2014") = dt.Rows(i)("F3")
                    newrow("F4_2014") = dt.Rows(i)("F4")
                    newrow("F5_2014") = dt.Rows(i)("F5")
                    newrow("F6_2014") = dt.Rows(i)("F6")
                    newrow("F7_2014") = dt.Rows(i)("F7")
                    newrow("F8_2014") = dt.Rows(i)("F8")
                    newrow("F9_2014") = dt.Rows(i)("F9")
                    newrow("F10_2014") = dt.Rows(i)("F10")
                    newrow("F11_2014") = dt.Rows(i)("F11")
                    newrow("F12_2014") = dt.Rows(i)("F12")
                    newrow("F13_2014") = dt.Rows(i)("F13")

                Case "2015"
                    newrow("F1_2015") = dt.Rows(i)("F1")
                    newrow("F2_2015") = dt.Rows(i)("F2")
                    newrow("F3_2015") = dt.Rows(i)("F3")
                    newrow("F4_2015") = dt.Rows(i)("F4")
                    newrow("F5_2015") = dt.Rows(i)("F5")
                    newrow("F6_2015") = dt.Rows(i)("F6")
                    newrow("F7_2015") = dt.Rows(i)("F7")
                    newrow("F8_2015") = dt.Rows(i)("F8")
                    newrow("F9_2015") = dt.Rows(i)("F9")
                    newrow("F10_2015") = dt.Rows(i)("F10")
                    newrow("F11_2015") = dt.Rows(i)("F11")
                    newrow("F12_2015") = dt.Rows(i)("F12")
                    newrow("F13_2015") = dt.Rows(i)("F13")

            End Select



            ' These are late-bound additions of the grouped values onto the Decimal totals.
            ' Example: 2012 with F1 = 10 and 2013 with F1 = 15 leave F1_T = 25.
            newrow("F1_T") += dt.Rows(i)("F1")
            newrow("F2_T") += dt.Rows(i)("F2")
            newrow("F3_T") += dt.Rows(i)("F3")
            newrow("F4_T") += dt.Rows(i)("F4")
            newrow("F5_T") += dt.Rows(i)("F5")
            newrow("F6_T") += dt.Rows(i)("F6")
            newrow("F7_T") += dt.Rows(i)("F7")
            newrow("F8_T") += dt.Rows(i)("F8")
            newrow("F9_T") += dt.Rows(i)("F9")
            newrow("F10_T") += dt.Rows(i)("F10")
            newrow("F11_T") += dt.Rows(i)("F11")
            newrow("F12_T") += dt.Rows(i)("F12")
            newrow("F13_T") += dt.Rows(i)("F13")

            ' The row is added once, on the first pass. Because later passes change the same
            ' DataRow object, their values still reach the table.
            If i = 0 Then
                dt2.Rows.Add(newrow)
            End If

        Next

        ' Marks the built row as unchanged before the table is given to the report.
        dt2.AcceptChanges()
        ' dt2 now belongs to Ds, so disposing Ds below covers it too.
        Ds.Tables.Add(dt2)
        ' The report is chosen by name and gets the DataSet. The trailing eleven arguments are all
        ' passed as empty strings.
        OpenReport("Ambalaza_Statistika_Svi", Ds, "", "", "", "", "", "", "", "", "", "", "")

        ' Both are disposed only after OpenReport returns. Any report shown from there must
        ' already have its data by that point.
        Ds.Dispose()
        dt.Dispose()

    End Sub


End Class
