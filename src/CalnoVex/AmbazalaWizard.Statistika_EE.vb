Partial Public Class AmbazalaWizard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the half-yearly EE statistics table by running one query per report line or block of
    ''' lines and appending each result to tmpDT. It then opens the report on that table. Every
    ''' query filters tblTenderiKupci on VRSTA = 1 and A_KAT_OTPAD = 'EE'. Each G column is one year
    ''' from WBCODE (2013–2021) and one half from E_POLUGOD (1 or 2). Adding a year means adding
    ''' both of its half-year columns, with matching names, to every query, the heading rows
    ''' included.
    ''' </summary>
    Private Sub Statistika_EE()
        ' strSQL is reset by a plain assignment at the start of every block and only appended to
        ' within that block, so no text carries over from one query to the next. Each fragment
        ' either starts with a space or follows one that ends with a space. That keeps keywords,
        ' names and literals apart when the pieces are joined.
        Dim strSQL As String
        ' Only one SqlCommand exists at a time. Each block assigns a fresh one to this variable,
        ' uses it for a single Fill and disposes it before the next block builds its own.
        Dim tmpSQLCmd As SqlClient.SqlCommand
        ' tmpDS stays empty while the queries run. It receives tmpDT once, after the last Fill,
        ' and it is the object handed to OpenReport.
        Dim tmpDS As New DataSet
        ' tmpDT is the one table that collects every line of the report. It starts with no columns
        ' and no rows. The first Fill gives it its schema, and every later Fill only appends rows
        ' to it.
        Dim tmpDT As New DataTable
        ' Like tmpSQLCmd, the adapter is recreated for each block. It is used only for Fill
        ' through its SelectCommand. No insert, update or delete command is ever set, so this
        ' method writes nothing back to the database.
        Dim tmpSDA As SqlClient.SqlDataAdapter

        ' Set before the first of about thirty queries, which run one after another inside this
        ' method.
        Cursor.Current = Cursors.WaitCursor

        ' Heading row. Every column is a literal, so TOP 1 without ORDER BY returns the same
        ' values whichever record the server picks. The FROM and WHERE only decide whether the
        ' heading appears at all. If no record has VRSTA = 1 and A_KAT_OTPAD = 'EE', this query
        ' returns nothing and the heading is missing. The ungrouped totals below still return
        ' their one row each.
        strSQL = "SELECT TOP 1 0 AS INDEKS, '-' AS RBR, 'PODACI O OBVEZNICIMA' AS NAZIV, "
        ' RAZRED and JM stay '-' in every row that is not split by device class. Only the class
        ' blocks 7A to 11B put 'Razred ' text into RAZRED and a unit label into JM. As with the G
        ' columns, this heading's literals make both columns text in tmpDT.
        strSQL = strSQL & " '-' AS RAZRED, '-' AS JM, "
        ' G2013_1 is the first of eighteen period columns: nine years with two halves each, first
        ' half before second half. Their order in tmpDT is fixed here by the heading query. Later
        ' queries are matched by name, so the order in which they list their columns does not
        ' change the layout.
        strSQL = strSQL & " '-' AS G2013_1, "
        strSQL = strSQL & " '-' AS G2013_2, "
        strSQL = strSQL & " '-' AS G2014_1, "
        strSQL = strSQL & " '-' AS G2014_2, "
        strSQL = strSQL & " '-' AS G2015_1, "
        strSQL = strSQL & " '-' AS G2015_2, "
        strSQL = strSQL & " '-' AS G2016_1, "
        strSQL = strSQL & " '-' AS G2016_2, "
        strSQL = strSQL & " '-' AS G2017_1, "
        strSQL = strSQL & " '-' AS G2017_2, "
        strSQL = strSQL & " '-' AS G2018_1, "
        strSQL = strSQL & " '-' AS G2018_2, "
        strSQL = strSQL & " '-' AS G2019_1, "
        strSQL = strSQL & " '-' AS G2019_2, "
        strSQL = strSQL & " '-' AS G2020_1, "
        strSQL = strSQL & " '-' AS G2020_2, "
        strSQL = strSQL & " '-' AS G2021_1, "
        ' G2021_2 is the last select column and so the only one without a trailing comma, because
        ' the FROM fragment comes next. Adding a later year means putting a comma here and leaving
        ' it off the new last column, in each of the queries.
        strSQL = strSQL & " '-' AS G2021_2 "
        ' The heading reads tblTenderiKupci only as a gate. None of the table's columns appear in
        ' its result.
        strSQL = strSQL & " FROM dbo.tblTenderiKupci "
        ' This WHERE is the base filter that every query in the method repeats. A change to which
        ' records the report covers has to be made in every WHERE clause. Otherwise some rows will
        ' describe a different set of records than others.
        strSQL = strSQL & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine

        ' Each block repeats the same steps. The command and adapter are disposed after their
        ' Fill, while tmpDT stays and keeps collecting rows. Fill opens the connection itself if
        ' it is closed and closes it again afterwards. A connection that is already open is left
        ' open.
        tmpSQLCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        ' Text is already the default CommandType of a new SqlCommand, so this line restates it.
        ' No parameters are attached; every value the query uses is written into the SQL text.
        tmpSQLCmd.CommandType = CommandType.Text
        ' The adapter keeps the command as its SelectCommand, which is the command Fill runs.
        tmpSDA = New SqlClient.SqlDataAdapter(tmpSQLCmd)
        ' This first Fill creates the columns of tmpDT, and it takes their types from this heading
        ' query. Every G column here is the text literal '-', so each G column becomes a string
        ' column. The counts and sums that later queries fill in are converted to text when they
        ' land in those columns. Anything that sorts, totals or formats the G columns downstream
        ' is therefore working with strings. Making this query return numbers instead would change
        ' the type of every G column for the whole report.
        tmpSDA.Fill(tmpDT)
        ' Neither the adapter nor the command is used after this Fill. Both variables are
        ' overwritten by the next block.
        tmpSDA.Dispose()
        ' Disposing the command leaves tmpDT untouched; the rows already filled remain in the
        ' table.
        tmpSQLCmd.Dispose()

        ' With no GROUP BY, this aggregate returns exactly one row even when no record matches.
        ' SUM over no rows is NULL, so a period with no records shows DBNull, not 0. The count is
        ' of records in tblTenderiKupci per year and half, not of distinct companies. A company
        ' with two records for the same WBCODE and E_POLUGOD adds 2. Records whose WBCODE is
        ' outside 2013–2021, or whose E_POLUGOD is not 1 or 2, pass the WHERE but fall into no
        ' column.
        strSQL = "SELECT 1 AS INDEKS, '1' AS RBR, 'Ukupan Broj obveznika uključenih u sistem' AS NAZIV, "
        ' In every query INDEKS is a number and RBR is text. The heading's literal 0 gives tmpDT a
        ' numeric INDEKS column. RBR keeps labels such as '2A' and '7Da' that a number could not
        ' hold.
        strSQL = strSQL & " '-' AS RAZRED, '-' AS JM, "
        ' SUM of CASE … THEN 1 ELSE 0 counts matching records per column. This turns one pass over
        ' the table into a row with one count for each year and half.
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2013 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2013_1, "
        ' Each CASE needs both the year and the half to match. Example: a record with WBCODE 2013
        ' and E_POLUGOD 2 adds 1 to G2013_2 and 0 to the other seventeen columns. No record is
        ' therefore counted in more than one column of a row.
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2013 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2013_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2014 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2014_1, "
        ' The eighteen CASE columns do not depend on one another, so all of them are computed in
        ' the same pass over the records that pass the WHERE clause.
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2014 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2014_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2015 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2015_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2015 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2015_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2016 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2016_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2016 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2016_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2017 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2017_1, "
        ' A change to the CASE test, for example to read the half from a different field, has to
        ' be repeated in all eighteen columns of this query and in every other block. Otherwise
        ' the periods stop meaning the same thing from row to row.
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2017 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2017_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2018 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2018_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2018 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2018_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2019 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2019_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2019 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2019_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2020 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2020_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2020 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2020_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2021 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2021_1, "
        ' A period with no records at all still comes back in row 1 and shows 0, as long as some
        ' EE record exists in another period. The ELSE 0 branch gives every matching record a
        ' value for every column.
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2021 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2021_2 "
        ' Row 1 reads tblTenderiKupci alone, with no join. A record is counted here even if it has
        ' no lines in tblTenderiKupciEE or its LocationID matches no city.
        strSQL = strSQL & " FROM dbo.tblTenderiKupci "
        strSQL = strSQL & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine

        ' This block, like every block below, uses the same create, Fill and dispose steps as the
        ' first one. Only the SQL text differs.
        tmpSQLCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        tmpSQLCmd.CommandType = CommandType.Text
        tmpSDA = New SqlClient.SqlDataAdapter(tmpSQLCmd)
        ' Fill into a table that already has columns appends rows and matches result columns by
        ' name. Every query in this method must therefore keep exactly the same aliases: INDEKS,
        ' RBR, NAZIV, RAZRED, JM and G2013_1 through G2021_2. A misspelt alias is added as an
        ' extra column instead of filling the intended one. tmpDT has no primary key, so no rows
        ' are merged or replaced. Rows stay in the order the queries run, and that order is the
        ' order of lines in the report.
        tmpSDA.Fill(tmpDT)
        ' No Try block surrounds the queries. An exception from any Fill leaves the method at
        ' once, so no later rows are added and OpenReport is not reached.
        tmpSDA.Dispose()
        tmpSQLCmd.Dispose()

        ' One row per distinct non-empty A_PREN_NAZIV, with ' - ' placed before the name. The
        ' ISNULL test treats NULL and empty text alike. If no record has a name, this block adds
        ' no rows at all. The query has no ORDER BY, so the operator rows come in whatever order
        ' the server returns them.
        strSQL = "SELECT 2 AS INDEKS, '2A' AS RBR, N' - ' + A_PREN_NAZIV AS NAZIV, "
        ' The prefix is joined to the name in the SELECT list. The WHERE clause drops NULL names,
        ' so the concatenation never meets a NULL and NAZIV is filled in every row of this block.
        strSQL = strSQL & " '-' AS RAZRED, '-' AS JM, "
        ' Each 2A row uses the same CASE columns as row 1, but counts only the records that carry
        ' its operator name. Example: a name with two records in 2015 first half and one in 2016
        ' second half gets 2 in G2015_1, 1 in G2016_2 and 0 in the rest.
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2013 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2013_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2013 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2013_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2014 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2014_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2014 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2014_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2015 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2015_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2015 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2015_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2016 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2016_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2016 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2016_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2017 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2017_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2017 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2017_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2018 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2018_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2018 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2018_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2019 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2019_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2019 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2019_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2020 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2020_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2020 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2020_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2021 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2021_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2021 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2021_2 "
        strSQL = strSQL & " FROM dbo.tblTenderiKupci "
        ' Every row of this block has INDEKS 2 and RBR '2A'; only NAZIV tells one operator's row
        ' from another. The trailing vbNewLine separates the WHERE clause from GROUP BY in the SQL
        ' text and has no other effect.
        strSQL = strSQL & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') AND (ISNULL(A_PREN_NAZIV,N''))<>N'' " & vbNewLine
        ' Grouping follows the column's collation. SQL Server ignores trailing spaces when it
        ' compares text. Names that compare equal under the collation, and names that differ only
        ' in trailing spaces, therefore fall into a single row that carries one of the stored
        ' spellings.
        strSQL = strSQL & " GROUP BY A_PREN_NAZIV "

        tmpSQLCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        tmpSQLCmd.CommandType = CommandType.Text
        tmpSDA = New SqlClient.SqlDataAdapter(tmpSQLCmd)
        ' The operator rows are appended after row 1 and before row 3, however many there are. A
        ' run with ten distinct names adds ten rows here.
        tmpSDA.Fill(tmpDT)
        tmpSDA.Dispose()
        tmpSQLCmd.Dispose()

        ' Row 3 takes exactly the records that row 2A leaves out: those whose A_PREN_NAZIV is NULL
        ' or empty. In every column, row 1 therefore equals row 3 plus the sum of all 2A rows.
        ' Example: 10 records for 2015 first half, 3 under one operator name and 2 under another.
        ' That gives 2A rows of 3 and 2, and row 3 of 5.
        strSQL = "SELECT 3 AS INDEKS, '3' AS RBR, 'Broj obveznika koji je dostavio izvještaj u FOND' AS NAZIV, "
        ' Row 3 has no GROUP BY, so it always returns its one row. If every EE record carries an
        ' operator name, no record passes the WHERE and every column is NULL. A period without
        ' nameless records, while other periods have some, shows 0.
        strSQL = strSQL & " '-' AS RAZRED, '-' AS JM, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2013 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2013_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2013 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2013_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2014 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2014_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2014 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2014_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2015 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2015_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2015 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2015_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2016 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2016_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2016 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2016_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2017 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2017_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2017 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2017_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2018 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2018_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2018 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2018_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2019 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2019_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2019 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2019_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2020 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2020_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2020 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2020_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2021 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2021_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2021 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2021_2 "
        ' Row 3 reads only tblTenderiKupci, like rows 1 and 2A. Nameless records without class
        ' lines or without a known city are still counted.
        strSQL = strSQL & " FROM dbo.tblTenderiKupci "
        ' This fragment ends without vbNewLine. The AND that follows is kept apart by its own
        ' leading space.
        strSQL = strSQL & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') "
        ' SQL Server pads text with spaces when comparing it, so a name made only of spaces also
        ' equals N'' here. Such a record is counted in row 3 and not in 2A, which keeps the two
        ' rows disjoint.
        strSQL = strSQL & " AND (ISNULL(A_PREN_NAZIV,N''))=N'' "

        tmpSQLCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        tmpSQLCmd.CommandType = CommandType.Text
        tmpSDA = New SqlClient.SqlDataAdapter(tmpSQLCmd)
        tmpSDA.Fill(tmpDT)
        tmpSDA.Dispose()
        tmpSQLCmd.Dispose()

        ' Region rows 4 to 6 are the only counts that join to tblGradovi.
        strSQL = "SELECT 4 AS INDEKS, '4' AS RBR, 'Broj obveznika sa sjedištem u FBiH' AS NAZIV, "
        ' The label names FBiH, but the query defines this row by exclusion from the two other
        ' region codes, through the test below.
        strSQL = strSQL & " '-' AS RAZRED, '-' AS JM, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2013 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2013_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2013 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2013_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2014 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2014_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2014 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2014_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2015 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2015_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2015 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2015_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2016 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2016_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2016 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2016_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2017 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2017_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2017 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2017_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2018 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2018_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2018 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2018_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2019 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2019_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2019 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2019_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2020 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2020_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2020 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2020_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2021 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2021_1, "
        ' The counting columns are the same as in row 1. Only the FROM and WHERE below change
        ' which records reach them.
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2021 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2021_2 "
        ' The INNER JOIN drops records whose LocationID has no match in tblGradovi. Such records
        ' are counted in row 1 but in none of rows 4, 5 and 6. Rows 4 + 5 + 6 can therefore add up
        ' to less than row 1.
        strSQL = strSQL & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        ' A NULL REGIJA makes both <> tests unknown, so such records are left out here and also
        ' from rows 5 and 6. Row 4 takes every region code other than 'RS' and 'BD'. A new region
        ' code is counted in this row, not in a row of its own.
        strSQL = strSQL & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') AND (REGIJA<>'RS') AND (REGIJA<>'BD') " & vbNewLine

        ' The join and the region test run entirely on the server, so tmpDT receives just the one
        ' counted row from this block.
        tmpSQLCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        tmpSQLCmd.CommandType = CommandType.Text
        tmpSDA = New SqlClient.SqlDataAdapter(tmpSQLCmd)
        ' The single row of row 4 lands directly after row 3 in tmpDT, since no operator or class
        ' rows lie between them.
        tmpSDA.Fill(tmpDT)
        tmpSDA.Dispose()
        tmpSQLCmd.Dispose()

        ' Counts records whose city has REGIJA 'RS'. Matching follows the database collation.
        strSQL = "SELECT 5 AS INDEKS, '5' AS RBR, 'Broj obveznika sa sjedištem u RS' AS NAZIV, "
        ' Row 5 uses the same join as row 4, with one equality test on REGIJA in place of the two
        ' inequality tests.
        strSQL = strSQL & " '-' AS RAZRED, '-' AS JM, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2013 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2013_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2013 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2013_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2014 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2014_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2014 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2014_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2015 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2015_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2015 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2015_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2016 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2016_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2016 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2016_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2017 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2017_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2017 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2017_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2018 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2018_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2018 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2018_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2019 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2019_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2019 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2019_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2020 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2020_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2020 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2020_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2021 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2021_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2021 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2021_2 "
        ' A record is counted once for each tblGradovi row whose GradID equals its LocationID. The
        ' region rows therefore equal record counts only while each GradID matches at most one
        ' city row.
        strSQL = strSQL & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        ' Example for one period: ten EE records. Six are in cities with a region code other than
        ' 'RS' and 'BD', two in 'RS' cities, one in a 'BD' city, and one has a LocationID that
        ' matches no city. Rows 4, 5 and 6 show 6, 2 and 1, while row 1 shows 10.
        strSQL = strSQL & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') AND (REGIJA='RS') " & vbNewLine

        tmpSQLCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        tmpSQLCmd.CommandType = CommandType.Text
        tmpSDA = New SqlClient.SqlDataAdapter(tmpSQLCmd)
        tmpSDA.Fill(tmpDT)
        tmpSDA.Dispose()
        tmpSQLCmd.Dispose()

        ' Counts records whose city has REGIJA 'BD'. Matching follows the database collation.
        strSQL = "SELECT 6 AS INDEKS, '6' AS RBR, 'Broj obveznika sa sjedištem u BD' AS NAZIV, "
        ' Like rows 4 and 5, row 6 has no GROUP BY, so it appears even when no record passes its
        ' WHERE clause. Its columns are then NULL, not 0.
        strSQL = strSQL & " '-' AS RAZRED, '-' AS JM, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2013 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2013_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2013 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2013_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2014 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2014_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2014 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2014_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2015 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2015_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2015 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2015_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2016 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2016_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2016 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2016_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2017 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2017_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2017 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2017_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2018 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2018_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2018 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2018_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2019 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2019_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2019 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2019_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2020 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2020_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2020 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2020_2, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2021 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2021_1, "
        strSQL = strSQL & " SUM(CASE WHEN WBCODE=2021 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2021_2 "
        strSQL = strSQL & " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        ' REGIJA is written without a table name, so it has to belong to only one of the two
        ' joined tables. A column of the same name in the other table would make all three region
        ' queries fail as ambiguous.
        strSQL = strSQL & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') AND (REGIJA='BD') " & vbNewLine

        tmpSQLCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        tmpSQLCmd.CommandType = CommandType.Text
        tmpSDA = New SqlClient.SqlDataAdapter(tmpSQLCmd)
        tmpSDA.Fill(tmpDT)
        tmpSDA.Dispose()
        tmpSQLCmd.Dispose()

        ' Heading for the quantity blocks 7A to 7Db. It appears only when at least one EE record
        ' exists.
        strSQL = "SELECT TOP 1 7 AS INDEKS, '-' AS RBR, 'UKUPNA KOLIČINA UREĐAJA U BiH' AS NAZIV, "
        ' INDEKS never falls from one block to the next: 0 to 6, then 7 for this heading, 8 and 9
        ' for the class blocks and 10 to 25 after them. Sorting by INDEKS alone would keep the
        ' blocks in Fill order, but not the order of the rows that share an index.
        strSQL = strSQL & " '-' AS RAZRED, '-' AS JM, "
        strSQL = strSQL & " '-' AS G2013_1, "
        ' Headings are the only rows whose period columns hold '-'. Together with RBR '-', this
        ' sets them apart from data rows in tmpDT.
        strSQL = strSQL & " '-' AS G2013_2, "
        strSQL = strSQL & " '-' AS G2014_1, "
        strSQL = strSQL & " '-' AS G2014_2, "
        strSQL = strSQL & " '-' AS G2015_1, "
        strSQL = strSQL & " '-' AS G2015_2, "
        strSQL = strSQL & " '-' AS G2016_1, "
        strSQL = strSQL & " '-' AS G2016_2, "
        strSQL = strSQL & " '-' AS G2017_1, "
        strSQL = strSQL & " '-' AS G2017_2, "
        strSQL = strSQL & " '-' AS G2018_1, "
        strSQL = strSQL & " '-' AS G2018_2, "
        strSQL = strSQL & " '-' AS G2019_1, "
        strSQL = strSQL & " '-' AS G2019_2, "
        strSQL = strSQL & " '-' AS G2020_1, "
        strSQL = strSQL & " '-' AS G2020_2, "
        strSQL = strSQL & " '-' AS G2021_1, "
        strSQL = strSQL & " '-' AS G2021_2 "
        strSQL = strSQL & " FROM dbo.tblTenderiKupci "
        ' If EE records exist but none has a line in tblTenderiKupciEE, this heading still
        ' appears, with no class rows under it.
        strSQL = strSQL & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine

        tmpSQLCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        tmpSQLCmd.CommandType = CommandType.Text
        tmpSDA = New SqlClient.SqlDataAdapter(tmpSQLCmd)
        tmpSDA.Fill(tmpDT)
        tmpSDA.Dispose()
        tmpSQLCmd.Dispose()

        ' Rows 7A, 7B and 7C all carry INDEKS 8, and 7Da and 7Db both carry INDEKS 9. Within one
        ' index only RBR tells the blocks apart. Rows 8A and 8B, by contrast, have their own
        ' indexes, 11 and 12.
        strSQL = "SELECT 8 AS INDEKS, '7A' AS RBR, 'Uvezeno u BiH' AS NAZIV, "
        ' 'Razred ' + RazredID is string concatenation, which needs RazredID to be a character
        ' column. With a numeric column, SQL Server tries to convert 'Razred ' to a number and the
        ' query fails. A NULL RazredID gives a NULL RAZRED. All such lines then fall into one
        ' group with a NULL class.
        strSQL = strSQL & " 'Razred ' + dbo.tblTenderiKupciEE.RazredID AS RAZRED, 'kom/kg' AS JM,  " & vbNewLine
        ' ELSE 0.00 turns periods without lines into 0 instead of NULL inside a class row that
        ' exists. A line whose Uvezeno is NULL adds nothing to SUM. A class whose lines in some
        ' period are all NULL shows NULL there.
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2013_1,  " & vbNewLine
        ' These blocks write WBCode, while rows 1 to 6 write WBCODE; both name one column only
        ' under a case-insensitive collation. WBCode and E_POLUGOD carry no table prefix. Each
        ' must therefore belong to only one of the joined tables, or the query fails as ambiguous.
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2013_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2014_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2014_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2015_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2015_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2016_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2016_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2017_1,  " & vbNewLine
        ' Example for one class in 2017 second half: lines with Uvezeno 30, 0 and 12 give 42 in
        ' G2017_2. Lines of the same class from other periods add 0.00 here through the ELSE
        ' branch.
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2017_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2018_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2018_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2019_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2019_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2020_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2020_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2021_1,  " & vbNewLine
        ' As in the heading, the final G column has no trailing comma because the FROM fragment
        ' follows.
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2021_2  " & vbNewLine
        ' The join is split across two fragments. INNER JOIN ends this one, and the next begins
        ' with the joined table and its ON condition.
        strSQL = strSQL & " FROM dbo.tblTenderiKupci INNER JOIN " & vbNewLine
        ' The INNER JOIN keeps only records that have at least one line in tblTenderiKupciEE. A
        ' record with several lines in the same class adds all of them to that class.
        strSQL = strSQL & " dbo.tblTenderiKupciEE ON dbo.tblTenderiKupci.TenderID = dbo.tblTenderiKupciEE.TenderID " & vbNewLine
        ' VRSTA and A_KAT_OTPAD are fields of tblTenderiKupci, as row 1 shows. All class lines of
        ' one record therefore pass or fail this filter together.
        strSQL = strSQL & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine
        ' Grouping is by the built text, not by RazredID itself, and it spans all years. A class
        ' gets a row as soon as it has one line in any period, and shows 0 in the periods where it
        ' has none.
        strSQL = strSQL & " GROUP BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine
        ' The sort is textual, so 'Razred 10' comes before 'Razred 2' once class IDs have more
        ' than one digit. This ORDER BY orders only the rows of this query. Where they sit in
        ' tmpDT is set by the order of the Fill calls.
        strSQL = strSQL & " ORDER BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine

        ' The rows of this block arrive in tmpDT in the order of its ORDER BY. They follow the
        ' heading with INDEKS 7 and come before the rows of 7B.
        tmpSQLCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        tmpSQLCmd.CommandType = CommandType.Text
        tmpSDA = New SqlClient.SqlDataAdapter(tmpSQLCmd)
        tmpSDA.Fill(tmpDT)
        tmpSDA.Dispose()
        tmpSQLCmd.Dispose()

        ' Same shape as 7A, summing Proizvedeno. Each block only shows its own raw sums. No
        ' balance between imported, produced and exported is worked out here.
        strSQL = "SELECT 8 AS INDEKS, '7B' AS RBR, 'Proizvedeno u BiH' AS NAZIV, "
        ' 7A, 7B, 7C, 7Da, 7Db, 10A, 10B, 11A and 11B share the same FROM, WHERE and GROUP BY.
        ' Each of them returns the same set of class rows in the same order; only the summed
        ' column and the labels differ.
        strSQL = strSQL & " 'Razred ' + dbo.tblTenderiKupciEE.RazredID AS RAZRED, 'kom/kg' AS JM,  " & vbNewLine
        ' Example: a class with Proizvedeno 5 on one line in 2014 first half and 7 on another line
        ' in the same half shows 12 in G2014_1. It shows 0 in each period where it has no lines.
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2013_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2013_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2014_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2014_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2015_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2015_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2016_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2016_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2017_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2017_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2018_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2018_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2019_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2019_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2020_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2020_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2021_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2021_2  " & vbNewLine
        strSQL = strSQL & " FROM dbo.tblTenderiKupci INNER JOIN " & vbNewLine
        strSQL = strSQL & " dbo.tblTenderiKupciEE ON dbo.tblTenderiKupci.TenderID = dbo.tblTenderiKupciEE.TenderID " & vbNewLine
        strSQL = strSQL & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine
        strSQL = strSQL & " GROUP BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine
        ' The grouping and ordering match 7A, so a class sits at the same position within 7B as
        ' within 7A.
        strSQL = strSQL & " ORDER BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine

        tmpSQLCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        tmpSQLCmd.CommandType = CommandType.Text
        tmpSDA = New SqlClient.SqlDataAdapter(tmpSQLCmd)
        tmpSDA.Fill(tmpDT)
        tmpSDA.Dispose()
        tmpSQLCmd.Dispose()

        ' Same shape as 7A, summing Izvezeno.
        strSQL = "SELECT 8 AS INDEKS, '7C' AS RBR, 'Izvezeno iz BiH' AS NAZIV, "
        ' Row 7C reuses INDEKS 8. Rows of 7A, 7B and 7C for one class share INDEKS and RAZRED and
        ' differ only in RBR and NAZIV.
        strSQL = strSQL & " 'Razred ' + dbo.tblTenderiKupciEE.RazredID AS RAZRED, 'kom/kg' AS JM,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Izvezeno ELSE 0.00 END) AS G2013_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Izvezeno ELSE 0.00 END) AS G2013_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Izvezeno ELSE 0.00 END) AS G2014_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Izvezeno ELSE 0.00 END) AS G2014_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Izvezeno ELSE 0.00 END) AS G2015_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Izvezeno ELSE 0.00 END) AS G2015_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Izvezeno ELSE 0.00 END) AS G2016_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Izvezeno ELSE 0.00 END) AS G2016_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Izvezeno ELSE 0.00 END) AS G2017_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Izvezeno ELSE 0.00 END) AS G2017_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Izvezeno ELSE 0.00 END) AS G2018_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Izvezeno ELSE 0.00 END) AS G2018_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Izvezeno ELSE 0.00 END) AS G2019_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Izvezeno ELSE 0.00 END) AS G2019_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Izvezeno ELSE 0.00 END) AS G2020_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Izvezeno ELSE 0.00 END) AS G2020_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Izvezeno ELSE 0.00 END) AS G2021_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Izvezeno ELSE 0.00 END) AS G2021_2  " & vbNewLine
        strSQL = strSQL & " FROM dbo.tblTenderiKupci INNER JOIN " & vbNewLine
        strSQL = strSQL & " dbo.tblTenderiKupciEE ON dbo.tblTenderiKupci.TenderID = dbo.tblTenderiKupciEE.TenderID " & vbNewLine
        strSQL = strSQL & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine
        strSQL = strSQL & " GROUP BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine
        strSQL = strSQL & " ORDER BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine

        tmpSQLCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        tmpSQLCmd.CommandType = CommandType.Text
        tmpSDA = New SqlClient.SqlDataAdapter(tmpSQLCmd)
        tmpSDA.Fill(tmpDT)
        tmpSDA.Dispose()
        tmpSQLCmd.Dispose()

        ' Weight counterpart of 7A, labelled kg. It has one row per class, like 7A.
        strSQL = "SELECT 9 AS INDEKS, '7Da' AS RBR, 'Uvezeno u BiH' AS NAZIV, "
        ' 7Da has the same NAZIV text as 7A and the same INDEKS as 7Db. JM 'kg' and RBR are what
        ' set its rows apart, since each value is a quantity multiplied by Tezina.
        strSQL = strSQL & " 'Razred ' + dbo.tblTenderiKupciEE.RazredID AS RAZRED, 'kg' AS JM,  " & vbNewLine
        ' The weight is multiplied line by line before summing, not taken as total weight times
        ' total quantity. Example: lines with Tezina 2.5 × Uvezeno 40 and Tezina 1.2 × Uvezeno 10
        ' give 100 + 12 = 112 kg, not (2.5 + 1.2) × 50 = 185. If either factor is NULL, the
        ' product is NULL and SUM skips that line.
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2013_1,  " & vbNewLine
        ' Example for 2013 second half: a line with Tezina 0.5 and Uvezeno 200 adds 100 kg to its
        ' class. A line of the same class from 2014 adds 0.00 to this column.
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2013_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2014_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2014_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2015_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2015_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2016_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2016_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2017_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2017_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2018_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2018_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2019_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2019_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2020_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2020_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2021_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2021_2  " & vbNewLine
        strSQL = strSQL & " FROM dbo.tblTenderiKupci INNER JOIN " & vbNewLine
        strSQL = strSQL & " dbo.tblTenderiKupciEE ON dbo.tblTenderiKupci.TenderID = dbo.tblTenderiKupciEE.TenderID " & vbNewLine
        strSQL = strSQL & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine
        strSQL = strSQL & " GROUP BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine
        strSQL = strSQL & " ORDER BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine

        tmpSQLCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        tmpSQLCmd.CommandType = CommandType.Text
        tmpSDA = New SqlClient.SqlDataAdapter(tmpSQLCmd)
        tmpSDA.Fill(tmpDT)
        tmpSDA.Dispose()
        tmpSQLCmd.Dispose()

        ' Weight counterpart of 7B: Tezina times Proizvedeno per line, summed per class and
        ' period.
        strSQL = "SELECT 9 AS INDEKS, '7Db' AS RBR, 'Proizvedeno u BiH' AS NAZIV, "
        ' 7Db keeps INDEKS 9 with 7Da and shares its NAZIV text with 7B. For each class, the 7Da
        ' and 7Db rows have the same RAZRED and differ only in RBR and NAZIV.
        strSQL = strSQL & " 'Razred ' + dbo.tblTenderiKupciEE.RazredID AS RAZRED, 'kg' AS JM,  " & vbNewLine
        ' Example: in 2013 first half, one line has Tezina 3 and Proizvedeno 4, another has Tezina
        ' 1.5 and Proizvedeno 10. Their class gets 12 + 15 = 27 kg in G2013_1.
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2013_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2013_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2014_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2014_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2015_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2015_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2016_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2016_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2017_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2017_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2018_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2018_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2019_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2019_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2020_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2020_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2021_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2021_2  " & vbNewLine
        strSQL = strSQL & " FROM dbo.tblTenderiKupci INNER JOIN " & vbNewLine
        strSQL = strSQL & " dbo.tblTenderiKupciEE ON dbo.tblTenderiKupci.TenderID = dbo.tblTenderiKupciEE.TenderID " & vbNewLine
        strSQL = strSQL & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine
        strSQL = strSQL & " GROUP BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine
        strSQL = strSQL & " ORDER BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine

        tmpSQLCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        tmpSQLCmd.CommandType = CommandType.Text
        tmpSDA = New SqlClient.SqlDataAdapter(tmpSQLCmd)
        tmpSDA.Fill(tmpDT)
        tmpSDA.Dispose()
        tmpSQLCmd.Dispose()

        ' Heading for rows 8A and 8B.
        strSQL = "SELECT TOP 1 10 AS INDEKS, '-' AS RBR, 'KOLIČINA PLASIRANIH UREĐAJA U FBiH - OBVEZNICI KOJI SU U FONDU' AS NAZIV, "
        strSQL = strSQL & " '-' AS RAZRED, '-' AS JM, "
        strSQL = strSQL & " '-' AS G2013_1, "
        strSQL = strSQL & " '-' AS G2013_2, "
        strSQL = strSQL & " '-' AS G2014_1, "
        strSQL = strSQL & " '-' AS G2014_2, "
        strSQL = strSQL & " '-' AS G2015_1, "
        strSQL = strSQL & " '-' AS G2015_2, "
        strSQL = strSQL & " '-' AS G2016_1, "
        strSQL = strSQL & " '-' AS G2016_2, "
        strSQL = strSQL & " '-' AS G2017_1, "
        strSQL = strSQL & " '-' AS G2017_2, "
        strSQL = strSQL & " '-' AS G2018_1, "
        strSQL = strSQL & " '-' AS G2018_2, "
        strSQL = strSQL & " '-' AS G2019_1, "
        strSQL = strSQL & " '-' AS G2019_2, "
        strSQL = strSQL & " '-' AS G2020_1, "
        strSQL = strSQL & " '-' AS G2020_2, "
        strSQL = strSQL & " '-' AS G2021_1, "
        strSQL = strSQL & " '-' AS G2021_2 "
        strSQL = strSQL & " FROM dbo.tblTenderiKupci "
        ' This heading returns its row whenever any EE record exists. That holds even if 8A and 8B
        ' return nothing, for instance when every EE record carries an operator name or no
        ' nameless record has class lines.
        strSQL = strSQL & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine

        tmpSQLCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        tmpSQLCmd.CommandType = CommandType.Text
        tmpSDA = New SqlClient.SqlDataAdapter(tmpSQLCmd)
        tmpSDA.Fill(tmpDT)
        tmpSDA.Dispose()
        tmpSQLCmd.Dispose()

        ' Only records with an empty or NULL A_PREN_NAZIV: the same set that row 3 counts.
        ' Quantities recorded under an operator name go to rows 9A and 9B instead. For one class
        ' and period, 8A plus all 9A rows of that class gives the total PlasiranoFBIH for the
        ' class.
        strSQL = "SELECT 11 AS INDEKS, '8A' AS RBR, 'Uređaji u FBiH - Plarisano na tržište' AS NAZIV, "
        ' 8A groups by class only, so the lines of all nameless records in one class add up in a
        ' single row. Example: two nameless records with class lines of the same class in 2019
        ' first half, holding PlasiranoFBIH 8 and 5, give one row showing 13 in G2019_1.
        strSQL = strSQL & " 'Razred ' + dbo.tblTenderiKupciEE.RazredID AS RAZRED, 'kom/kg' AS JM,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2013_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2013_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2014_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2014_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2015_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2015_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2016_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2016_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2017_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2017_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2018_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2018_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2019_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2019_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2020_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2020_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2021_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2021_2  " & vbNewLine
        strSQL = strSQL & " FROM dbo.tblTenderiKupci INNER JOIN " & vbNewLine
        strSQL = strSQL & " dbo.tblTenderiKupciEE ON dbo.tblTenderiKupci.TenderID = dbo.tblTenderiKupciEE.TenderID " & vbNewLine
        ' The base filter ends here with vbNewLine, and the empty-name test is appended as a
        ' separate fragment.
        strSQL = strSQL & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine
        ' This test keeps 8A and 8B disjoint from 9A and 9B. Dropping it would count operator
        ' quantities twice across the two blocks.
        strSQL = strSQL & " AND (ISNULL(A_PREN_NAZIV,N''))=N'' "
        ' The previous fragment has no vbNewLine. GROUP BY is kept apart from it by its own
        ' leading space.
        strSQL = strSQL & " GROUP BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine
        strSQL = strSQL & " ORDER BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine

        tmpSQLCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        tmpSQLCmd.CommandType = CommandType.Text
        tmpSDA = New SqlClient.SqlDataAdapter(tmpSQLCmd)
        tmpSDA.Fill(tmpDT)
        tmpSDA.Dispose()
        tmpSQLCmd.Dispose()

        ' Weight counterpart of 8A, with the same filter on an empty operator name. A class
        ' present in 8A is present here too, since grouping is the same.
        strSQL = "SELECT 12 AS INDEKS, '8B' AS RBR, 'Uređaji u FBiH - Plarisano na tržište' AS NAZIV, "
        ' Row 8B carries INDEKS 12 and the unit 'kg', but the same NAZIV text as 8A. RBR, INDEKS
        ' and JM are what tell the two blocks apart in tmpDT.
        strSQL = strSQL & " 'Razred ' + dbo.tblTenderiKupciEE.RazredID AS RAZRED, 'kg' AS JM,  " & vbNewLine
        ' Example: a nameless record's line with Tezina 2 and PlasiranoFBIH 9 in 2013 first half
        ' adds 18 kg to its class in G2013_1.
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2013_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2013_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2014_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2014_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2015_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2015_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2016_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2016_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2017_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2017_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2018_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2018_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2019_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2019_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2020_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2020_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2021_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2021_2  " & vbNewLine
        strSQL = strSQL & " FROM dbo.tblTenderiKupci INNER JOIN " & vbNewLine
        strSQL = strSQL & " dbo.tblTenderiKupciEE ON dbo.tblTenderiKupci.TenderID = dbo.tblTenderiKupciEE.TenderID " & vbNewLine
        strSQL = strSQL & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine
        strSQL = strSQL & " AND (ISNULL(A_PREN_NAZIV,N''))=N'' "
        strSQL = strSQL & " GROUP BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine
        strSQL = strSQL & " ORDER BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine

        tmpSQLCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        tmpSQLCmd.CommandType = CommandType.Text
        tmpSDA = New SqlClient.SqlDataAdapter(tmpSQLCmd)
        tmpSDA.Fill(tmpDT)
        tmpSDA.Dispose()
        tmpSQLCmd.Dispose()

        ' Heading for the operator rows 9A and 9B.
        strSQL = "SELECT TOP 1 13 AS INDEKS, '-' AS RBR, 'KOLIČINA PLASIRANIH UREĐAJA U FiH - OPERATER' AS NAZIV, "
        ' Heading INDEKS 13 appears whenever some EE record exists, even when no record carries an
        ' operator name and 9A and 9B come back empty.
        strSQL = strSQL & " '-' AS RAZRED, '-' AS JM, "
        strSQL = strSQL & " '-' AS G2013_1, "
        strSQL = strSQL & " '-' AS G2013_2, "
        strSQL = strSQL & " '-' AS G2014_1, "
        strSQL = strSQL & " '-' AS G2014_2, "
        strSQL = strSQL & " '-' AS G2015_1, "
        strSQL = strSQL & " '-' AS G2015_2, "
        strSQL = strSQL & " '-' AS G2016_1, "
        strSQL = strSQL & " '-' AS G2016_2, "
        strSQL = strSQL & " '-' AS G2017_1, "
        strSQL = strSQL & " '-' AS G2017_2, "
        strSQL = strSQL & " '-' AS G2018_1, "
        strSQL = strSQL & " '-' AS G2018_2, "
        strSQL = strSQL & " '-' AS G2019_1, "
        strSQL = strSQL & " '-' AS G2019_2, "
        strSQL = strSQL & " '-' AS G2020_1, "
        strSQL = strSQL & " '-' AS G2020_2, "
        strSQL = strSQL & " '-' AS G2021_1, "
        strSQL = strSQL & " '-' AS G2021_2 "
        strSQL = strSQL & " FROM dbo.tblTenderiKupci "
        strSQL = strSQL & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine

        tmpSQLCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        tmpSQLCmd.CommandType = CommandType.Text
        tmpSDA = New SqlClient.SqlDataAdapter(tmpSQLCmd)
        tmpSDA.Fill(tmpDT)
        tmpSDA.Dispose()
        tmpSQLCmd.Dispose()

        ' NAZIV carries the operator as 'Operater ' + A_PREN_NAZIV, and RAZRED carries the class.
        ' A change to one of these expressions has to be made in 9B as well, or the two blocks
        ' will label the same data differently.
        strSQL = "SELECT 14 AS INDEKS, '9A' AS RBR, 'Operater ' + A_PREN_NAZIV AS NAZIV, "
        ' Example: operators X and Y both have class 1 lines, and X also has class 2 lines. That
        ' gives three 9A rows: two for class 1 and one for class 2. Each row sums that operator's
        ' PlasiranoFBIH for that class in each period.
        strSQL = strSQL & " 'Razred ' + dbo.tblTenderiKupciEE.RazredID AS RAZRED, 'kom/kg' AS JM,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2013_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2013_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2014_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2014_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2015_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2015_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2016_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2016_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2017_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2017_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2018_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2018_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2019_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2019_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2020_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2020_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2021_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2021_2  " & vbNewLine
        strSQL = strSQL & " FROM dbo.tblTenderiKupci INNER JOIN " & vbNewLine
        strSQL = strSQL & " dbo.tblTenderiKupciEE ON dbo.tblTenderiKupci.TenderID = dbo.tblTenderiKupciEE.TenderID " & vbNewLine
        ' ISNULL(A_PREN_NAZIV,'') <> '' is the same test as the N'' form in row 2A. It selects the
        ' records that 2A groups and that 8A leaves out.
        strSQL = strSQL & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') AND (ISNULL(A_PREN_NAZIV,'')<>'') " & vbNewLine
        ' Grouping by class and operator gives one row per operator per class. An operator with no
        ' EE lines gets no row.
        strSQL = strSQL & " GROUP BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID, A_PREN_NAZIV  " & vbNewLine
        ' Only the class is sorted. Within one class the operator rows come in server order, so
        ' the same data can print the operators in a different order from run to run.
        strSQL = strSQL & " ORDER BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine

        ' These rows follow all 8B rows and come before the 9B rows. Each operator and class pair
        ' therefore appears twice: once here with quantities and once in 9B with weights.
        tmpSQLCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        tmpSQLCmd.CommandType = CommandType.Text
        tmpSDA = New SqlClient.SqlDataAdapter(tmpSQLCmd)
        tmpSDA.Fill(tmpDT)
        tmpSDA.Dispose()
        tmpSQLCmd.Dispose()

        ' Weight counterpart of 9A, with the same filter and grouping, so the two blocks have the
        ' same class and operator pairs.
        strSQL = "SELECT 15 AS INDEKS, '9B' AS RBR, 'Operater ' + A_PREN_NAZIV AS NAZIV, "
        ' 9B builds NAZIV and RAZRED exactly as 9A does. A class and operator pair has one row
        ' with INDEKS 14 and one with INDEKS 15, and both carry the same labels.
        strSQL = strSQL & " 'Razred ' + dbo.tblTenderiKupciEE.RazredID AS RAZRED, 'kg' AS JM,  " & vbNewLine
        ' Example: an operator's line with Tezina 4 and PlasiranoFBIH 3 in 2013 first half adds 12
        ' kg to that operator's row for the class in G2013_1.
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2013_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2013_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2014_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2014_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2015_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2015_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2016_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2016_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2017_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2017_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2018_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2018_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2019_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2019_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2020_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2020_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2021_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2021_2  " & vbNewLine
        strSQL = strSQL & " FROM dbo.tblTenderiKupci INNER JOIN " & vbNewLine
        strSQL = strSQL & " dbo.tblTenderiKupciEE ON dbo.tblTenderiKupci.TenderID = dbo.tblTenderiKupciEE.TenderID " & vbNewLine
        strSQL = strSQL & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') AND (ISNULL(A_PREN_NAZIV,'')<>'') " & vbNewLine
        ' Every non-aggregate expression in the SELECT list is built from these two keys, which
        ' SQL Server requires in a grouped query. Adding another field to NAZIV or RAZRED would
        ' mean adding it to GROUP BY as well.
        strSQL = strSQL & " GROUP BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID, A_PREN_NAZIV  " & vbNewLine
        strSQL = strSQL & " ORDER BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine

        tmpSQLCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        tmpSQLCmd.CommandType = CommandType.Text
        tmpSDA = New SqlClient.SqlDataAdapter(tmpSQLCmd)
        tmpSDA.Fill(tmpDT)
        tmpSDA.Dispose()
        tmpSQLCmd.Dispose()

        ' Heading for rows 10A and 10B.
        strSQL = "SELECT TOP 1 16 AS INDEKS, '-' AS RBR, 'KOLIČINA UREĐAJA U RS' AS NAZIV, "
        ' Heading INDEKS 16 follows the last 9B row. The blocks under it and under heading 19 are
        ' not split by operator.
        strSQL = strSQL & " '-' AS RAZRED, '-' AS JM, "
        strSQL = strSQL & " '-' AS G2013_1, "
        strSQL = strSQL & " '-' AS G2013_2, "
        strSQL = strSQL & " '-' AS G2014_1, "
        strSQL = strSQL & " '-' AS G2014_2, "
        strSQL = strSQL & " '-' AS G2015_1, "
        strSQL = strSQL & " '-' AS G2015_2, "
        strSQL = strSQL & " '-' AS G2016_1, "
        strSQL = strSQL & " '-' AS G2016_2, "
        strSQL = strSQL & " '-' AS G2017_1, "
        strSQL = strSQL & " '-' AS G2017_2, "
        strSQL = strSQL & " '-' AS G2018_1, "
        strSQL = strSQL & " '-' AS G2018_2, "
        strSQL = strSQL & " '-' AS G2019_1, "
        strSQL = strSQL & " '-' AS G2019_2, "
        strSQL = strSQL & " '-' AS G2020_1, "
        strSQL = strSQL & " '-' AS G2020_2, "
        strSQL = strSQL & " '-' AS G2021_1, "
        strSQL = strSQL & " '-' AS G2021_2 "
        strSQL = strSQL & " FROM dbo.tblTenderiKupci "
        strSQL = strSQL & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine

        tmpSQLCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        tmpSQLCmd.CommandType = CommandType.Text
        tmpSDA = New SqlClient.SqlDataAdapter(tmpSQLCmd)
        tmpSDA.Fill(tmpDT)
        tmpSDA.Dispose()
        tmpSQLCmd.Dispose()

        ' Rows 10A to 11B use the PlasiranoRS and PlasiranoBD columns of each line, not the REGIJA
        ' of the company. Every EE record is included, whatever its region and whether or not it
        ' has an operator name. These rows are therefore not split between operators and others
        ' the way 8 and 9 are.
        strSQL = "SELECT 17 AS INDEKS, '10A' AS RBR, 'Plasirano u RS' AS NAZIV, "
        strSQL = strSQL & " 'Razred ' + dbo.tblTenderiKupciEE.RazredID AS RAZRED, 'kom/kg' AS JM,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2013_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2013_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2014_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2014_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2015_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2015_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2016_1,  " & vbNewLine
        ' The extra trailing spaces in some of these fragments are plain whitespace and do not
        ' change the query.
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2016_2,   " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2017_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2017_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2018_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2018_2,   " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2019_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2019_2,   " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2020_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2020_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2021_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2021_2   " & vbNewLine
        strSQL = strSQL & " FROM dbo.tblTenderiKupci INNER JOIN " & vbNewLine
        strSQL = strSQL & " dbo.tblTenderiKupciEE ON dbo.tblTenderiKupci.TenderID = dbo.tblTenderiKupciEE.TenderID " & vbNewLine
        strSQL = strSQL & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine
        strSQL = strSQL & " GROUP BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine
        strSQL = strSQL & " ORDER BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine

        tmpSQLCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        tmpSQLCmd.CommandType = CommandType.Text
        tmpSDA = New SqlClient.SqlDataAdapter(tmpSQLCmd)
        tmpSDA.Fill(tmpDT)
        tmpSDA.Dispose()
        tmpSQLCmd.Dispose()

        ' Weight counterpart of 10A: Tezina times PlasiranoRS per line.
        strSQL = "SELECT 18 AS INDEKS, '10B' AS RBR, 'Plasirano u RS' AS NAZIV, "
        strSQL = strSQL & " 'Razred ' + dbo.tblTenderiKupciEE.RazredID AS RAZRED, 'kg' AS JM,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2013_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2013_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2014_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2014_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2015_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2015_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2016_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2016_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2017_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2017_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2018_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2018_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2019_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2019_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2020_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2020_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2021_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2021_2  " & vbNewLine
        strSQL = strSQL & " FROM dbo.tblTenderiKupci INNER JOIN " & vbNewLine
        strSQL = strSQL & " dbo.tblTenderiKupciEE ON dbo.tblTenderiKupci.TenderID = dbo.tblTenderiKupciEE.TenderID " & vbNewLine
        strSQL = strSQL & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine
        strSQL = strSQL & " GROUP BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine
        strSQL = strSQL & " ORDER BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine

        tmpSQLCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        tmpSQLCmd.CommandType = CommandType.Text
        tmpSDA = New SqlClient.SqlDataAdapter(tmpSQLCmd)
        tmpSDA.Fill(tmpDT)
        tmpSDA.Dispose()
        tmpSQLCmd.Dispose()

        ' Heading for rows 11A and 11B.
        strSQL = "SELECT TOP 1 19 AS INDEKS, '-' AS RBR, 'KOLIČINA UREĐAJA U BD' AS NAZIV, "
        strSQL = strSQL & " '-' AS RAZRED, '-' AS JM, "
        strSQL = strSQL & " '-' AS G2013_1, "
        strSQL = strSQL & " '-' AS G2013_2, "
        strSQL = strSQL & " '-' AS G2014_1, "
        strSQL = strSQL & " '-' AS G2014_2, "
        strSQL = strSQL & " '-' AS G2015_1, "
        strSQL = strSQL & " '-' AS G2015_2, "
        strSQL = strSQL & " '-' AS G2016_1, "
        strSQL = strSQL & " '-' AS G2016_2, "
        strSQL = strSQL & " '-' AS G2017_1, "
        strSQL = strSQL & " '-' AS G2017_2, "
        strSQL = strSQL & " '-' AS G2018_1, "
        strSQL = strSQL & " '-' AS G2018_2, "
        strSQL = strSQL & " '-' AS G2019_1, "
        strSQL = strSQL & " '-' AS G2019_2, "
        strSQL = strSQL & " '-' AS G2020_1, "
        strSQL = strSQL & " '-' AS G2020_2, "
        strSQL = strSQL & " '-' AS G2021_1, "
        strSQL = strSQL & " '-' AS G2021_2 "
        strSQL = strSQL & " FROM dbo.tblTenderiKupci "
        strSQL = strSQL & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine

        tmpSQLCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        tmpSQLCmd.CommandType = CommandType.Text
        tmpSDA = New SqlClient.SqlDataAdapter(tmpSQLCmd)
        tmpSDA.Fill(tmpDT)
        tmpSDA.Dispose()
        tmpSQLCmd.Dispose()

        ' Same shape as 10A, summing PlasiranoBD over all EE records.
        strSQL = "SELECT 20 AS INDEKS, '11A' AS RBR, 'Plasirano u BD' AS NAZIV, "
        strSQL = strSQL & " 'Razred ' + dbo.tblTenderiKupciEE.RazredID AS RAZRED, 'kom/kg' AS JM,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2013_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2013_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2014_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2014_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2015_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2015_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2016_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2016_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2017_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2017_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2018_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2018_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2019_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2019_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2020_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2020_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2021_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2021_2  " & vbNewLine
        strSQL = strSQL & " FROM dbo.tblTenderiKupci INNER JOIN " & vbNewLine
        strSQL = strSQL & " dbo.tblTenderiKupciEE ON dbo.tblTenderiKupci.TenderID = dbo.tblTenderiKupciEE.TenderID " & vbNewLine
        strSQL = strSQL & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine
        strSQL = strSQL & " GROUP BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine
        strSQL = strSQL & " ORDER BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine

        tmpSQLCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        tmpSQLCmd.CommandType = CommandType.Text
        tmpSDA = New SqlClient.SqlDataAdapter(tmpSQLCmd)
        tmpSDA.Fill(tmpDT)
        tmpSDA.Dispose()
        tmpSQLCmd.Dispose()

        ' Weight counterpart of 11A: Tezina times PlasiranoBD per line.
        strSQL = "SELECT 21 AS INDEKS, '11B' AS RBR, 'Plasirano u BD' AS NAZIV, "
        strSQL = strSQL & " 'Razred ' + dbo.tblTenderiKupciEE.RazredID AS RAZRED, 'kg' AS JM,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2013_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2013_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2014_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2014_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2015_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2015_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2016_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2016_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2017_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2017_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2018_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2018_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2019_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2019_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2020_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2020_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2021_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Tezina * dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2021_2  " & vbNewLine
        strSQL = strSQL & " FROM dbo.tblTenderiKupci INNER JOIN " & vbNewLine
        strSQL = strSQL & " dbo.tblTenderiKupciEE ON dbo.tblTenderiKupci.TenderID = dbo.tblTenderiKupciEE.TenderID " & vbNewLine
        strSQL = strSQL & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine
        strSQL = strSQL & " GROUP BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine
        strSQL = strSQL & " ORDER BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine

        tmpSQLCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        tmpSQLCmd.CommandType = CommandType.Text
        tmpSDA = New SqlClient.SqlDataAdapter(tmpSQLCmd)
        tmpSDA.Fill(tmpDT)
        tmpSDA.Dispose()
        tmpSQLCmd.Dispose()

        ' E_KMO is summed straight from tblTenderiKupci with no join to the class lines. Each
        ' record adds its amount once, whatever number of lines it has. Row 12 takes records of
        ' every Z_STATUS.
        strSQL = "SELECT 22 AS INDEKS, '12' AS RBR, 'UKUPNO OPĆA NAKNADE KM' AS NAZIV, "
        ' RAZRED and JM are '-' because these amounts belong to the record as a whole, not to a
        ' device class.
        strSQL = strSQL & " '-' AS RAZRED, '-' AS JM,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2013_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2013_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2014_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2014_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2015_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2015_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2016_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2016_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2017_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2017_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2018_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2018_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2019_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2019_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2020_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2020_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2021_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2021_2  " & vbNewLine
        strSQL = strSQL & " FROM dbo.tblTenderiKupci "
        ' Row 12 has no GROUP BY, so it always yields one row. A period with no EE records while
        ' other periods have some shows 0.00. With no EE records at all, every column is NULL.
        strSQL = strSQL & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine

        tmpSQLCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        tmpSQLCmd.CommandType = CommandType.Text
        tmpSDA = New SqlClient.SqlDataAdapter(tmpSQLCmd)
        tmpSDA.Fill(tmpDT)
        tmpSDA.Dispose()
        tmpSQLCmd.Dispose()

        ' E_KMP is summed per record from tblTenderiKupci, with no status filter.
        strSQL = "SELECT 23 AS INDEKS, '13' AS RBR, 'UKUPNO POSEBNA NAKNADE KM' AS NAZIV, "
        strSQL = strSQL & " '-' AS RAZRED, '-' AS JM,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2013_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2013_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2014_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2014_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2015_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2015_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2016_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2016_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2017_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2017_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2018_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2018_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2019_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2019_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2020_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2020_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2021_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2021_2  " & vbNewLine
        strSQL = strSQL & " FROM dbo.tblTenderiKupci "
        strSQL = strSQL & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine

        tmpSQLCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        tmpSQLCmd.CommandType = CommandType.Text
        tmpSDA = New SqlClient.SqlDataAdapter(tmpSQLCmd)
        tmpSDA.Fill(tmpDT)
        tmpSDA.Dispose()
        tmpSQLCmd.Dispose()

        ' Filtered version of row 12; see the status test below.
        strSQL = "SELECT 24 AS INDEKS, '14' AS RBR, 'UKUPNO OPĆA NAKNADE KM (RJEŠENJE)' AS NAZIV, "
        strSQL = strSQL & " '-' AS RAZRED, '-' AS JM,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2013_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2013_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2014_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2014_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2015_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2015_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2016_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2016_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2017_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2017_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2018_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2018_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2019_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2019_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2020_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2020_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2021_1,  " & vbNewLine
        ' With the status filter below, each value here covers a subset of the records behind row
        ' 12. When the amounts are not negative, it is at most row 12's value for the same period.
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2021_2  " & vbNewLine
        strSQL = strSQL & " FROM dbo.tblTenderiKupci "
        ' Rows 14 and 15 take only records whose Z_STATUS equals one of these two texts exactly. A
        ' status stored with other wording, spacing or numbering is left out. In each column, row
        ' 12 minus row 14 is the general fee on records with any other status, or none.
        strSQL = strSQL & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & _
            "AND (Z_STATUS IN ('4. Izdato Rješenje o naknadi','4A. Izdato Rješenje opća naknada')) " & vbNewLine

        tmpSQLCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        tmpSQLCmd.CommandType = CommandType.Text
        tmpSDA = New SqlClient.SqlDataAdapter(tmpSQLCmd)
        tmpSDA.Fill(tmpDT)
        tmpSDA.Dispose()
        tmpSQLCmd.Dispose()

        ' Same status list as row 14, applied to E_KMP. Row 13 minus row 15 is the special fee on
        ' records outside these two statuses.
        strSQL = "SELECT 25 AS INDEKS, '15' AS RBR, 'UKUPNO POSEBNA NAKNADE KM (RJEŠENJE)' AS NAZIV, "
        strSQL = strSQL & " '-' AS RAZRED, '-' AS JM,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2013_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2013_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2014_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2014_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2015_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2015_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2016_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2016_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2017_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2017 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2017_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2018_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2018 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2018_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2019_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2019 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2019_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2020_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2020 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2020_2,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2021_1,  " & vbNewLine
        strSQL = strSQL & " SUM(CASE WHEN WBCode=2021 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2021_2  " & vbNewLine
        strSQL = strSQL & " FROM dbo.tblTenderiKupci "
        ' The statement continues on the next line through VB's & _ line continuation. The two
        ' pieces form one string that joins the status list to the base filter.
        strSQL = strSQL & " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & _
            "AND (Z_STATUS IN ('4. Izdato Rješenje o naknadi','4A. Izdato Rješenje opća naknada')) " & vbNewLine

        tmpSQLCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        tmpSQLCmd.CommandType = CommandType.Text
        tmpSDA = New SqlClient.SqlDataAdapter(tmpSQLCmd)
        tmpSDA.Fill(tmpDT)
        tmpSDA.Dispose()
        ' Once this last Fill returns, tmpDT holds all rows in Fill order, from the heading with
        ' INDEKS 0 to row 15.
        tmpSQLCmd.Dispose()

        ' The table is added to the DataSet only after the last Fill, so every row is in place
        ' before the report sees it. It is the only table in tmpDS.
        tmpDS.Tables.Add(tmpDT)

        ' OpenReport receives the report name and the DataSet holding the finished tmpDT. Every
        ' block has already run when it is called, so the table is complete.
        OpenReport("Ambalaza_Statistika_EE", tmpDS, "", "", "", "", "", "", "", "", "", "", "")
        ' tmpDS is disposed right after OpenReport returns. tmpDT is not disposed separately in
        ' this method.
        tmpDS.Dispose()

    End Sub

End Class
