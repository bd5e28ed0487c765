' Builds one statistics table for records whose A_KAT_OTPAD is 'EE' and VRSTA is 1, then passes it
' to a report viewer. A single method runs about two dozen SQL queries one after another, and
' every query appends its rows to the same DataTable. Header queries add rows whose value columns
' hold only '-'. Count queries add one row each, or one row per operator. Quantity queries join
' tblTenderiKupciEE and add one row per RazredID. Money queries add totals of E_KMO and E_KMP.
' Every row carries eight half-year columns, from G2013_1 through G2016_2, and an INDEKS and RBR
' value that mark its section of the report.
Imports System.Data.SqlClient

Partial Public Class AmbazalaWizard
    Inherits Form

    ''' <summary>
    ''' Sections run strictly in source order, and the rows stay in dtSimul in that order. Inside
    ''' each query, ORDER BY only arranges that query's own rows. Any SqlException stops the method
    ''' before OpenReport. The rows filled so far remain in dtSimul and are never shown.
    ''' </summary>
    Private Sub Statistika_EE_2015()
        ' Each section starts its text with "SQL =" rather than "&=", which discards the previous
        ' statement. Every fragment that follows relies on its own leading or trailing space to
        ' keep SQL tokens apart.
        Dim SQL As String
        Dim cmd As SqlCommand
        ' Exists only to carry dtSimul into OpenReport at the end. Tables.Add makes the DataSet
        ' the owner of the table.
        Dim dsRPT As New DataSet
        ' Receives every Fill in the method. The column set and column types are fixed by the
        ' first query. Later results are matched to those columns by name, so every section must
        ' keep exactly the same column aliases.
        Dim dtSimul As New DataTable
        ' Declared once and replaced in every section by a new adapter bound to that section's
        ' command. The old adapter is disposed just before the replacement.
        Dim adapter As SqlClient.SqlDataAdapter

        ' Shows the wait cursor while the queries run against the database one at a time.
        Cursor.Current = Cursors.WaitCursor

        'RBR  NAZIV RAZRED  JM Stanje u magacinu na dan 31.12.2013.	G2013_1 	G2013_2	G2014_1	G2014_2	G2015_1	G2015_2	G2016_1	G2016_2

        'PODACI O OBVEZNICIMA
        SQL = "SELECT TOP 1 0 AS INDEKS, '-' AS RBR, 'PODACI O OBVEZNICIMA' AS NAZIV, "
        SQL &= " '-' AS RAZRED, '-' AS JM, "
        ' The header rows fill all eight period columns with the literal '-'. Because this query
        ' runs first, dtSimul creates those columns as text. The counts and sums from later
        ' sections are stored in those same text columns.
        SQL &= " '-' AS G2013_1, "
        SQL &= " '-' AS G2013_2, "
        SQL &= " '-' AS G2014_1, "
        SQL &= " '-' AS G2014_2, "
        SQL &= " '-' AS G2015_1, "
        SQL &= " '-' AS G2015_2, "
        SQL &= " '-' AS G2016_1, "
        SQL &= " '-' AS G2016_2 "
        ' TOP 1 over the filtered table returns exactly one header row when at least one EE record
        ' with VRSTA 1 exists. When no such record exists, it returns no row, and the header
        ' disappears from the report.
        SQL &= " FROM dbo.tblTenderiKupci "
        SQL &= " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine
        ' AppGetDB supplies the connection. When that connection is closed, SqlDataAdapter.Fill
        ' opens it for the call and closes it again afterwards.
        cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
        cmd.CommandType = Data.CommandType.Text
        adapter = New SqlClient.SqlDataAdapter(cmd)
        ' This first Fill creates the columns INDEKS, RBR, NAZIV, RAZRED, JM and G2013_1 through
        ' G2016_2 in dtSimul. The later Fill calls only add rows.
        adapter.Fill(dtSimul)
        ' The command and adapter are disposed after each section. The next section builds fresh
        ' ones.
        adapter.Dispose()
        cmd.Dispose()

        '1   Ukupan broj obveznika uključenih u sistem	
        SQL = "SELECT 1 AS INDEKS, '1' AS RBR, 'Ukupan Broj obveznika uključenih u sistem' AS NAZIV, "
        SQL &= " '-' AS RAZRED, '-' AS JM, "
        ' Each CASE adds 1 only for a record in its own year and half-year, so each column counts
        ' records per period. Example: three records (2014, 1), (2014, 1) and (2015, 2) give
        ' G2014_1 = 2, G2015_2 = 1 and 0 in the other six columns. A record whose year is outside
        ' 2013–2016, or whose E_POLUGOD is neither 1 nor 2, adds 0 everywhere.
        SQL &= " SUM(CASE WHEN WBCODE=2013 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2013_1, "
        SQL &= " SUM(CASE WHEN WBCODE=2013 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2013_2, "
        SQL &= " SUM(CASE WHEN WBCODE=2014 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2014_1, "
        SQL &= " SUM(CASE WHEN WBCODE=2014 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2014_2, "
        SQL &= " SUM(CASE WHEN WBCODE=2015 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2015_1, "
        SQL &= " SUM(CASE WHEN WBCODE=2015 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2015_2, "
        SQL &= " SUM(CASE WHEN WBCODE=2016 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2016_1, "
        SQL &= " SUM(CASE WHEN WBCODE=2016 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2016_2 "
        SQL &= " FROM dbo.tblTenderiKupci "
        ' With no GROUP BY, this aggregate always returns exactly one row. When no record matches
        ' the WHERE clause, SUM over an empty set gives NULL, so every period column of that row
        ' is NULL rather than 0.
        SQL &= " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine
        cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
        cmd.CommandType = Data.CommandType.Text
        adapter = New SqlClient.SqlDataAdapter(cmd)
        adapter.Fill(dtSimul)
        adapter.Dispose()
        cmd.Dispose()

        '2A Operater A.D.
        SQL = "SELECT 2 AS INDEKS, '2A' AS RBR, N' - ' + A_PREN_NAZIV AS NAZIV, "
        SQL &= " '-' AS RAZRED, '-' AS JM, "
        SQL &= " SUM(CASE WHEN WBCODE=2013 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2013_1, "
        SQL &= " SUM(CASE WHEN WBCODE=2013 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2013_2, "
        SQL &= " SUM(CASE WHEN WBCODE=2014 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2014_1, "
        SQL &= " SUM(CASE WHEN WBCODE=2014 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2014_2, "
        SQL &= " SUM(CASE WHEN WBCODE=2015 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2015_1, "
        SQL &= " SUM(CASE WHEN WBCODE=2015 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2015_2, "
        SQL &= " SUM(CASE WHEN WBCODE=2016 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2016_1, "
        SQL &= " SUM(CASE WHEN WBCODE=2016 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2016_2 "
        SQL &= " FROM dbo.tblTenderiKupci "
        ' ISNULL(..., N'')<>N'' drops records whose A_PREN_NAZIV is NULL or empty. SQL Server
        ' ignores trailing spaces when comparing strings, so a name made only of spaces is also
        ' treated as empty.
        SQL &= " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') AND (ISNULL(A_PREN_NAZIV,N''))<>N'' " & vbNewLine
        ' Produces one row per distinct non-empty A_PREN_NAZIV. Each row's NAZIV is ' - ' followed
        ' by the name. All these rows share INDEKS 2 and RBR '2A'.
        SQL &= " GROUP BY A_PREN_NAZIV "
        cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
        cmd.CommandType = Data.CommandType.Text
        adapter = New SqlClient.SqlDataAdapter(cmd)
        adapter.Fill(dtSimul)
        adapter.Dispose()
        cmd.Dispose()

        '2B Ostali	
        SQL = "SELECT 3 AS INDEKS, '3' AS RBR, 'Broj obveznika koji je dostavio izvještaj u FOND' AS NAZIV, "
        SQL &= " '-' AS RAZRED, '-' AS JM, "
        SQL &= " SUM(CASE WHEN WBCODE=2013 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2013_1, "
        SQL &= " SUM(CASE WHEN WBCODE=2013 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2013_2, "
        SQL &= " SUM(CASE WHEN WBCODE=2014 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2014_1, "
        SQL &= " SUM(CASE WHEN WBCODE=2014 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2014_2, "
        SQL &= " SUM(CASE WHEN WBCODE=2015 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2015_1, "
        SQL &= " SUM(CASE WHEN WBCODE=2015 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2015_2, "
        SQL &= " SUM(CASE WHEN WBCODE=2016 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2016_1, "
        SQL &= " SUM(CASE WHEN WBCODE=2016 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2016_2 "
        SQL &= " FROM dbo.tblTenderiKupci "
        SQL &= " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') "
        ' This is the exact complement of the operator filter in the previous section. For every
        ' period, the operator rows (INDEKS 2) plus this row (INDEKS 3) add up to the total on the
        ' INDEKS 1 row. Example: total 10, operators 4 and 3, so this row shows 3.
        SQL &= " AND (ISNULL(A_PREN_NAZIV,N''))=N'' "
        cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
        cmd.CommandType = Data.CommandType.Text
        adapter = New SqlClient.SqlDataAdapter(cmd)
        adapter.Fill(dtSimul)
        adapter.Dispose()
        cmd.Dispose()

        '3   Broj obveznika sa sjedištem u FBiH	
        SQL = "SELECT 4 AS INDEKS, '4' AS RBR, 'Broj obveznika sa sjedištem u FBiH' AS NAZIV, "
        SQL &= " '-' AS RAZRED, '-' AS JM, "
        SQL &= " SUM(CASE WHEN WBCODE=2013 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2013_1, "
        SQL &= " SUM(CASE WHEN WBCODE=2013 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2013_2, "
        SQL &= " SUM(CASE WHEN WBCODE=2014 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2014_1, "
        SQL &= " SUM(CASE WHEN WBCODE=2014 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2014_2, "
        SQL &= " SUM(CASE WHEN WBCODE=2015 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2015_1, "
        SQL &= " SUM(CASE WHEN WBCODE=2015 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2015_2, "
        SQL &= " SUM(CASE WHEN WBCODE=2016 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2016_1, "
        SQL &= " SUM(CASE WHEN WBCODE=2016 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2016_2 "
        ' The INNER JOIN drops any record whose LocationID is NULL or has no matching GradID. Such
        ' records appear in none of the INDEKS 4, 5 or 6 rows, even though they are counted in
        ' INDEKS 1.
        SQL &= " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        ' Records whose REGIJA is NULL fail both inequalities and are left out here. They also
        ' fail the equality tests in the next two sections. INDEKS 4, 5 and 6 therefore add up to
        ' INDEKS 1 only when every record joins to a city with a non-NULL REGIJA.
        SQL &= " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') AND (REGIJA<>'RS') AND (REGIJA<>'BD') " & vbNewLine
        cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
        cmd.CommandType = Data.CommandType.Text
        adapter = New SqlClient.SqlDataAdapter(cmd)
        adapter.Fill(dtSimul)
        adapter.Dispose()
        cmd.Dispose()

        '4   Broj obveznika sa sjedištem u RS	
        SQL = "SELECT 5 AS INDEKS, '5' AS RBR, 'Broj obveznika sa sjedištem u RS' AS NAZIV, "
        SQL &= " '-' AS RAZRED, '-' AS JM, "
        SQL &= " SUM(CASE WHEN WBCODE=2013 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2013_1, "
        SQL &= " SUM(CASE WHEN WBCODE=2013 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2013_2, "
        SQL &= " SUM(CASE WHEN WBCODE=2014 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2014_1, "
        SQL &= " SUM(CASE WHEN WBCODE=2014 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2014_2, "
        SQL &= " SUM(CASE WHEN WBCODE=2015 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2015_1, "
        SQL &= " SUM(CASE WHEN WBCODE=2015 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2015_2, "
        SQL &= " SUM(CASE WHEN WBCODE=2016 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2016_1, "
        SQL &= " SUM(CASE WHEN WBCODE=2016 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2016_2 "
        SQL &= " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        ' Same join and counting as the previous section, restricted to cities whose REGIJA equals
        ' 'RS'.
        SQL &= " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') AND (REGIJA='RS') " & vbNewLine
        cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
        cmd.CommandType = Data.CommandType.Text
        adapter = New SqlClient.SqlDataAdapter(cmd)
        adapter.Fill(dtSimul)
        adapter.Dispose()
        cmd.Dispose()

        '5   Broj obveznika sa sjedištem u BD	
        SQL = "SELECT 6 AS INDEKS, '6' AS RBR, 'Broj obveznika sa sjedištem u BD' AS NAZIV, "
        SQL &= " '-' AS RAZRED, '-' AS JM, "
        SQL &= " SUM(CASE WHEN WBCODE=2013 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2013_1, "
        SQL &= " SUM(CASE WHEN WBCODE=2013 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2013_2, "
        SQL &= " SUM(CASE WHEN WBCODE=2014 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2014_1, "
        SQL &= " SUM(CASE WHEN WBCODE=2014 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2014_2, "
        SQL &= " SUM(CASE WHEN WBCODE=2015 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2015_1, "
        SQL &= " SUM(CASE WHEN WBCODE=2015 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2015_2, "
        SQL &= " SUM(CASE WHEN WBCODE=2016 AND E_POLUGOD=1 THEN 1 ELSE 0 END) AS G2016_1, "
        SQL &= " SUM(CASE WHEN WBCODE=2016 AND E_POLUGOD=2 THEN 1 ELSE 0 END) AS G2016_2 "
        SQL &= " FROM dbo.tblTenderiKupci INNER JOIN dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID "
        ' Same join and counting, restricted to REGIJA 'BD'.
        SQL &= " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') AND (REGIJA='BD') " & vbNewLine
        cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
        cmd.CommandType = Data.CommandType.Text
        adapter = New SqlClient.SqlDataAdapter(cmd)
        adapter.Fill(dtSimul)
        adapter.Dispose()
        cmd.Dispose()


        '7	UKUPNA KOLIČINA UREĐAJA U BiH	
        SQL = "SELECT TOP 1 7 AS INDEKS, '-' AS RBR, 'UKUPNA KOLIČINA UREĐAJA U BiH' AS NAZIV, "
        SQL &= " '-' AS RAZRED, '-' AS JM, "
        ' Another header row. Like the first one, it appears only when at least one matching
        ' record exists.
        SQL &= " '-' AS G2013_1, "
        SQL &= " '-' AS G2013_2, "
        SQL &= " '-' AS G2014_1, "
        SQL &= " '-' AS G2014_2, "
        SQL &= " '-' AS G2015_1, "
        SQL &= " '-' AS G2015_2, "
        SQL &= " '-' AS G2016_1, "
        SQL &= " '-' AS G2016_2 "
        SQL &= " FROM dbo.tblTenderiKupci "
        SQL &= " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine
        cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
        cmd.CommandType = Data.CommandType.Text
        adapter = New SqlClient.SqlDataAdapter(cmd)
        adapter.Fill(dtSimul)
        adapter.Dispose()
        cmd.Dispose()

        '8	Uvezeno u BiH	
        SQL = "SELECT 8 AS INDEKS, '7A' AS RBR, 'Uvezeno u BiH' AS NAZIV, "
        ' RAZRED is built by string concatenation, so RazredID must be character data. When
        ' RazredID is NULL, the concatenation yields NULL under default settings, and all such
        ' detail rows fall into one group with a NULL RAZRED.
        SQL &= " 'Razred ' + dbo.tblTenderiKupciEE.RazredID AS RAZRED, 'kg' AS JM,  " & vbNewLine
        ' Sums the imported quantity of every detail row in its period. The ELSE 0.00 branch makes
        ' the result decimal, and SUM skips NULL quantities. Example: two detail rows of one
        ' RazredID, both in 2015 half 1, with Uvezeno 10.5 and 4.5, give G2015_1 = 15.00 for that
        ' RAZRED.
        SQL &= " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2013_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2013_2,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2014_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2014_2,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2015_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2015_2,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2016_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Uvezeno ELSE 0.00 END) AS G2016_2  " & vbNewLine
        SQL &= " FROM dbo.tblTenderiKupci INNER JOIN " & vbNewLine
        ' The INNER JOIN repeats the header record once per matching tblTenderiKupciEE row, so
        ' every detail row contributes its own quantity. Header records with no detail rows add
        ' nothing to any quantity section.
        SQL &= " dbo.tblTenderiKupciEE ON dbo.tblTenderiKupci.TenderID = dbo.tblTenderiKupciEE.TenderID " & vbNewLine
        SQL &= " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine
        ' The grouping expression is written out in full because a column alias cannot be used in
        ' GROUP BY. ORDER BY sorts the RAZRED rows only within this query's output.
        SQL &= " GROUP BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine
        SQL &= " ORDER BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine
        cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
        cmd.CommandType = Data.CommandType.Text
        adapter = New SqlClient.SqlDataAdapter(cmd)
        adapter.Fill(dtSimul)
        adapter.Dispose()
        cmd.Dispose()

        '8	Proizvedeno u BiH	
        SQL = "SELECT 8 AS INDEKS, '7B' AS RBR, 'Proizvedeno u BiH' AS NAZIV, "
        ' INDEKS 8 is shared by the imported, produced and exported sections. Only RBR ('7A',
        ' '7B', '7C') and NAZIV tell their rows apart.
        SQL &= " 'Razred ' + dbo.tblTenderiKupciEE.RazredID AS RAZRED, 'kg' AS JM,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2013_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2013_2,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2014_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2014_2,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2015_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2015_2,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2016_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Proizvedeno ELSE 0.00 END) AS G2016_2  " & vbNewLine
        SQL &= " FROM dbo.tblTenderiKupci INNER JOIN " & vbNewLine
        SQL &= " dbo.tblTenderiKupciEE ON dbo.tblTenderiKupci.TenderID = dbo.tblTenderiKupciEE.TenderID " & vbNewLine
        SQL &= " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine
        SQL &= " GROUP BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine
        SQL &= " ORDER BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine
        cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
        cmd.CommandType = Data.CommandType.Text
        adapter = New SqlClient.SqlDataAdapter(cmd)
        adapter.Fill(dtSimul)
        adapter.Dispose()
        cmd.Dispose()

        '8	Izvezeno iz BiH	
        SQL = "SELECT 8 AS INDEKS, '7C' AS RBR, 'Izvezeno iz BiH' AS NAZIV, "
        ' Same per-class grouping as the two sections above, summing the Izvezeno column.
        SQL &= " 'Razred ' + dbo.tblTenderiKupciEE.RazredID AS RAZRED, 'kg' AS JM,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Izvezeno ELSE 0.00 END) AS G2013_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Izvezeno ELSE 0.00 END) AS G2013_2,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Izvezeno ELSE 0.00 END) AS G2014_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Izvezeno ELSE 0.00 END) AS G2014_2,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Izvezeno ELSE 0.00 END) AS G2015_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Izvezeno ELSE 0.00 END) AS G2015_2,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.Izvezeno ELSE 0.00 END) AS G2016_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.Izvezeno ELSE 0.00 END) AS G2016_2  " & vbNewLine
        SQL &= " FROM dbo.tblTenderiKupci INNER JOIN " & vbNewLine
        SQL &= " dbo.tblTenderiKupciEE ON dbo.tblTenderiKupci.TenderID = dbo.tblTenderiKupciEE.TenderID " & vbNewLine
        SQL &= " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine
        SQL &= " GROUP BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine
        SQL &= " ORDER BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine
        cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
        cmd.CommandType = Data.CommandType.Text
        adapter = New SqlClient.SqlDataAdapter(cmd)
        adapter.Fill(dtSimul)
        adapter.Dispose()
        cmd.Dispose()

        '9	KOLIČINA PLASIRANIH UREĐAJA U FBiH - OBVEZNICI KOJI SU U FONDU	
        SQL = "SELECT TOP 1 10 AS INDEKS, '-' AS RBR, 'KOLIČINA PLASIRANIH UREĐAJA U FBiH - OBVEZNICI KOJI SU U FONDU' AS NAZIV, "
        ' Section header that comes before the FBiH placement rows. It uses the same TOP 1 rule,
        ' so it is missing when there are no matching records.
        SQL &= " '-' AS RAZRED, '-' AS JM, "
        SQL &= " '-' AS G2013_1, "
        SQL &= " '-' AS G2013_2, "
        SQL &= " '-' AS G2014_1, "
        SQL &= " '-' AS G2014_2, "
        SQL &= " '-' AS G2015_1, "
        SQL &= " '-' AS G2015_2, "
        SQL &= " '-' AS G2016_1, "
        SQL &= " '-' AS G2016_2 "
        SQL &= " FROM dbo.tblTenderiKupci "
        SQL &= " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine
        cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
        cmd.CommandType = Data.CommandType.Text
        adapter = New SqlClient.SqlDataAdapter(cmd)
        adapter.Fill(dtSimul)
        adapter.Dispose()
        cmd.Dispose()

        '10	Uređaji u FBiH - Plarisano na tržište	
        'OK - Podijeliti po vrstama uređaja
        SQL = "SELECT 11 AS INDEKS, '8A' AS RBR, 'Uređaji u FBiH - Plarisano na tržište' AS NAZIV, "
        SQL &= " 'Razred ' + dbo.tblTenderiKupciEE.RazredID AS RAZRED, 'kg' AS JM,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2013_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2013_2,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2014_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2014_2,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2015_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2015_2,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2016_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2016_2  " & vbNewLine
        SQL &= " FROM dbo.tblTenderiKupci INNER JOIN " & vbNewLine
        SQL &= " dbo.tblTenderiKupciEE ON dbo.tblTenderiKupci.TenderID = dbo.tblTenderiKupciEE.TenderID " & vbNewLine
        SQL &= " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine
        ' Keeps only records without an operator name. This line has no vbNewLine, but its
        ' trailing space still separates the condition from GROUP BY.
        SQL &= " AND (ISNULL(A_PREN_NAZIV,N''))=N'' "
        SQL &= " GROUP BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine
        SQL &= " ORDER BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine
        cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
        cmd.CommandType = Data.CommandType.Text
        adapter = New SqlClient.SqlDataAdapter(cmd)
        adapter.Fill(dtSimul)
        adapter.Dispose()
        cmd.Dispose()

        '11	KOLIČINA PLASIRANIH UREĐAJA U FiH - OPERATER	
        SQL = "SELECT TOP 1 13 AS INDEKS, '-' AS RBR, 'KOLIČINA PLASIRANIH UREĐAJA U FiH - OPERATER' AS NAZIV, "
        SQL &= " '-' AS RAZRED, '-' AS JM, "
        SQL &= " '-' AS G2013_1, "
        SQL &= " '-' AS G2013_2, "
        SQL &= " '-' AS G2014_1, "
        SQL &= " '-' AS G2014_2, "
        SQL &= " '-' AS G2015_1, "
        SQL &= " '-' AS G2015_2, "
        SQL &= " '-' AS G2016_1, "
        SQL &= " '-' AS G2016_2 "
        SQL &= " FROM dbo.tblTenderiKupci "
        SQL &= " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine
        cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
        cmd.CommandType = Data.CommandType.Text
        adapter = New SqlClient.SqlDataAdapter(cmd)
        adapter.Fill(dtSimul)
        adapter.Dispose()
        cmd.Dispose()

        '12	Operater	
        'OK - Podijeliti PO Operaterima
        SQL = "SELECT 14 AS INDEKS, '9A' AS RBR, 'Operater ' + A_PREN_NAZIV AS NAZIV, "
        ' Sums the same PlasiranoFBIH column as the INDEKS 11 section, but only for records that
        ' have an operator name. For each class and period, the INDEKS 11 value plus all INDEKS 14
        ' rows of that class add up to the class's total PlasiranoFBIH.
        SQL &= " 'Razred ' + dbo.tblTenderiKupciEE.RazredID AS RAZRED, 'kg' AS JM,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2013_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2013_2,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2014_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2014_2,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2015_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2015_2,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2016_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoFBIH ELSE 0.00 END) AS G2016_2  " & vbNewLine
        SQL &= " FROM dbo.tblTenderiKupci INNER JOIN " & vbNewLine
        SQL &= " dbo.tblTenderiKupciEE ON dbo.tblTenderiKupci.TenderID = dbo.tblTenderiKupciEE.TenderID " & vbNewLine
        ' This filter uses '' where the earlier sections use N''. The result is the same: NULL,
        ' empty and all-space names are excluded.
        SQL &= " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') AND (ISNULL(A_PREN_NAZIV,'')<>'') " & vbNewLine
        ' Grouping by both class and operator gives one row per pair, labelled 'Operater ' plus
        ' the name. ORDER BY names only the class, so the order of operators inside a class is not
        ' fixed.
        SQL &= " GROUP BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID, A_PREN_NAZIV  " & vbNewLine
        SQL &= " ORDER BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine
        cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
        cmd.CommandType = Data.CommandType.Text
        adapter = New SqlClient.SqlDataAdapter(cmd)
        adapter.Fill(dtSimul)
        adapter.Dispose()
        cmd.Dispose()

        '13	KOLIČINA UREĐAJA U RS	
        SQL = "SELECT TOP 1 16 AS INDEKS, '-' AS RBR, 'KOLIČINA UREĐAJA U RS' AS NAZIV, "
        SQL &= " '-' AS RAZRED, '-' AS JM, "
        SQL &= " '-' AS G2013_1, "
        SQL &= " '-' AS G2013_2, "
        SQL &= " '-' AS G2014_1, "
        SQL &= " '-' AS G2014_2, "
        SQL &= " '-' AS G2015_1, "
        SQL &= " '-' AS G2015_2, "
        SQL &= " '-' AS G2016_1, "
        SQL &= " '-' AS G2016_2 "
        SQL &= " FROM dbo.tblTenderiKupci "
        SQL &= " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine
        cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
        cmd.CommandType = Data.CommandType.Text
        adapter = New SqlClient.SqlDataAdapter(cmd)
        adapter.Fill(dtSimul)
        adapter.Dispose()
        cmd.Dispose()

        '14	Plasirano u RS	
        SQL = "SELECT 17 AS INDEKS, '10A' AS RBR, 'Plasirano u RS' AS NAZIV, "
        ' No region condition appears here. Every EE record contributes its PlasiranoRS value,
        ' wherever its LocationID points, so the split comes from the column, not from the seat of
        ' the record.
        SQL &= " 'Razred ' + dbo.tblTenderiKupciEE.RazredID AS RAZRED, 'kg' AS JM,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2013_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2013_2,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2014_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2014_2,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2015_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2015_2,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2016_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoRS ELSE 0.00 END) AS G2016_2   " & vbNewLine
        SQL &= " FROM dbo.tblTenderiKupci INNER JOIN " & vbNewLine
        SQL &= " dbo.tblTenderiKupciEE ON dbo.tblTenderiKupci.TenderID = dbo.tblTenderiKupciEE.TenderID " & vbNewLine
        SQL &= " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine
        SQL &= " GROUP BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine
        SQL &= " ORDER BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine
        cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
        cmd.CommandType = Data.CommandType.Text
        adapter = New SqlClient.SqlDataAdapter(cmd)
        adapter.Fill(dtSimul)
        adapter.Dispose()
        cmd.Dispose()

        '15	KOLIČINA UREĐAJA U BD	
        SQL = "SELECT TOP 1 19 AS INDEKS, '-' AS RBR, 'KOLIČINA UREĐAJA U BD' AS NAZIV, "
        SQL &= " '-' AS RAZRED, '-' AS JM, "
        SQL &= " '-' AS G2013_1, "
        SQL &= " '-' AS G2013_2, "
        SQL &= " '-' AS G2014_1, "
        SQL &= " '-' AS G2014_2, "
        SQL &= " '-' AS G2015_1, "
        SQL &= " '-' AS G2015_2, "
        SQL &= " '-' AS G2016_1, "
        SQL &= " '-' AS G2016_2 "
        SQL &= " FROM dbo.tblTenderiKupci "
        SQL &= " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine
        cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
        cmd.CommandType = Data.CommandType.Text
        adapter = New SqlClient.SqlDataAdapter(cmd)
        adapter.Fill(dtSimul)
        adapter.Dispose()
        cmd.Dispose()

        '16	Plasirano u u BD	
        SQL = "SELECT 20 AS INDEKS, '11A' AS RBR, 'Plasirano u BD' AS NAZIV, "
        ' Same pattern as the RS section, summing PlasiranoBD over all matching detail rows.
        SQL &= " 'Razred ' + dbo.tblTenderiKupciEE.RazredID AS RAZRED, 'kg' AS JM,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2013_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2013_2,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2014_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2014_2,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2015_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2015_2,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=1 THEN dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2016_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=2 THEN dbo.tblTenderiKupciEE.PlasiranoBD ELSE 0.00 END) AS G2016_2  " & vbNewLine
        SQL &= " FROM dbo.tblTenderiKupci INNER JOIN " & vbNewLine
        SQL &= " dbo.tblTenderiKupciEE ON dbo.tblTenderiKupci.TenderID = dbo.tblTenderiKupciEE.TenderID " & vbNewLine
        SQL &= " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine
        SQL &= " GROUP BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine
        SQL &= " ORDER BY 'Razred ' + dbo.tblTenderiKupciEE.RazredID " & vbNewLine
        cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
        cmd.CommandType = Data.CommandType.Text
        adapter = New SqlClient.SqlDataAdapter(cmd)
        adapter.Fill(dtSimul)
        adapter.Dispose()
        cmd.Dispose()

        '17	UKUPNO OPĆA NAKNADE KM	
        SQL = "SELECT 22 AS INDEKS, '12' AS RBR, 'UKUPNO OPĆA NAKNADE KM' AS NAZIV, "
        SQL &= " '-' AS RAZRED, '-' AS JM,  " & vbNewLine
        ' E_KMO and E_KMP are summed from tblTenderiKupci without the detail join, so each header
        ' record counts once. With no matching records, the single row holds NULL in every period.
        SQL &= " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2013_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2013_2,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2014_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2014_2,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2015_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2015_2,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2016_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2016_2  " & vbNewLine
        SQL &= " FROM dbo.tblTenderiKupci "
        SQL &= " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine
        cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
        cmd.CommandType = Data.CommandType.Text
        adapter = New SqlClient.SqlDataAdapter(cmd)
        adapter.Fill(dtSimul)
        adapter.Dispose()
        cmd.Dispose()

        '17	UKUPNO POSEBNA NAKNADE KM	
        SQL = "SELECT 23 AS INDEKS, '13' AS RBR, 'UKUPNO POSEBNA NAKNADE KM' AS NAZIV, "
        SQL &= " '-' AS RAZRED, '-' AS JM,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2013_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2013_2,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2014_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2014_2,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2015_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2015_2,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2016_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2016_2  " & vbNewLine
        SQL &= " FROM dbo.tblTenderiKupci "
        SQL &= " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') " & vbNewLine
        cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
        cmd.CommandType = Data.CommandType.Text
        adapter = New SqlClient.SqlDataAdapter(cmd)
        adapter.Fill(dtSimul)
        adapter.Dispose()
        cmd.Dispose()

        '18	UKUPNO OPĆA NAKNADE KM (RJEŠENJE)	
        SQL = "SELECT 24 AS INDEKS, '14' AS RBR, 'UKUPNO OPĆA NAKNADE KM (RJEŠENJE)' AS NAZIV, "
        SQL &= " '-' AS RAZRED, '-' AS JM,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2013_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2013_2,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2014_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2014_2,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2015_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2015_2,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2016_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMO ELSE 0.00 END) AS G2016_2  " & vbNewLine
        SQL &= " FROM dbo.tblTenderiKupci "
        ' Only records whose Z_STATUS equals one of the two listed strings contribute. When
        ' amounts are non-negative, each period here is therefore no greater than the matching
        ' value on the INDEKS 22 row.
        SQL &= " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') AND (Z_STATUS IN ('4. Izdato Rješenje o naknadi','4A. Izdato Rješenje opća naknada')) " & vbNewLine
        cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
        cmd.CommandType = Data.CommandType.Text
        adapter = New SqlClient.SqlDataAdapter(cmd)
        adapter.Fill(dtSimul)
        adapter.Dispose()
        cmd.Dispose()

        '19	UKUPNO POSEBNA NAKNADE KM (RJEŠENJE)	
        SQL = "SELECT 25 AS INDEKS, '15' AS RBR, 'UKUPNO POSEBNA NAKNADE KM (RJEŠENJE)' AS NAZIV, "
        SQL &= " '-' AS RAZRED, '-' AS JM,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2013_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2013 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2013_2,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2014_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2014 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2014_2,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2015_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2015 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2015_2,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=1 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2016_1,  " & vbNewLine
        SQL &= " SUM(CASE WHEN WBCode=2016 AND E_POLUGOD=2 THEN dbo.tblTenderiKupci.E_KMP ELSE 0.00 END) AS G2016_2  " & vbNewLine
        SQL &= " FROM dbo.tblTenderiKupci "
        ' Uses the same status list as the previous section and sums E_KMP, giving the restricted
        ' counterpart of the INDEKS 23 row.
        SQL &= " WHERE (VRSTA = 1) AND (A_KAT_OTPAD='EE') AND (Z_STATUS IN ('4. Izdato Rješenje o naknadi','4A. Izdato Rješenje opća naknada')) " & vbNewLine
        cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
        cmd.CommandType = Data.CommandType.Text
        adapter = New SqlClient.SqlDataAdapter(cmd)
        adapter.Fill(dtSimul)
        adapter.Dispose()
        cmd.Dispose()

        ' Report
        dsRPT.Tables.Add(dtSimul)
        ' Passes the finished dataset under the report name 'Ambalaza_Statistika_EE'. All
        ' remaining arguments are empty strings. The report receives the rows in the order the
        ' sections appended them.
        OpenReport("Ambalaza_Statistika_EE", dsRPT, "", "", "", "", "", "", "", "", "", "", "")
        ' Disposes the DataSet after OpenReport returns.
        dsRPT.Dispose()
    End Sub

End Class
