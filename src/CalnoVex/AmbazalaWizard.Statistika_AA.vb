Imports System.Data.SqlClient

Partial Public Class AmbazalaWizard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the yearly packaging statistics as one DataTable. Seventy-one queries against
    ''' tblTenderiKupci run one after another, each appending its rows, and the result goes to
    ''' OpenReport under the report name "Ambalaza_Statistika_AA". Rows keep the order in which the
    ''' queries run, and INDEKS rises in that same order. Every query repeats the base filter VRSTA
    ''' = 1, A_KAT_OTPAD = 'AA' and the Z_STATUS exclusion.
    ''' </summary>
    Private Sub Statistika_AA()
        ' cmdText is never cleared between queries. Instead, the first line of each block assigns
        ' a new SELECT string outright, and only the lines after it append with &. If a copied
        ' block appended on its first line instead of assigning, two statements would be glued
        ' into one batch.
        Dim cmdText As String
        ' One cmd variable is reused for all seventy-one queries. Each block disposes its command
        ' before the next assignment, so only one command exists at a time.
        Dim cmd As SqlCommand

        ' DS only carries DT to OpenReport and holds no other table.
        Dim DS As New System.Data.DataSet
        ' DT starts with no columns. Its schema comes from the first Fill, and every later Fill
        ' adds rows to the same table.
        Dim DT As New DataTable

        ' The wait cursor is set once, before seventy-one sequential round trips to the database.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' This header row is selected TOP 1 from the filtered table only so that the constant
        ' values appear once. If no base row matches, the heading is missing while the aggregate
        ' rows below still appear. TOP 1 needs no ORDER BY here because every selected value is a
        ' constant.
        cmdText = "SELECT TOP 1 0 AS INDEKS, '-' AS RBR, 'PODACI O OBVEZNICIMA' AS NAZIV, "
        ' The names G2012 to G2021 are set here first, and every later query must alias its ten
        ' year values with exactly these names. Adding a year therefore means a new column in this
        ' query, in each of the other seventy queries, and a new CASE line in every aggregate.
        cmdText = cmdText & " '-' AS G2012, "
        cmdText = cmdText & " '-' AS G2013, "
        cmdText = cmdText & " '-' AS G2014, "
        cmdText = cmdText & " '-' AS G2015, "
        cmdText = cmdText & " '-' AS G2016, "
        cmdText = cmdText & " '-' AS G2017, "
        cmdText = cmdText & " '-' AS G2018, "
        cmdText = cmdText & " '-' AS G2019, "
        cmdText = cmdText & " '-' AS G2020, "
        ' The last year column has no trailing comma because the next fragment starts with FROM. A
        ' year added after G2021 must put a comma on this line too.
        cmdText = cmdText & " '-' AS G2021 "
        ' The heading reads from the base table rather than from no table, so the WHERE decides
        ' whether it appears at all. A SELECT of constants with no FROM would return its row
        ' unconditionally.
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        ' Every fragment starts with a space, so the concatenated pieces never run two keywords
        ' together. The vbNewLine only breaks the SQL text and does not affect the query.
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        ' ISNULL turns a NULL Z_STATUS into an empty string before the comparison. Without it,
        ' NULL <> '...' evaluates to unknown, and every obligor with no status would drop out of
        ' this row and every other. The literal must match the stored status text exactly, as
        ' compared under the column's collation. This condition is repeated in all seventy-one
        ' queries, and the rows only agree with one another while it stays identical in each.
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        ' AppGetDB is passed as the connection of every command. When that connection is closed,
        ' Fill opens it for the query and closes it again afterwards; when it is already open,
        ' Fill leaves it open.
        cmd = New SqlCommand(cmdText, AppGetDB)
        ' CommandType.Text is already the SqlCommand default, so this line only restates that
        ' cmdText is a SQL batch and not a procedure name. The same two steps, New SqlCommand and
        ' then CommandType, open every block.
        cmd.CommandType = CommandType.Text
        ' No Try block surrounds the queries. An exception from any Fill ends the method at that
        ' point, so later rows are never loaded and OpenReport is not called.
        Dim dataAdapter As New SqlDataAdapter(cmd)
        ' The first Fill into the empty DT creates its columns from this header query's result,
        ' and it does so even when the query returns no row. INDEKS, RBR, NAZIV and G2012 to G2021
        ' therefore take this query's types, and here the year columns are the '-' text literals.
        ' Every later Fill adds rows under the same column names, and its counts and sums are
        ' stored into these existing columns. Moving a numeric query ahead of this one would
        ' change the column types for the whole table.
        dataAdapter.Fill(DT)
        ' Disposing the adapter and command does not affect the rows Fill has already copied into
        ' DT.
        dataAdapter.Dispose()
        ' Once both objects are disposed, the next block's New SqlCommand can take over the cmd
        ' variable without leaving a command undisposed.
        cmd.Dispose()


        ' There is no GROUP BY, so this query returns exactly one row even when nothing matches
        ' the filter. In that case SUM over no rows gives NULL, and the year cells arrive as
        ' DBNull rather than 0. Each base row adds 1 to the one column that matches its WBCODE. A
        ' row with a WBCODE outside 2012 to 2021 passes the WHERE but adds nothing anywhere.
        ' Example: rows with WBCODE 2015, 2015, 2016 and 2011 give G2015 = 2, G2016 = 1 and 0 in
        ' every other year.
        cmdText = "SELECT 1 AS INDEKS, '1' AS RBR, 'Ukupan broj obveznika uključenih u sistem' AS NAZIV, "
        ' Counting with SUM over CASE, rather than COUNT, produces all ten year columns in one
        ' pass over the rows. Each table row counts once, so an obligor stored in two rows for the
        ' same WBCODE counts twice.
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN 1 ELSE 0 END) AS G2012, "
        ' Example: one base row with WBCODE 2013 makes this CASE return 1 and the other nine
        ' return 0. It raises G2013 by one and leaves every other year unchanged.
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN 1 ELSE 0 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN 1 ELSE 0 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN 1 ELSE 0 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN 1 ELSE 0 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN 1 ELSE 0 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN 1 ELSE 0 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN 1 ELSE 0 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN 1 ELSE 0 END) AS G2020, "
        ' The year columns are written one CASE per line. Neighbouring lines differ only in the
        ' year literal and the alias, and the two must agree, or one year's count lands under
        ' another year's name.
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN 1 ELSE 0 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        ' A fresh command is built from the new cmdText, so nothing from the header query's
        ' command, neither its text nor its settings, carries into this one.
        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        ' Each block declares its adapter under its own name because all seventy-one Dim
        ' statements sit in one method scope. Visual Basic rejects a second Dim of the same name
        ' there, so a copied block needs a new adapter name.
        Dim dataAdapter1 As New SqlDataAdapter(cmd)
        ' Every count query from here on appends rows under the same column names as the header
        ' row. A query that left out one of G2012 to G2021 would leave that cell DBNull in its
        ' rows.
        dataAdapter1.Fill(DT)
        dataAdapter1.Dispose()
        cmd.Dispose()


        ' Rows 2 and 3 split the rows of row 1 by whether an operator name is present, under the
        ' same base filter and with no join. For every year, row 2 plus row 3 equals row 1.
        ' Example: 10 obligors in 2015, 4 of them with an operator name, give 4 here and 6 in row
        ' 3.
        cmdText = "SELECT 2 AS INDEKS, '2' AS RBR, 'Broj obveznika koji je prenio obavezu na operatera sistema' AS NAZIV, "
        ' Example: a base row with WBCODE 2016 and a non-empty A_PREN_NAZIV adds 1 to G2016 here.
        ' The same row also adds 1 to G2016 in its operator's 2A row and adds nothing to row 3.
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN 1 ELSE 0 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN 1 ELSE 0 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN 1 ELSE 0 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN 1 ELSE 0 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN 1 ELSE 0 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN 1 ELSE 0 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN 1 ELSE 0 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN 1 ELSE 0 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN 1 ELSE 0 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN 1 ELSE 0 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        ' NULL and empty operator names both count as "no operator". SQL Server ignores trailing
        ' spaces when it compares strings, so a name made only of spaces also equals N'' and is
        ' treated as empty.
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') AND (ISNULL(A_PREN_NAZIV,N'')<>N'') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter2 As New SqlDataAdapter(cmd)
        ' Row 2 is appended right after row 1 and before the 2A rows. The report therefore
        ' receives this total first and its per-operator breakdown next.
        dataAdapter2.Fill(DT)
        dataAdapter2.Dispose()
        cmd.Dispose()

        ' This query returns one row per distinct operator name, and none at all when no base row
        ' has one. All of them carry INDEKS 3 and RBR '2A'. There is no ORDER BY, so their order
        ' among themselves is not fixed. For each year, the sum of these rows equals row 2. The
        ' filter excludes NULL names, so the concatenation with N' - ' never yields a NULL NAZIV.
        cmdText = "SELECT 3 AS INDEKS, '2A' AS RBR, N' - ' + A_PREN_NAZIV AS NAZIV, "
        ' Within each operator group, the CASE counts only that operator's rows. Example: one
        ' operator with two rows in 2015 and a second with one row in 2017 give two 2A rows: G2015
        ' = 2 for the first, G2017 = 1 for the second, and 0 in every other cell of both.
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN 1 ELSE 0 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN 1 ELSE 0 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN 1 ELSE 0 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN 1 ELSE 0 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN 1 ELSE 0 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN 1 ELSE 0 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN 1 ELSE 0 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN 1 ELSE 0 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN 1 ELSE 0 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN 1 ELSE 0 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') AND (ISNULL(A_PREN_NAZIV,N'')<>N'') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "
        ' Grouping is by the exact stored name. Two spellings of one operator form two rows, and
        ' whether a difference only in letter case splits a group depends on the column's
        ' collation.
        cmdText = cmdText & " GROUP BY A_PREN_NAZIV "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter3 As New SqlDataAdapter(cmd)
        ' When no base row names an operator, this Fill adds no rows, and row 3 follows row 2
        ' directly in DT.
        dataAdapter3.Fill(DT)
        dataAdapter3.Dispose()
        cmd.Dispose()

        ' This row counts base rows whose operator name is NULL or empty. Under the same filter it
        ' is the exact complement of row 2.
        cmdText = "SELECT 4 AS INDEKS, '3' AS RBR, 'Broj obveznika koji je dostavio izvještaj u FOND' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN 1 ELSE 0 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN 1 ELSE 0 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN 1 ELSE 0 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN 1 ELSE 0 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN 1 ELSE 0 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN 1 ELSE 0 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN 1 ELSE 0 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN 1 ELSE 0 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN 1 ELSE 0 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN 1 ELSE 0 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        ' Unlike rows 4 to 6, this query has no join, so obligors without a matching city stay in
        ' it. Its = N'' test and the <> N'' test of row 2 must change together, or the two rows
        ' stop splitting row 1 between them.
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') AND (ISNULL(A_PREN_NAZIV,N'')=N'') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter4 As New SqlDataAdapter(cmd)
        dataAdapter4.Fill(DT)
        dataAdapter4.Dispose()
        cmd.Dispose()

        ' Rows 4 to 6 count only base rows that have a matching city, so together they can be
        ' smaller than row 1.
        cmdText = "SELECT 5 AS INDEKS, '4' AS RBR, 'Broj obveznika sa sjedištem u FBIH' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN 1 ELSE 0 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN 1 ELSE 0 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN 1 ELSE 0 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN 1 ELSE 0 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN 1 ELSE 0 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN 1 ELSE 0 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN 1 ELSE 0 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN 1 ELSE 0 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN 1 ELSE 0 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN 1 ELSE 0 END) AS G2021 "
        ' The INNER JOIN works as a filter. A row whose LocationID is NULL or matches no GradID
        ' disappears from this query, while it still counts in rows 1 to 3. Each LocationID must
        ' match at most one tblGradovi row; if it matched two, that obligor would be counted twice
        ' here.
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        ' A NULL REGIJA makes both inequalities unknown, so such obligors are left out of this
        ' row. Any REGIJA other than 'RS' or 'BD', including an unexpected code, is counted here.
        ' Example for one year: 10 base rows, 1 with no matching city, 2 with RS, 1 with BD and 1
        ' with NULL REGIJA. Row 1 shows 10, this row 5, RS 2 and BD 1. Rows 4 to 6 then add up to
        ' 8, not 10.
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') AND (REGIJA<>'RS') AND (REGIJA<>'BD') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter5 As New SqlDataAdapter(cmd)
        dataAdapter5.Fill(DT)
        dataAdapter5.Dispose()
        cmd.Dispose()

        ' The RS row uses the same join as the FBIH row, so a row with no matching city is missing
        ' here as well. Among joined rows, only REGIJA decides which region row counts it.
        cmdText = "SELECT 6 AS INDEKS, '5' AS RBR, 'Broj obveznika sa sjedištem u RS' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN 1 ELSE 0 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN 1 ELSE 0 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN 1 ELSE 0 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN 1 ELSE 0 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN 1 ELSE 0 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN 1 ELSE 0 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN 1 ELSE 0 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN 1 ELSE 0 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN 1 ELSE 0 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN 1 ELSE 0 END) AS G2021 "
        ' REGIJA has no table name in these WHERE clauses, so it must resolve to a column of
        ' exactly one of the two joined tables. If both tables had a REGIJA column, SQL Server
        ' would report an ambiguous column name.
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        ' Only an exact 'RS' counts here, with letter case compared under the column's collation.
        ' A NULL REGIJA is in none of the three region rows.
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') AND (REGIJA='RS') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter6 As New SqlDataAdapter(cmd)
        dataAdapter6.Fill(DT)
        dataAdapter6.Dispose()
        cmd.Dispose()

        ' Example: a base row with WBCODE 2019 whose joined city has REGIJA 'BD' adds 1 to G2019
        ' here and nothing to the FBIH or RS row.
        cmdText = "SELECT 7 AS INDEKS, '6' AS RBR, 'Broj obveznika sa sjedištem u BD' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN 1 ELSE 0 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN 1 ELSE 0 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN 1 ELSE 0 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN 1 ELSE 0 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN 1 ELSE 0 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN 1 ELSE 0 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN 1 ELSE 0 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN 1 ELSE 0 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN 1 ELSE 0 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN 1 ELSE 0 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        ' Like the RS row, this counts only an exact 'BD', and rows with a NULL REGIJA are left
        ' out.
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') AND (REGIJA='BD') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter7 As New SqlDataAdapter(cmd)
        ' Row 7 ends the obligor section, and the next query appends the second heading.
        dataAdapter7.Fill(DT)
        dataAdapter7.Dispose()
        cmd.Dispose()

        ' This heading appears only when at least one base row exists. INDEKS 8 places it ahead of
        ' the 24 material rows.
        cmdText = "SELECT TOP 1 8 AS INDEKS, '-' AS RBR, 'PODACI O KOLIČINAMA UVOZA I IZVOZA AMBALAŽE' AS NAZIV, "
        ' These '-' cells are text, while the sums below store numbers in the same columns. The
        ' first heading already fixed the column types, so this query's literals change nothing
        ' about them.
        cmdText = cmdText & " '-' AS G2012, "
        cmdText = cmdText & " '-' AS G2013, "
        cmdText = cmdText & " '-' AS G2014, "
        cmdText = cmdText & " '-' AS G2015, "
        cmdText = cmdText & " '-' AS G2016, "
        cmdText = cmdText & " '-' AS G2017, "
        cmdText = cmdText & " '-' AS G2018, "
        cmdText = cmdText & " '-' AS G2019, "
        cmdText = cmdText & " '-' AS G2020, "
        cmdText = cmdText & " '-' AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        ' Headings use only the base filter, with no join and no operator test. A heading can
        ' therefore appear above rows that are all DBNull because their own filters matched
        ' nothing.
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter8 As New SqlDataAdapter(cmd)
        dataAdapter8.Fill(DT)
        dataAdapter8.Dispose()
        cmd.Dispose()

        ' SUM skips NULLs, and each material value falls into only one year column. Rows of other
        ' years add 0.00 through the ELSE. So a year shows NULL only when no row matches at all,
        ' or when every filtered row belongs to that year and holds NULL in this column. Example:
        ' 2014 rows holding 1.5, NULL and 2.25 give G2014 = 3.75. A lone NULL row in 2014 beside
        ' rows of other years gives 0.00.
        cmdText = "SELECT 9 AS INDEKS, '7A' AS RBR, 'Papir i karton - Uvezeno' AS NAZIV, "
        ' Example: base rows (WBCODE 2012, A_PAPIR_UU 4.00) and (WBCODE 2013, A_PAPIR_UU 7.50)
        ' give G2012 = 4.00 and G2013 = 7.50. The 2013 row adds 0.00 to G2012.
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_PAPIR_UU ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_PAPIR_UU ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_PAPIR_UU ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_PAPIR_UU ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_PAPIR_UU ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_PAPIR_UU ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_PAPIR_UU ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_PAPIR_UU ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_PAPIR_UU ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_PAPIR_UU ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "


        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter9 As New SqlDataAdapter(cmd)
        dataAdapter9.Fill(DT)
        dataAdapter9.Dispose()
        cmd.Dispose()

        ' The A, B and C rows of one material read the _UU, _UP and _UI columns of the same rows.
        ' They use the base filter with no join, over the same rows as row 1.
        cmdText = "SELECT 10 AS INDEKS, '7B' AS RBR, 'Papir i karton - Proizvedeno' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_PAPIR_UP ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_PAPIR_UP ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_PAPIR_UP ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_PAPIR_UP ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_PAPIR_UP ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_PAPIR_UP ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_PAPIR_UP ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_PAPIR_UP ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_PAPIR_UP ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_PAPIR_UP ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter10 As New SqlDataAdapter(cmd)
        dataAdapter10.Fill(DT)
        dataAdapter10.Dispose()
        cmd.Dispose()

        ' Example: one 2018 row holding 10 in A_PAPIR_UU, 3 in A_PAPIR_UP and 2 in A_PAPIR_UI adds
        ' 10 to 7A, 3 to 7B and 2 here. The three rows remain separate sums, and no query derives
        ' a net figure from them.
        cmdText = "SELECT 11 AS INDEKS, '7C' AS RBR, 'Papir i karton - Izvezeno' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_PAPIR_UI ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_PAPIR_UI ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_PAPIR_UI ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_PAPIR_UI ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_PAPIR_UI ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_PAPIR_UI ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_PAPIR_UI ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_PAPIR_UI ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_PAPIR_UI ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_PAPIR_UI ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "


        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter11 As New SqlDataAdapter(cmd)
        dataAdapter11.Fill(DT)
        dataAdapter11.Dispose()
        cmd.Dispose()

        ' Each material keeps the same pattern: INDEKS rises by one per row, the RBR number
        ' carries A, B and C suffixes, and the columns read are A_<material>_UU, _UP and _UI. A
        ' new material needs all three queries in this order.
        cmdText = "SELECT 12 AS INDEKS, '8A' AS RBR, 'Plastika - Uvezeno' AS NAZIV, "
        ' Example: two 2020 rows holding 0.75 and 1.25 in A_PLASTIKA_UU give G2020 = 2.00 in this
        ' row.
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_PLASTIKA_UU ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_PLASTIKA_UU ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_PLASTIKA_UU ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_PLASTIKA_UU ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_PLASTIKA_UU ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_PLASTIKA_UU ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_PLASTIKA_UU ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_PLASTIKA_UU ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_PLASTIKA_UU ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_PLASTIKA_UU ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter12 As New SqlDataAdapter(cmd)
        dataAdapter12.Fill(DT)
        dataAdapter12.Dispose()
        cmd.Dispose()

        ' INDEKS is typed into each query by hand. Inserting a row in the middle therefore means
        ' renumbering every later INDEKS by hand if the values are to keep rising in call order.
        cmdText = "SELECT 13 AS INDEKS, '8B' AS RBR, 'Plastika - Proizvedeno' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_PLASTIKA_UP ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_PLASTIKA_UP ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_PLASTIKA_UP ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_PLASTIKA_UP ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_PLASTIKA_UP ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_PLASTIKA_UP ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_PLASTIKA_UP ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_PLASTIKA_UP ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_PLASTIKA_UP ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_PLASTIKA_UP ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter13 As New SqlDataAdapter(cmd)
        dataAdapter13.Fill(DT)
        dataAdapter13.Dispose()
        cmd.Dispose()

        ' The label and the column read are paired only by hand. A copied block that kept another
        ' material's _UI column would still run and would show that material's figures under the
        ' plastics label.
        cmdText = "SELECT 14 AS INDEKS, '8C' AS RBR, 'Plastika - Izvezeno' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_PLASTIKA_UI ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_PLASTIKA_UI ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_PLASTIKA_UI ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_PLASTIKA_UI ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_PLASTIKA_UI ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_PLASTIKA_UI ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_PLASTIKA_UI ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_PLASTIKA_UI ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_PLASTIKA_UI ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_PLASTIKA_UI ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter14 As New SqlDataAdapter(cmd)
        dataAdapter14.Fill(DT)
        dataAdapter14.Dispose()
        cmd.Dispose()

        ' The wood rows start at INDEKS 15 and RBR '9A', three INDEKS values after the first
        ' plastics row, one for each of the import, production and export queries.
        cmdText = "SELECT 15 AS INDEKS, '9A' AS RBR, 'Drvo - Uvezeno' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_DRVO_UU ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_DRVO_UU ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_DRVO_UU ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_DRVO_UU ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_DRVO_UU ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_DRVO_UU ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_DRVO_UU ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_DRVO_UU ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_DRVO_UU ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_DRVO_UU ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter15 As New SqlDataAdapter(cmd)
        dataAdapter15.Fill(DT)
        dataAdapter15.Dispose()
        cmd.Dispose()

        cmdText = "SELECT 16 AS INDEKS, '9B' AS RBR, 'Drvo - Proizvedeno' AS NAZIV, "
        ' Example: 2012 rows holding 8.0 and 2.0 in A_DRVO_UP give G2012 = 10.0 in this row, and
        ' each of those rows adds 0.00 to the other nine years.
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_DRVO_UP ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_DRVO_UP ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_DRVO_UP ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_DRVO_UP ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_DRVO_UP ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_DRVO_UP ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_DRVO_UP ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_DRVO_UP ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_DRVO_UP ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_DRVO_UP ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter16 As New SqlDataAdapter(cmd)
        dataAdapter16.Fill(DT)
        dataAdapter16.Dispose()
        cmd.Dispose()

        cmdText = "SELECT 17 AS INDEKS, '9C' AS RBR, 'Drvo - Izvezeno' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_DRVO_UI ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_DRVO_UI ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_DRVO_UI ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_DRVO_UI ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_DRVO_UI ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_DRVO_UI ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_DRVO_UI ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_DRVO_UI ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_DRVO_UI ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_DRVO_UI ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter17 As New SqlDataAdapter(cmd)
        dataAdapter17.Fill(DT)
        dataAdapter17.Dispose()
        cmd.Dispose()

        ' RBR becomes two digits at '10A'. RBR is text, so anything that sorted rows by RBR as a
        ' string would put '10A' ahead of '7A'. Here the rows keep call order.
        cmdText = "SELECT 18 AS INDEKS, '10A' AS RBR, 'Metal - Uvezeno' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_METAL_UU ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_METAL_UU ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_METAL_UU ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_METAL_UU ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_METAL_UU ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_METAL_UU ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_METAL_UU ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_METAL_UU ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_METAL_UU ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_METAL_UU ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter18 As New SqlDataAdapter(cmd)
        dataAdapter18.Fill(DT)
        dataAdapter18.Dispose()
        cmd.Dispose()

        cmdText = "SELECT 19 AS INDEKS, '10B' AS RBR, 'Metal - Proizvedeno' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_METAL_UP ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_METAL_UP ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_METAL_UP ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_METAL_UP ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_METAL_UP ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_METAL_UP ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_METAL_UP ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_METAL_UP ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_METAL_UP ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_METAL_UP ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter19 As New SqlDataAdapter(cmd)
        dataAdapter19.Fill(DT)
        dataAdapter19.Dispose()
        cmd.Dispose()

        ' Metal exports at INDEKS 20 finish four of the eight materials. Each remaining material
        ' adds three more rows in the same A, B, C order.
        cmdText = "SELECT 20 AS INDEKS, '10C' AS RBR, 'Metal - Izvezeno' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_METAL_UI ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_METAL_UI ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_METAL_UI ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_METAL_UI ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_METAL_UI ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_METAL_UI ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_METAL_UI ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_METAL_UI ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_METAL_UI ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_METAL_UI ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter20 As New SqlDataAdapter(cmd)
        dataAdapter20.Fill(DT)
        dataAdapter20.Dispose()
        cmd.Dispose()

        ' The rows labelled Višeslojni read the A_KOMPOZIT_ columns.
        cmdText = "SELECT 21 AS INDEKS, '11A' AS RBR, 'Višeslojni - Uvezeno' AS NAZIV, "
        ' Example: 2012 rows holding 5.0 and NULL in A_KOMPOZIT_UU, next to rows of other years,
        ' give G2012 = 5.0, not NULL.
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_KOMPOZIT_UU ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_KOMPOZIT_UU ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_KOMPOZIT_UU ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_KOMPOZIT_UU ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_KOMPOZIT_UU ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_KOMPOZIT_UU ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_KOMPOZIT_UU ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_KOMPOZIT_UU ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_KOMPOZIT_UU ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_KOMPOZIT_UU ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter21 As New SqlDataAdapter(cmd)
        dataAdapter21.Fill(DT)
        dataAdapter21.Dispose()
        cmd.Dispose()

        cmdText = "SELECT 22 AS INDEKS, '11B' AS RBR, 'Višeslojni - Proizvedeno' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_KOMPOZIT_UP ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_KOMPOZIT_UP ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_KOMPOZIT_UP ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_KOMPOZIT_UP ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_KOMPOZIT_UP ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_KOMPOZIT_UP ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_KOMPOZIT_UP ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_KOMPOZIT_UP ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_KOMPOZIT_UP ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_KOMPOZIT_UP ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter22 As New SqlDataAdapter(cmd)
        dataAdapter22.Fill(DT)
        dataAdapter22.Dispose()
        cmd.Dispose()

        cmdText = "SELECT 23 AS INDEKS, '11C' AS RBR, 'Višeslojni - Izvezeno' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_KOMPOZIT_UI ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_KOMPOZIT_UI ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_KOMPOZIT_UI ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_KOMPOZIT_UI ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_KOMPOZIT_UI ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_KOMPOZIT_UI ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_KOMPOZIT_UI ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_KOMPOZIT_UI ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_KOMPOZIT_UI ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_KOMPOZIT_UI ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter23 As New SqlDataAdapter(cmd)
        dataAdapter23.Fill(DT)
        dataAdapter23.Dispose()
        cmd.Dispose()

        ' The rows labelled Mješani read the A_MJESANI_ columns.
        cmdText = "SELECT 24 AS INDEKS, '12A' AS RBR, 'Mješani - Uvezeno' AS NAZIV, "
        ' Example: 2016 rows holding 2.5, 2.5 and 1.0 in A_MJESANI_UU give G2016 = 6.0.
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_MJESANI_UU ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_MJESANI_UU ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_MJESANI_UU ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_MJESANI_UU ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_MJESANI_UU ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_MJESANI_UU ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_MJESANI_UU ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_MJESANI_UU ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_MJESANI_UU ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_MJESANI_UU ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter24 As New SqlDataAdapter(cmd)
        dataAdapter24.Fill(DT)
        dataAdapter24.Dispose()
        cmd.Dispose()

        cmdText = "SELECT 25 AS INDEKS, '12B' AS RBR, 'Mješani - Proizvedeno' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_MJESANI_UP ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_MJESANI_UP ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_MJESANI_UP ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_MJESANI_UP ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_MJESANI_UP ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_MJESANI_UP ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_MJESANI_UP ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_MJESANI_UP ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_MJESANI_UP ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_MJESANI_UP ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter25 As New SqlDataAdapter(cmd)
        dataAdapter25.Fill(DT)
        dataAdapter25.Dispose()
        cmd.Dispose()

        cmdText = "SELECT 26 AS INDEKS, '12C' AS RBR, 'Mješani - Izvezeno' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_MJESANI_UI ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_MJESANI_UI ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_MJESANI_UI ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_MJESANI_UI ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_MJESANI_UI ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_MJESANI_UI ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_MJESANI_UI ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_MJESANI_UI ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_MJESANI_UI ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_MJESANI_UI ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter26 As New SqlDataAdapter(cmd)
        dataAdapter26.Fill(DT)
        dataAdapter26.Dispose()
        cmd.Dispose()

        ' Glass takes INDEKS 27 to 29 and RBR '13A' to '13C'. It is the seventh material in the
        ' fixed order that the placement rows further down follow again.
        cmdText = "SELECT 27 AS INDEKS, '13A' AS RBR, 'Staklo - Uvezeno' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_STAKLO_UU ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_STAKLO_UU ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_STAKLO_UU ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_STAKLO_UU ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_STAKLO_UU ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_STAKLO_UU ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_STAKLO_UU ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_STAKLO_UU ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_STAKLO_UU ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_STAKLO_UU ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter27 As New SqlDataAdapter(cmd)
        dataAdapter27.Fill(DT)
        dataAdapter27.Dispose()
        cmd.Dispose()

        cmdText = "SELECT 28 AS INDEKS, '13B' AS RBR, 'Staklo - Proizvedeno' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_STAKLO_UP ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_STAKLO_UP ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_STAKLO_UP ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_STAKLO_UP ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_STAKLO_UP ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_STAKLO_UP ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_STAKLO_UP ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_STAKLO_UP ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_STAKLO_UP ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_STAKLO_UP ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter28 As New SqlDataAdapter(cmd)
        dataAdapter28.Fill(DT)
        dataAdapter28.Dispose()
        cmd.Dispose()

        cmdText = "SELECT 29 AS INDEKS, '13C' AS RBR, 'Staklo - Izvezeno' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_STAKLO_UI ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_STAKLO_UI ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_STAKLO_UI ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_STAKLO_UI ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_STAKLO_UI ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_STAKLO_UI ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_STAKLO_UI ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_STAKLO_UI ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_STAKLO_UI ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_STAKLO_UI ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter29 As New SqlDataAdapter(cmd)
        dataAdapter29.Fill(DT)
        dataAdapter29.Dispose()
        cmd.Dispose()

        ' The rows labelled for packaging soiled with hazardous substances read the A_OPASNI_
        ' columns.
        cmdText = "SELECT 30 AS INDEKS, '14A' AS RBR, 'Onečišćeno opasnim materijama - Uvezeno' AS NAZIV, "
        ' Example: a 2021 row holding 0.3 in A_OPASNI_UU next to a 2021 row holding NULL gives
        ' G2021 = 0.3.
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_OPASNI_UU ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_OPASNI_UU ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_OPASNI_UU ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_OPASNI_UU ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_OPASNI_UU ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_OPASNI_UU ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_OPASNI_UU ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_OPASNI_UU ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_OPASNI_UU ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_OPASNI_UU ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter30 As New SqlDataAdapter(cmd)
        dataAdapter30.Fill(DT)
        dataAdapter30.Dispose()
        cmd.Dispose()

        cmdText = "SELECT 31 AS INDEKS, '14B' AS RBR, 'Onečišćeno opasnim materijama - Proizvedeno' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_OPASNI_UP ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_OPASNI_UP ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_OPASNI_UP ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_OPASNI_UP ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_OPASNI_UP ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_OPASNI_UP ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_OPASNI_UP ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_OPASNI_UP ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_OPASNI_UP ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_OPASNI_UP ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter31 As New SqlDataAdapter(cmd)
        dataAdapter31.Fill(DT)
        dataAdapter31.Dispose()
        cmd.Dispose()

        ' INDEKS 32 is the last material row: eight materials times three flows give the 24 rows
        ' from INDEKS 9 to 32.
        cmdText = "SELECT 32 AS INDEKS, '14C' AS RBR, 'Onečišćeno opasnim materijama - Izvezeno' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_OPASNI_UI ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_OPASNI_UI ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_OPASNI_UI ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_OPASNI_UI ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_OPASNI_UI ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_OPASNI_UI ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_OPASNI_UI ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_OPASNI_UI ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_OPASNI_UI ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_OPASNI_UI ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter32 As New SqlDataAdapter(cmd)
        dataAdapter32.Fill(DT)
        dataAdapter32.Dispose()
        cmd.Dispose()

        ' With INDEKS 33, this heading sits between the material rows and the fund rows. It
        ' carries the same TOP 1 condition as the other headings.
        cmdText = "SELECT TOP 1 33 AS INDEKS, '-' AS RBR, 'PODACI O KOLIČINAMA PLASIRANE AMBALAŽE u FBiH - OBVEZNICI KOJI SU U FONDU' AS NAZIV, "
        cmdText = cmdText & " '-' AS G2012, "
        cmdText = cmdText & " '-' AS G2013, "
        cmdText = cmdText & " '-' AS G2014, "
        cmdText = cmdText & " '-' AS G2015, "
        cmdText = cmdText & " '-' AS G2016, "
        cmdText = cmdText & " '-' AS G2017, "
        cmdText = cmdText & " '-' AS G2018, "
        cmdText = cmdText & " '-' AS G2019, "
        cmdText = cmdText & " '-' AS G2020, "
        cmdText = cmdText & " '-' AS G2021 "
        ' This heading reads the base table without the city join. It can therefore appear even
        ' when the fund rows below find no joined row and show DBNull in every year.
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter33 As New SqlDataAdapter(cmd)
        dataAdapter33.Fill(DT)
        dataAdapter33.Dispose()
        cmd.Dispose()


        ' This query sums the _FBIH column but has no REGIJA condition. An obligor from any region
        ' contributes whatever is stored in its _FBIH column. Only rows without an operator name
        ' count here, which matches the "U FONDU" heading; operator rows are reported separately
        ' under 31 to 38.
        cmdText = "SELECT 34 AS INDEKS, '15' AS RBR, 'Plasirano na tržište - Papir i karton' AS NAZIV, "
        ' Example: two fund obligor rows for 2019 holding 12.5 and 7.5 in A_PAPIR_PL_NEP_FBIH give
        ' G2019 = 20.0. A 2019 row with an operator name holding 4.0 is left out here and counted
        ' in that operator's paper row instead.
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_PAPIR_PL_NEP_FBIH ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_PAPIR_PL_NEP_FBIH ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_PAPIR_PL_NEP_FBIH ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_PAPIR_PL_NEP_FBIH ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_PAPIR_PL_NEP_FBIH ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_PAPIR_PL_NEP_FBIH ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_PAPIR_PL_NEP_FBIH ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_PAPIR_PL_NEP_FBIH ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_PAPIR_PL_NEP_FBIH ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_PAPIR_PL_NEP_FBIH ELSE 0.00 END) AS G2021 "
        ' The join is used only as a filter, because no tblGradovi column is read. Rows with no
        ' matching city are dropped here, while the import, production and export rows above still
        ' include them, so these totals need not match those rows.
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        ' The equality with N'' keeps only rows without an operator name. Together with the <> N''
        ' filter in rows 31 to 38, this covers every joined row exactly once.
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') AND (ISNULL(A_PREN_NAZIV,N'')=N'') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter34 As New SqlDataAdapter(cmd)
        dataAdapter34.Fill(DT)
        dataAdapter34.Dispose()
        cmd.Dispose()

        ' Each fund row repeats the join and the empty-name filter of INDEKS 34. From one material
        ' to the next, only the _PL_NEP_FBIH column and the label change.
        cmdText = "SELECT 35 AS INDEKS, '16' AS RBR, 'Plasirano na tržište - Plastika' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_PLASTIKA_PL_NEP_FBIH ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_PLASTIKA_PL_NEP_FBIH ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_PLASTIKA_PL_NEP_FBIH ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_PLASTIKA_PL_NEP_FBIH ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_PLASTIKA_PL_NEP_FBIH ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_PLASTIKA_PL_NEP_FBIH ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_PLASTIKA_PL_NEP_FBIH ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_PLASTIKA_PL_NEP_FBIH ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_PLASTIKA_PL_NEP_FBIH ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_PLASTIKA_PL_NEP_FBIH ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') AND (ISNULL(A_PREN_NAZIV,N'')=N'') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter35 As New SqlDataAdapter(cmd)
        dataAdapter35.Fill(DT)
        dataAdapter35.Dispose()
        cmd.Dispose()

        ' The eight fund rows follow the same material order as the import, production and export
        ' rows: PAPIR, PLASTIKA, DRVO, METAL, KOMPOZIT, MJESANI, STAKLO, OPASNI.
        cmdText = "SELECT 36 AS INDEKS, '17' AS RBR, 'Plasirano na tržište - Drvo' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_DRVO_PL_NEP_FBIH ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_DRVO_PL_NEP_FBIH ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_DRVO_PL_NEP_FBIH ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_DRVO_PL_NEP_FBIH ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_DRVO_PL_NEP_FBIH ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_DRVO_PL_NEP_FBIH ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_DRVO_PL_NEP_FBIH ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_DRVO_PL_NEP_FBIH ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_DRVO_PL_NEP_FBIH ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_DRVO_PL_NEP_FBIH ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') AND (ISNULL(A_PREN_NAZIV,N'')=N'') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter36 As New SqlDataAdapter(cmd)
        dataAdapter36.Fill(DT)
        dataAdapter36.Dispose()
        cmd.Dispose()

        ' Example: 2014 rows holding 1.2 with no operator name and 0.8 with an operator name in
        ' A_METAL_PL_NEP_FBIH give G2014 = 1.2 here. The 0.8 appears in that operator's metal row.
        cmdText = "SELECT 37 AS INDEKS, '18' AS RBR, 'Plasirano na tržište - Metal' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_METAL_PL_NEP_FBIH ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_METAL_PL_NEP_FBIH ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_METAL_PL_NEP_FBIH ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_METAL_PL_NEP_FBIH ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_METAL_PL_NEP_FBIH ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_METAL_PL_NEP_FBIH ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_METAL_PL_NEP_FBIH ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_METAL_PL_NEP_FBIH ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_METAL_PL_NEP_FBIH ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_METAL_PL_NEP_FBIH ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') AND (ISNULL(A_PREN_NAZIV,N'')=N'') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter37 As New SqlDataAdapter(cmd)
        dataAdapter37.Fill(DT)
        dataAdapter37.Dispose()
        cmd.Dispose()

        ' The Višeslojni placement row again reads the KOMPOZIT column family, this time its
        ' _PL_NEP_FBIH column.
        cmdText = "SELECT 38 AS INDEKS, '19' AS RBR, 'Plasirano na tržište - Višeslojni' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_KOMPOZIT_PL_NEP_FBIH ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_KOMPOZIT_PL_NEP_FBIH ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_KOMPOZIT_PL_NEP_FBIH ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_KOMPOZIT_PL_NEP_FBIH ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_KOMPOZIT_PL_NEP_FBIH ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_KOMPOZIT_PL_NEP_FBIH ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_KOMPOZIT_PL_NEP_FBIH ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_KOMPOZIT_PL_NEP_FBIH ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_KOMPOZIT_PL_NEP_FBIH ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_KOMPOZIT_PL_NEP_FBIH ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') AND (ISNULL(A_PREN_NAZIV,N'')=N'') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter38 As New SqlDataAdapter(cmd)
        dataAdapter38.Fill(DT)
        dataAdapter38.Dispose()
        cmd.Dispose()

        cmdText = "SELECT 39 AS INDEKS, '20' AS RBR, 'Plasirano na tržište - Mješani' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_MJESANI_PL_NEP_FBIH ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_MJESANI_PL_NEP_FBIH ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_MJESANI_PL_NEP_FBIH ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_MJESANI_PL_NEP_FBIH ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_MJESANI_PL_NEP_FBIH ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_MJESANI_PL_NEP_FBIH ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_MJESANI_PL_NEP_FBIH ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_MJESANI_PL_NEP_FBIH ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_MJESANI_PL_NEP_FBIH ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_MJESANI_PL_NEP_FBIH ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') AND (ISNULL(A_PREN_NAZIV,N'')=N'') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter39 As New SqlDataAdapter(cmd)
        dataAdapter39.Fill(DT)
        dataAdapter39.Dispose()
        cmd.Dispose()

        cmdText = "SELECT 40 AS INDEKS, '21' AS RBR, 'Plasirano na tržište - Staklo' AS NAZIV, "
        ' Example: a 2017 fund obligor row with 0.5 and a 2017 fund obligor row with NULL in
        ' A_STAKLO_PL_NEP_FBIH give G2017 = 0.5.
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_STAKLO_PL_NEP_FBIH ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_STAKLO_PL_NEP_FBIH ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_STAKLO_PL_NEP_FBIH ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_STAKLO_PL_NEP_FBIH ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_STAKLO_PL_NEP_FBIH ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_STAKLO_PL_NEP_FBIH ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_STAKLO_PL_NEP_FBIH ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_STAKLO_PL_NEP_FBIH ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_STAKLO_PL_NEP_FBIH ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_STAKLO_PL_NEP_FBIH ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') AND (ISNULL(A_PREN_NAZIV,N'')=N'') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter40 As New SqlDataAdapter(cmd)
        dataAdapter40.Fill(DT)
        dataAdapter40.Dispose()
        cmd.Dispose()

        ' Hazardous packaging ends the fund group at RBR '22'. No query uses RBR '23' to '30',
        ' just as none uses INDEKS 42 to 48.
        cmdText = "SELECT 41 AS INDEKS, '22' AS RBR, 'Plasirano na tržište - Onečišćeno opasnim materijama' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_OPASNI_PL_NEP_FBIH ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_OPASNI_PL_NEP_FBIH ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_OPASNI_PL_NEP_FBIH ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_OPASNI_PL_NEP_FBIH ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_OPASNI_PL_NEP_FBIH ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_OPASNI_PL_NEP_FBIH ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_OPASNI_PL_NEP_FBIH ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_OPASNI_PL_NEP_FBIH ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_OPASNI_PL_NEP_FBIH ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_OPASNI_PL_NEP_FBIH ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') AND (ISNULL(A_PREN_NAZIV,N'')=N'') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter41 As New SqlDataAdapter(cmd)
        dataAdapter41.Fill(DT)
        dataAdapter41.Dispose()
        cmd.Dispose()

        ' INDEKS jumps from 41 to 49 here, and no query uses 42 to 48. Rows are appended in call
        ' order, so the gap does not move this heading.
        cmdText = "SELECT TOP 1 49 AS INDEKS, '-' AS RBR, 'PODACI O KOLIČINAMA PLASIRANE AMBALAŽE u FBiH - OBVEZNICI KOJI SU U OPERATERIMA' AS NAZIV, "
        cmdText = cmdText & " '-' AS G2012, "
        cmdText = cmdText & " '-' AS G2013, "
        cmdText = cmdText & " '-' AS G2014, "
        cmdText = cmdText & " '-' AS G2015, "
        cmdText = cmdText & " '-' AS G2016, "
        cmdText = cmdText & " '-' AS G2017, "
        cmdText = cmdText & " '-' AS G2018, "
        cmdText = cmdText & " '-' AS G2019, "
        cmdText = cmdText & " '-' AS G2020, "
        cmdText = cmdText & " '-' AS G2021 "
        ' Like the other headings, this one has no join and no operator test. It can appear with
        ' no operator rows under it when no joined base row names an operator.
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter42 As New SqlDataAdapter(cmd)
        dataAdapter42.Fill(DT)
        dataAdapter42.Dispose()
        cmd.Dispose()


        ' These eight queries are the complement of rows 15 to 22: same join and same _FBIH
        ' columns, but only rows with an operator name, split per operator. For each material and
        ' year, row 15 plus every operator row here equals the _FBIH total over all joined base
        ' rows. Example: fund obligors 120.0 and two operators 30.5 and 9.5 make 160.0 in all. The
        ' non-empty filter also keeps the string concatenation in NAZIV from becoming NULL.
        cmdText = "SELECT 50 AS INDEKS, '31' AS RBR, 'Prijavljeno kod operatera ' + A_PREN_NAZIV + ' - Papir i karton' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_PAPIR_PL_NEP_FBIH ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_PAPIR_PL_NEP_FBIH ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_PAPIR_PL_NEP_FBIH ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_PAPIR_PL_NEP_FBIH ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_PAPIR_PL_NEP_FBIH ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_PAPIR_PL_NEP_FBIH ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_PAPIR_PL_NEP_FBIH ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_PAPIR_PL_NEP_FBIH ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_PAPIR_PL_NEP_FBIH ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_PAPIR_PL_NEP_FBIH ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') AND (ISNULL(A_PREN_NAZIV,N'')<>N'') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "
        ' Each operator therefore gets one row in each of the eight queries, with INDEKS 50 to 57.
        ' Operators whose rows all lack a matching city appear under 2A but not here. Within one
        ' INDEKS the operator rows come in no fixed order, because there is no ORDER BY.
        cmdText = cmdText & " GROUP BY A_PREN_NAZIV "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter43 As New SqlDataAdapter(cmd)
        dataAdapter43.Fill(DT)
        dataAdapter43.Dispose()
        cmd.Dispose()

        ' Example: an operator with two joined 2021 rows holding 3.0 and 4.5 in
        ' A_PLASTIKA_PL_NEP_FBIH gets one row here with G2021 = 7.5 and 0.00 in the other years.
        cmdText = "SELECT 51 AS INDEKS, '32' AS RBR, 'Prijavljeno kod operatera ' + A_PREN_NAZIV + ' - Plastika' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_PLASTIKA_PL_NEP_FBIH ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_PLASTIKA_PL_NEP_FBIH ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_PLASTIKA_PL_NEP_FBIH ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_PLASTIKA_PL_NEP_FBIH ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_PLASTIKA_PL_NEP_FBIH ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_PLASTIKA_PL_NEP_FBIH ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_PLASTIKA_PL_NEP_FBIH ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_PLASTIKA_PL_NEP_FBIH ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_PLASTIKA_PL_NEP_FBIH ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_PLASTIKA_PL_NEP_FBIH ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') AND (ISNULL(A_PREN_NAZIV,N'')<>N'') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "
        ' The GROUP BY names the bare column, while the SELECT uses it inside a concatenation.
        ' That is valid because the NAZIV expression depends only on the grouped column.
        cmdText = cmdText & " GROUP BY A_PREN_NAZIV "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter44 As New SqlDataAdapter(cmd)
        dataAdapter44.Fill(DT)
        dataAdapter44.Dispose()
        cmd.Dispose()

        cmdText = "SELECT 52 AS INDEKS, '33' AS RBR, 'Prijavljeno kod operatera ' + A_PREN_NAZIV + ' - Drvo' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_DRVO_PL_NEP_FBIH ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_DRVO_PL_NEP_FBIH ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_DRVO_PL_NEP_FBIH ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_DRVO_PL_NEP_FBIH ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_DRVO_PL_NEP_FBIH ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_DRVO_PL_NEP_FBIH ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_DRVO_PL_NEP_FBIH ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_DRVO_PL_NEP_FBIH ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_DRVO_PL_NEP_FBIH ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_DRVO_PL_NEP_FBIH ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') AND (ISNULL(A_PREN_NAZIV,N'')<>N'') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "
        cmdText = cmdText & " GROUP BY A_PREN_NAZIV "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter45 As New SqlDataAdapter(cmd)
        dataAdapter45.Fill(DT)
        dataAdapter45.Dispose()
        cmd.Dispose()

        cmdText = "SELECT 53 AS INDEKS, '34' AS RBR, 'Prijavljeno kod operatera ' + A_PREN_NAZIV + ' - Metal' AS NAZIV, "
        ' Example: an operator whose joined rows hold 2.0 in 2018 and 1.0 in 2019 in
        ' A_METAL_PL_NEP_FBIH gets one metal row with G2018 = 2.0 and G2019 = 1.0.
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_METAL_PL_NEP_FBIH ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_METAL_PL_NEP_FBIH ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_METAL_PL_NEP_FBIH ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_METAL_PL_NEP_FBIH ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_METAL_PL_NEP_FBIH ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_METAL_PL_NEP_FBIH ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_METAL_PL_NEP_FBIH ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_METAL_PL_NEP_FBIH ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_METAL_PL_NEP_FBIH ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_METAL_PL_NEP_FBIH ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') AND (ISNULL(A_PREN_NAZIV,N'')<>N'') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "
        cmdText = cmdText & " GROUP BY A_PREN_NAZIV "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter46 As New SqlDataAdapter(cmd)
        dataAdapter46.Fill(DT)
        dataAdapter46.Dispose()
        cmd.Dispose()

        cmdText = "SELECT 54 AS INDEKS, '35' AS RBR, 'Prijavljeno kod operatera ' + A_PREN_NAZIV + ' - Višeslojni' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_KOMPOZIT_PL_NEP_FBIH ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_KOMPOZIT_PL_NEP_FBIH ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_KOMPOZIT_PL_NEP_FBIH ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_KOMPOZIT_PL_NEP_FBIH ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_KOMPOZIT_PL_NEP_FBIH ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_KOMPOZIT_PL_NEP_FBIH ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_KOMPOZIT_PL_NEP_FBIH ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_KOMPOZIT_PL_NEP_FBIH ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_KOMPOZIT_PL_NEP_FBIH ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_KOMPOZIT_PL_NEP_FBIH ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') AND (ISNULL(A_PREN_NAZIV,N'')<>N'') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "
        cmdText = cmdText & " GROUP BY A_PREN_NAZIV "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter47 As New SqlDataAdapter(cmd)
        dataAdapter47.Fill(DT)
        dataAdapter47.Dispose()
        cmd.Dispose()

        cmdText = "SELECT 55 AS INDEKS, '36' AS RBR, 'Prijavljeno kod operatera ' + A_PREN_NAZIV + ' - Mješani' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_MJESANI_PL_NEP_FBIH ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_MJESANI_PL_NEP_FBIH ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_MJESANI_PL_NEP_FBIH ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_MJESANI_PL_NEP_FBIH ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_MJESANI_PL_NEP_FBIH ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_MJESANI_PL_NEP_FBIH ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_MJESANI_PL_NEP_FBIH ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_MJESANI_PL_NEP_FBIH ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_MJESANI_PL_NEP_FBIH ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_MJESANI_PL_NEP_FBIH ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') AND (ISNULL(A_PREN_NAZIV,N'')<>N'') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "
        cmdText = cmdText & " GROUP BY A_PREN_NAZIV "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter48 As New SqlDataAdapter(cmd)
        dataAdapter48.Fill(DT)
        dataAdapter48.Dispose()
        cmd.Dispose()

        cmdText = "SELECT 56 AS INDEKS, '37' AS RBR, 'Prijavljeno kod operatera ' + A_PREN_NAZIV + ' - Staklo' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_STAKLO_PL_NEP_FBIH ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_STAKLO_PL_NEP_FBIH ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_STAKLO_PL_NEP_FBIH ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_STAKLO_PL_NEP_FBIH ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_STAKLO_PL_NEP_FBIH ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_STAKLO_PL_NEP_FBIH ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_STAKLO_PL_NEP_FBIH ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_STAKLO_PL_NEP_FBIH ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_STAKLO_PL_NEP_FBIH ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_STAKLO_PL_NEP_FBIH ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') AND (ISNULL(A_PREN_NAZIV,N'')<>N'') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "
        cmdText = cmdText & " GROUP BY A_PREN_NAZIV "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter49 As New SqlDataAdapter(cmd)
        dataAdapter49.Fill(DT)
        dataAdapter49.Dispose()
        cmd.Dispose()

        ' This is the last of the per-operator queries. Each one must keep the same filter and
        ' grouping so that every operator has one row per material.
        cmdText = "SELECT 57 AS INDEKS, '38' AS RBR, 'Prijavljeno kod operatera ' + A_PREN_NAZIV + ' - Onečišćeno opasnim materijama' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_OPASNI_PL_NEP_FBIH ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_OPASNI_PL_NEP_FBIH ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_OPASNI_PL_NEP_FBIH ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_OPASNI_PL_NEP_FBIH ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_OPASNI_PL_NEP_FBIH ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_OPASNI_PL_NEP_FBIH ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_OPASNI_PL_NEP_FBIH ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_OPASNI_PL_NEP_FBIH ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_OPASNI_PL_NEP_FBIH ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_OPASNI_PL_NEP_FBIH ELSE 0.00 END) AS G2021 "
        ' The join and the <> N'' test repeat in all eight per-operator queries. Names that differ
        ' only in trailing spaces compare as equal in SQL Server, so they fall into one group.
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') AND (ISNULL(A_PREN_NAZIV,N'')<>N'') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "
        cmdText = cmdText & " GROUP BY A_PREN_NAZIV "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter50 As New SqlDataAdapter(cmd)
        dataAdapter50.Fill(DT)
        dataAdapter50.Dispose()
        cmd.Dispose()

        ' This heading uses the same TOP 1 condition as the others, and INDEKS 58 follows the last
        ' operator row.
        cmdText = "SELECT TOP 1 58 AS INDEKS, '-' AS RBR, 'PODACI O KOLIČINAMA PLASIRANE AMBALAŽE u RS' AS NAZIV, "
        cmdText = cmdText & " '-' AS G2012, "
        cmdText = cmdText & " '-' AS G2013, "
        cmdText = cmdText & " '-' AS G2014, "
        cmdText = cmdText & " '-' AS G2015, "
        cmdText = cmdText & " '-' AS G2016, "
        cmdText = cmdText & " '-' AS G2017, "
        cmdText = cmdText & " '-' AS G2018, "
        cmdText = cmdText & " '-' AS G2019, "
        cmdText = cmdText & " '-' AS G2020, "
        cmdText = cmdText & " '-' AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter51 As New SqlDataAdapter(cmd)
        dataAdapter51.Fill(DT)
        dataAdapter51.Dispose()
        cmd.Dispose()

        ' Like rows 15 to 22, these rows join tblGradovi but filter on neither REGIJA nor operator
        ' name. Each sums the _RS column over every joined base row, whether or not that obligor
        ' has an operator, and there is no per-operator breakdown.
        cmdText = "SELECT 59 AS INDEKS, '39' AS RBR, 'Plasirano na tržište RS - Papir i karton' AS NAZIV, "
        ' Example: a 2017 row with 6.0 in A_PAPIR_PL_NEP_RS adds 6.0 to G2017 here, whatever
        ' REGIJA its city has and whether or not it names an operator.
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_PAPIR_PL_NEP_RS ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_PAPIR_PL_NEP_RS ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_PAPIR_PL_NEP_RS ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_PAPIR_PL_NEP_RS ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_PAPIR_PL_NEP_RS ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_PAPIR_PL_NEP_RS ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_PAPIR_PL_NEP_RS ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_PAPIR_PL_NEP_RS ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_PAPIR_PL_NEP_RS ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_PAPIR_PL_NEP_RS ELSE 0.00 END) AS G2021 "
        ' This join keeps these totals on the same joined rows as the fund and per-operator rows
        ' together. For each material, the _FBIH figures above and the _RS figures here therefore
        ' come from one set of obligor rows.
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        ' Unlike rows 15 to 22, these rows keep obligors that have an operator name.
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter52 As New SqlDataAdapter(cmd)
        dataAdapter52.Fill(DT)
        dataAdapter52.Dispose()
        cmd.Dispose()

        ' INDEKS 60 carries RBR '40'. In the RS group INDEKS stays 20 above the RBR number,
        ' compared with 19 in the fund and per-operator groups and 21 in the BD group, because
        ' each heading takes an INDEKS but no RBR number.
        cmdText = "SELECT 60 AS INDEKS, '40' AS RBR, 'Plasirano na tržište RS - Plastika' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_PLASTIKA_PL_NEP_RS ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_PLASTIKA_PL_NEP_RS ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_PLASTIKA_PL_NEP_RS ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_PLASTIKA_PL_NEP_RS ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_PLASTIKA_PL_NEP_RS ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_PLASTIKA_PL_NEP_RS ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_PLASTIKA_PL_NEP_RS ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_PLASTIKA_PL_NEP_RS ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_PLASTIKA_PL_NEP_RS ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_PLASTIKA_PL_NEP_RS ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter53 As New SqlDataAdapter(cmd)
        dataAdapter53.Fill(DT)
        dataAdapter53.Dispose()
        cmd.Dispose()

        cmdText = "SELECT 61 AS INDEKS, '41' AS RBR, 'Plasirano na tržište RS - Drvo' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_DRVO_PL_NEP_RS ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_DRVO_PL_NEP_RS ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_DRVO_PL_NEP_RS ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_DRVO_PL_NEP_RS ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_DRVO_PL_NEP_RS ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_DRVO_PL_NEP_RS ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_DRVO_PL_NEP_RS ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_DRVO_PL_NEP_RS ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_DRVO_PL_NEP_RS ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_DRVO_PL_NEP_RS ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter54 As New SqlDataAdapter(cmd)
        dataAdapter54.Fill(DT)
        dataAdapter54.Dispose()
        cmd.Dispose()

        ' Example: 2015 rows holding 2.0 from a fund obligor and 3.0 from an operator's obligor in
        ' A_METAL_PL_NEP_RS give G2015 = 5.0, one combined figure with no split by operator.
        cmdText = "SELECT 62 AS INDEKS, '42' AS RBR, 'Plasirano na tržište RS - Metal' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_METAL_PL_NEP_RS ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_METAL_PL_NEP_RS ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_METAL_PL_NEP_RS ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_METAL_PL_NEP_RS ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_METAL_PL_NEP_RS ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_METAL_PL_NEP_RS ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_METAL_PL_NEP_RS ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_METAL_PL_NEP_RS ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_METAL_PL_NEP_RS ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_METAL_PL_NEP_RS ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter55 As New SqlDataAdapter(cmd)
        dataAdapter55.Fill(DT)
        dataAdapter55.Dispose()
        cmd.Dispose()

        cmdText = "SELECT 63 AS INDEKS, '43' AS RBR, 'Plasirano na tržište RS - Višeslojni' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_KOMPOZIT_PL_NEP_RS ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_KOMPOZIT_PL_NEP_RS ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_KOMPOZIT_PL_NEP_RS ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_KOMPOZIT_PL_NEP_RS ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_KOMPOZIT_PL_NEP_RS ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_KOMPOZIT_PL_NEP_RS ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_KOMPOZIT_PL_NEP_RS ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_KOMPOZIT_PL_NEP_RS ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_KOMPOZIT_PL_NEP_RS ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_KOMPOZIT_PL_NEP_RS ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        ' The doubled space before vbNewLine has no effect on the query.
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA')  " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter56 As New SqlDataAdapter(cmd)
        dataAdapter56.Fill(DT)
        dataAdapter56.Dispose()
        cmd.Dispose()

        cmdText = "SELECT 64 AS INDEKS, '44' AS RBR, 'Plasirano na tržište RS - Mješani' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_MJESANI_PL_NEP_RS ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_MJESANI_PL_NEP_RS ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_MJESANI_PL_NEP_RS ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_MJESANI_PL_NEP_RS ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_MJESANI_PL_NEP_RS ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_MJESANI_PL_NEP_RS ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_MJESANI_PL_NEP_RS ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_MJESANI_PL_NEP_RS ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_MJESANI_PL_NEP_RS ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_MJESANI_PL_NEP_RS ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA')  " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter57 As New SqlDataAdapter(cmd)
        dataAdapter57.Fill(DT)
        dataAdapter57.Dispose()
        cmd.Dispose()

        cmdText = "SELECT 65 AS INDEKS, '45' AS RBR, 'Plasirano na tržište RS - Staklo' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_STAKLO_PL_NEP_RS ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_STAKLO_PL_NEP_RS ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_STAKLO_PL_NEP_RS ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_STAKLO_PL_NEP_RS ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_STAKLO_PL_NEP_RS ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_STAKLO_PL_NEP_RS ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_STAKLO_PL_NEP_RS ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_STAKLO_PL_NEP_RS ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_STAKLO_PL_NEP_RS ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_STAKLO_PL_NEP_RS ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA')  " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter58 As New SqlDataAdapter(cmd)
        dataAdapter58.Fill(DT)
        dataAdapter58.Dispose()
        cmd.Dispose()

        ' Hazardous packaging is again the eighth material, and INDEKS 66 ends the RS group.
        cmdText = "SELECT 66 AS INDEKS, '46' AS RBR, 'Plasirano na tržište RS - Onečišćeno opasnim materijama' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_OPASNI_PL_NEP_RS ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_OPASNI_PL_NEP_RS ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_OPASNI_PL_NEP_RS ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_OPASNI_PL_NEP_RS ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_OPASNI_PL_NEP_RS ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_OPASNI_PL_NEP_RS ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_OPASNI_PL_NEP_RS ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_OPASNI_PL_NEP_RS ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_OPASNI_PL_NEP_RS ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_OPASNI_PL_NEP_RS ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA')  " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter59 As New SqlDataAdapter(cmd)
        dataAdapter59.Fill(DT)
        dataAdapter59.Dispose()
        cmd.Dispose()

        ' This heading appears under the same condition as the others, and INDEKS 67 follows the
        ' last RS row.
        cmdText = "SELECT TOP 1 67 AS INDEKS, '-' AS RBR, 'PODACI O KOLIČINAMA PLASIRANE AMBALAŽE u BD' AS NAZIV, "
        cmdText = cmdText & " '-' AS G2012, "
        cmdText = cmdText & " '-' AS G2013, "
        cmdText = cmdText & " '-' AS G2014, "
        cmdText = cmdText & " '-' AS G2015, "
        cmdText = cmdText & " '-' AS G2016, "
        cmdText = cmdText & " '-' AS G2017, "
        cmdText = cmdText & " '-' AS G2018, "
        cmdText = cmdText & " '-' AS G2019, "
        cmdText = cmdText & " '-' AS G2020, "
        cmdText = cmdText & " '-' AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter60 As New SqlDataAdapter(cmd)
        dataAdapter60.Fill(DT)
        dataAdapter60.Dispose()
        cmd.Dispose()

        ' These rows are built the same way as the RS rows, reading the _BD columns: a city join,
        ' and no region or operator condition.
        cmdText = "SELECT 68 AS INDEKS, '47' AS RBR, 'Plasirano na tržište BD - Papir i karton' AS NAZIV, "
        ' Example: two 2013 rows holding 1.5 and 2.5 in A_PAPIR_PL_NEP_BD give G2013 = 4.0,
        ' whichever region their cities belong to.
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_PAPIR_PL_NEP_BD ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_PAPIR_PL_NEP_BD ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_PAPIR_PL_NEP_BD ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_PAPIR_PL_NEP_BD ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_PAPIR_PL_NEP_BD ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_PAPIR_PL_NEP_BD ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_PAPIR_PL_NEP_BD ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_PAPIR_PL_NEP_BD ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_PAPIR_PL_NEP_BD ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_PAPIR_PL_NEP_BD ELSE 0.00 END) AS G2021 "
        ' As in the RS group, the join only drops rows with no matching city, and no tblGradovi
        ' column is read.
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter61 As New SqlDataAdapter(cmd)
        dataAdapter61.Fill(DT)
        dataAdapter61.Dispose()
        cmd.Dispose()

        cmdText = "SELECT 69 AS INDEKS, '48' AS RBR, 'Plasirano na tržište BD - Plastika' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_PLASTIKA_PL_NEP_BD ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_PLASTIKA_PL_NEP_BD ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_PLASTIKA_PL_NEP_BD ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_PLASTIKA_PL_NEP_BD ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_PLASTIKA_PL_NEP_BD ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_PLASTIKA_PL_NEP_BD ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_PLASTIKA_PL_NEP_BD ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_PLASTIKA_PL_NEP_BD ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_PLASTIKA_PL_NEP_BD ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_PLASTIKA_PL_NEP_BD ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA')  " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter62 As New SqlDataAdapter(cmd)
        dataAdapter62.Fill(DT)
        dataAdapter62.Dispose()
        cmd.Dispose()

        cmdText = "SELECT 70 AS INDEKS, '49' AS RBR, 'Plasirano na tržište BD - Drvo' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_DRVO_PL_NEP_BD ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_DRVO_PL_NEP_BD ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_DRVO_PL_NEP_BD ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_DRVO_PL_NEP_BD ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_DRVO_PL_NEP_BD ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_DRVO_PL_NEP_BD ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_DRVO_PL_NEP_BD ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_DRVO_PL_NEP_BD ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_DRVO_PL_NEP_BD ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_DRVO_PL_NEP_BD ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter63 As New SqlDataAdapter(cmd)
        dataAdapter63.Fill(DT)
        dataAdapter63.Dispose()
        cmd.Dispose()

        cmdText = "SELECT 71 AS INDEKS, '50' AS RBR, 'Plasirano na tržište BD - Metal' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_METAL_PL_NEP_BD ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_METAL_PL_NEP_BD ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_METAL_PL_NEP_BD ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_METAL_PL_NEP_BD ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_METAL_PL_NEP_BD ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_METAL_PL_NEP_BD ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_METAL_PL_NEP_BD ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_METAL_PL_NEP_BD ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_METAL_PL_NEP_BD ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_METAL_PL_NEP_BD ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA')  " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter64 As New SqlDataAdapter(cmd)
        dataAdapter64.Fill(DT)
        dataAdapter64.Dispose()
        cmd.Dispose()

        cmdText = "SELECT 72 AS INDEKS, '51' AS RBR, 'Plasirano na tržište BD - Višeslojni' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_KOMPOZIT_PL_NEP_BD ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_KOMPOZIT_PL_NEP_BD ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_KOMPOZIT_PL_NEP_BD ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_KOMPOZIT_PL_NEP_BD ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_KOMPOZIT_PL_NEP_BD ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_KOMPOZIT_PL_NEP_BD ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_KOMPOZIT_PL_NEP_BD ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_KOMPOZIT_PL_NEP_BD ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_KOMPOZIT_PL_NEP_BD ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_KOMPOZIT_PL_NEP_BD ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA')  " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter65 As New SqlDataAdapter(cmd)
        dataAdapter65.Fill(DT)
        dataAdapter65.Dispose()
        cmd.Dispose()

        cmdText = "SELECT 73 AS INDEKS, '52' AS RBR, 'Plasirano na tržište BD - Mješani' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_MJESANI_PL_NEP_BD ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_MJESANI_PL_NEP_BD ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_MJESANI_PL_NEP_BD ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_MJESANI_PL_NEP_BD ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_MJESANI_PL_NEP_BD ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_MJESANI_PL_NEP_BD ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_MJESANI_PL_NEP_BD ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_MJESANI_PL_NEP_BD ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_MJESANI_PL_NEP_BD ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_MJESANI_PL_NEP_BD ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA')  " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter66 As New SqlDataAdapter(cmd)
        dataAdapter66.Fill(DT)
        dataAdapter66.Dispose()
        cmd.Dispose()

        cmdText = "SELECT 74 AS INDEKS, '53' AS RBR, 'Plasirano na tržište BD - Staklo' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_STAKLO_PL_NEP_BD ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_STAKLO_PL_NEP_BD ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_STAKLO_PL_NEP_BD ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_STAKLO_PL_NEP_BD ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_STAKLO_PL_NEP_BD ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_STAKLO_PL_NEP_BD ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_STAKLO_PL_NEP_BD ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_STAKLO_PL_NEP_BD ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_STAKLO_PL_NEP_BD ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_STAKLO_PL_NEP_BD ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA')  " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter67 As New SqlDataAdapter(cmd)
        dataAdapter67.Fill(DT)
        dataAdapter67.Dispose()
        cmd.Dispose()

        ' INDEKS 75 and RBR '54' end the BD group, the last of the three placement groups.
        cmdText = "SELECT 75 AS INDEKS, '54' AS RBR, 'Plasirano na tržište BD - Onečišćeno opasnim materijama' AS NAZIV, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_OPASNI_PL_NEP_BD ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_OPASNI_PL_NEP_BD ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_OPASNI_PL_NEP_BD ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_OPASNI_PL_NEP_BD ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_OPASNI_PL_NEP_BD ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_OPASNI_PL_NEP_BD ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_OPASNI_PL_NEP_BD ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_OPASNI_PL_NEP_BD ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_OPASNI_PL_NEP_BD ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_OPASNI_PL_NEP_BD ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA')  " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter68 As New SqlDataAdapter(cmd)
        dataAdapter68.Fill(DT)
        dataAdapter68.Dispose()
        cmd.Dispose()

        ' The general fee row sums A_OPCA_KM with no join and no operator condition. It covers the
        ' same rows as row 1, whatever their city or operator.
        cmdText = "SELECT 76 AS INDEKS, '55' AS RBR, 'UKUPNO PRIKUPLJENO OPĆE NAKNADE' AS NAZIV, "
        ' Example: 2014 rows with 100.00, 250.50 and NULL in A_OPCA_KM give G2014 = 350.50.
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_OPCA_KM ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_OPCA_KM ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_OPCA_KM ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_OPCA_KM ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_OPCA_KM ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_OPCA_KM ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_OPCA_KM ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_OPCA_KM ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_OPCA_KM ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_OPCA_KM ELSE 0.00 END) AS G2021 "
        ' Without the city join, the fee totals include obligors that the region rows and every
        ' placement row leave out for lack of a matching city.
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter69 As New SqlDataAdapter(cmd)
        dataAdapter69.Fill(DT)
        dataAdapter69.Dispose()
        cmd.Dispose()

        ' The special fee row sums A_KM over the same rows as the general fee row. A NULL fee is
        ' skipped by SUM in the same way as a NULL material value.
        cmdText = "SELECT 77 AS INDEKS, '56' AS RBR, 'UKUPNO PRIKUPLJENO POSEBNE NAKNADE' AS NAZIV, "
        ' Example: 2020 rows with 40.00 and 60.00 in A_KM give G2020 = 100.00 here, independent of
        ' the A_OPCA_KM figures in the row above.
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2012 THEN A_KM ELSE 0.00 END) AS G2012, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2013 THEN A_KM ELSE 0.00 END) AS G2013, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2014 THEN A_KM ELSE 0.00 END) AS G2014, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2015 THEN A_KM ELSE 0.00 END) AS G2015, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2016 THEN A_KM ELSE 0.00 END) AS G2016, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2017 THEN A_KM ELSE 0.00 END) AS G2017, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2018 THEN A_KM ELSE 0.00 END) AS G2018, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2019 THEN A_KM ELSE 0.00 END) AS G2019, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2020 THEN A_KM ELSE 0.00 END) AS G2020, "
        cmdText = cmdText & " SUM(CASE WHEN WBCODE=2021 THEN A_KM ELSE 0.00 END) AS G2021 "
        cmdText = cmdText & " FROM dbo.tblTenderiKupci "
        cmdText = cmdText & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='AA') " & vbNewLine
        cmdText = cmdText & " AND ISNULL(dbo.tblTenderiKupci.Z_STATUS,'')<>'4B. Izdato Rješenje operatoru sistema' "

        cmd = New SqlCommand(cmdText, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dataAdapter70 As New SqlDataAdapter(cmd)
        ' This is the last Fill. When it returns, DT holds every row the report receives, in the
        ' order the seventy-one queries ran.
        dataAdapter70.Fill(DT)
        dataAdapter70.Dispose()
        cmd.Dispose()

        ' DT now holds, in call order, 6 header rows, 56 fixed aggregate rows and nine rows per
        ' operator name: one for 2A and one for each of the eight per-operator materials. Example:
        ' with at least one base row and 3 operators whose rows all have a matching city, DT has
        ' 62 + 27 = 89 rows. With no base rows at all, the header and grouped queries add nothing,
        ' and only the 56 aggregate rows remain, their year cells DBNull. A table added with an
        ' empty TableName is given a default name by the DataSet.
        DS.Tables.Add(DT)
        ' The names INDEKS, RBR, NAZIV and G2012 to G2021 are the only shape this method gives the
        ' rows in DS. Fill adds unknown columns by default, so a name misspelled or added in one
        ' query creates an extra column, left DBNull in all other rows, rather than raising an
        ' error.
        OpenReport("Ambalaza_Statistika_AA", DS, "", "", "", "", "", "", "", "", "", "", "")
        ' DS is disposed as soon as OpenReport returns. DT is not disposed on its own and is
        ' reachable only through DS from here on.
        DS.Dispose()
    End Sub

End Class
