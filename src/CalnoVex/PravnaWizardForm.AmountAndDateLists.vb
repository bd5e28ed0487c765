Partial Public Class PravnaWizardForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A case's ledger figure as Printaj computes it: the sum of Izraz over the customer-account
    ''' lines of the case up to the balance date, 0.00 when there are none.
    ''' </summary>
    Private Function KarticaIznos(ByVal Izraz As String, ByVal Uvjet As String) As String
        ' The subquery is tied to the outer row through tblTenderiKupci.TenderID, so it only works
        ' inside a query whose FROM names dbo.tblTenderiKupci, as PopulateLVIznos builds. Uvjet is
        ' added as raw text, so it must be empty or start with " AND". The command that runs it
        ' must supply @StanjeNaDan.
        Return "ISNULL((SELECT SUM(CAST(" & Izraz & " AS DECIMAL(18,2))) FROM dbo.tblGkMaster INNER JOIN dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto " &
            "WHERE (dbo.tblKonta.KontoTypeID = 1) AND dbo.tblGKMaster.DATDOK<=@StanjeNaDan AND dbo.tblGkMaster.UgovorID=dbo.tblTenderiKupci.TenderID" & Uvjet & "),0.00)"
    End Function

    Private Sub PopulateLVIznosPotrazivanja()
        ' Only debit lines count. A case with credit lines alone has no matching rows, so the SUM
        ' is NULL and ISNULL turns it into 0.00.
        PopulateLVIznos(LVIznosPotrazivanja, txtIznosPotrazivanja, KarticaIznos("dbo.tblGkMaster.DUGUJE", " AND dbo.tblGkMaster.DUGUJE<>0"), iCountIznosPotrazivanja)
    End Sub

    Private Sub PopulateLVUplaceniIznos()
        ' Same as the claim list, but summed on the credit side.
        PopulateLVIznos(LVUplaceniIznos, txtUplaceniIznos, KarticaIznos("dbo.tblGkMaster.POTRAZUJE", " AND dbo.tblGkMaster.POTRAZUJE<>0"), iCountUplaceniIznos)
    End Sub

    Private Sub PopulateLVOstaloZaNaplatu()
        ' No extra condition is added, so every customer-account line up to the balance date
        ' counts. For example, debits of 500.00 and credits of 200.00 give 300.00 still to
        ' collect.
        PopulateLVIznos(LVOstaloZaNaplatu, txtOstaloZaNaplatu, KarticaIznos("dbo.tblGkMaster.DUGUJE - dbo.tblGkMaster.POTRAZUJE", ""), iCountOstaloZaNaplatu)
    End Sub

    Private Sub PopulateLVDatumIzdavanjaRjesenja()
        PopulateLVDatum(LVDatumIzdavanjaRjesenja, txtDatumIzdavanjaRjesenja, "dbo.tblTenderiKupci.Z_DATUM", iCountDatumIzdavanjaRjesenja)
    End Sub

    Private Sub PopulateLVDatumPrijemaRjesenja()
        ' This list has no filter box, so Nothing is passed. The local counter fills the ByRef
        ' parameter without touching a form field. It starts at 0 rather than -1, so no count is
        ' ever stored.
        Dim iBezBrojanja As Integer = 0
        PopulateLVDatum(LVDatumPrijemaRjesenja, Nothing, "dbo.tblTenderiKupci.F03_DATUM_PRIJEMA", iBezBrojanja)
    End Sub

    Private Sub PopulateLVDatumUplate()
        ' The payment date is the latest credit document up to the balance date. A case with no
        ' credit line yields NULL and shows as the blank entry.
        PopulateLVDatum(LVDatumUplate, txtDatumUplate, "(SELECT MAX(DatDok) FROM dbo.tblGkMaster INNER JOIN dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto " &
            "WHERE (dbo.tblKonta.KontoTypeID = 1) AND dbo.tblGKMaster.DATDOK<=@StanjeNaDan AND dbo.tblGkMaster.UgovorID=dbo.tblTenderiKupci.TenderID AND dbo.tblGkMaster.POTRAZUJE<>0)", iCountDatumUplate)
    End Sub

    ''' <summary>
    ''' Lists the distinct amounts of Izraz, filtered by the box beside the list the same way as the
    ''' interest list ("&gt;25.67", "&lt;=10", "25.67/100.98" or one amount). Text shows the amount,
    ''' the sub-item keeps it with a dot decimal for Printaj. iCount takes the first, unfiltered count.
    ''' </summary>
    Private Sub PopulateLVIznos(ByVal LV As ListView, ByVal txtFilter As Control, ByVal Izraz As String, ByRef iCount As Integer)
        ' Izraz is pasted into the SQL text unchanged, so it must be a scalar expression over
        ' tblTenderiKupci. DISTINCT merges cases with equal amounts into one entry.
        Dim sSQL As String = "SELECT DISTINCT " & Izraz & " AS IZNOS FROM dbo.tblTenderiKupci "
        ' Commas become dots so ParseIznos, which reads the invariant culture, accepts "12,50" as
        ' 12.50.
        Dim sFilter As String = txtFilter.Text.Trim().Replace(",", ".")
        Dim sOperator As String = "="
        Dim bIspravan As Boolean = True
        Dim dOd As Decimal = 0
        Dim dDo As Decimal = 0
        If sFilter <> "" Then
            If sFilter.Contains("/") Then
                Dim sGranice() As String = sFilter.Split("/"c)
                ' A range needs exactly two parseable parts, so "10/20/30" or "10/" is rejected.
                ' The WHERE text is still appended on failure, but the validity check exits before
                ' any command runs.
                bIspravan = sGranice.Length = 2 AndAlso ParseIznos(sGranice(0), dOd) AndAlso ParseIznos(sGranice(1), dDo)
                sSQL = sSQL & " WHERE " & Izraz & " BETWEEN @Od AND @Do "
            Else
                ' Two-character operators are tested first, so ">=5" gives ">=" with amount 5
                ' rather than ">" with "=5". Text with no leading operator keeps "=" and is parsed
                ' whole.
                If sFilter.StartsWith(">=") Or sFilter.StartsWith("<=") Or sFilter.StartsWith("<>") Then
                    sOperator = sFilter.Substring(0, 2)
                ElseIf sFilter.StartsWith(">") Or sFilter.StartsWith("<") Then
                    sOperator = sFilter.Substring(0, 1)
                End If
                If sOperator = "=" Then
                    bIspravan = ParseIznos(sFilter, dOd)
                Else
                    bIspravan = ParseIznos(sFilter.Substring(sOperator.Length), dOd)
                End If
                sSQL = sSQL & " WHERE " & Izraz & " " & sOperator & " @Od "
            End If
        End If
        ' ORDER BY 1 sorts on the first selected column, the amount, so Izraz is not repeated.
        sSQL = sSQL & " ORDER BY 1 "

        If Not bIspravan Then
            MsgBox("Filter nije ispravan!")
            txtFilter.Focus()
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor
        Dim cmd As New SqlClient.SqlCommand(sSQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        ' The balance-date text is converted to SMALLDATETIME when the command runs. Every
        ' KarticaIznos subquery refers to it.
        cmd.Parameters.Add("@StanjeNaDan", SqlDbType.SmallDateTime).Value = txtStanjeNaDan.Text
        ' Both bounds are always added. A query without a range leaves @Do unused at 0.
        cmd.Parameters.AddWithValue("@Od", dOd)
        cmd.Parameters.AddWithValue("@Do", dDo)
        Dim da As New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        da.Fill(dt)
        da.Dispose()
        cmd.Dispose()

        Dim i As Integer
        LV.BeginUpdate()
        LV.Items.Clear()
        ' The count is stored only while the field is -1, so the first fill after a reset fixes it
        ' and later fills leave it alone.
        If iCount = -1 Then iCount = dt.Rows.Count
        For i = 0 To dt.Rows.Count - 1
            Dim itm As New ListViewItem
            itm.Text = FormatNumber(dt.Rows(i)("IZNOS"), 2)
            ' The invariant culture keeps a dot decimal, so 1234.50 gives "1234.50" under any
            ' current culture.
            itm.SubItems.Add(CDec(dt.Rows(i)("IZNOS")).ToString(Globalization.CultureInfo.InvariantCulture))
            itm.Checked = True
            LV.Items.Add(itm)
        Next i
        LV.EndUpdate()
        dt.Dispose()

        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Lists the distinct dates of Izraz like the other date lists: a short date as text and the
    ''' key "yyyy-MM-dd" as sub-item, a blank entry keyed "2000-01-01" for cases with no date. The
    ''' box beside the list, when there is one, filters as its tooltip says ("&gt;28.03.2012",
    ''' "&lt;05.06.2012", "28.03.2012/05.06.2012" or one date).
    ''' </summary>
    Private Sub PopulateLVDatum(ByVal LV As ListView, ByVal txtFilter As Control, ByVal Izraz As String, ByRef iCount As Integer)
        Dim sSQL As String = "SELECT DISTINCT " & Izraz & " AS DATUM FROM dbo.tblTenderiKupci "
        Dim sFilter As String = ""
        Dim sOperator As String = "="
        Dim bIspravan As Boolean = True
        Dim dOd As Date = Nothing
        Dim dDo As Date = Nothing
        ' Without a filter box the filter text stays empty, so no WHERE is added and the validity
        ' check cannot fail.
        If txtFilter IsNot Nothing Then sFilter = txtFilter.Text.Trim()
        If sFilter <> "" Then
            If sFilter.Contains("/") Then
                Dim sGranice() As String = sFilter.Split("/"c)
                ' IsDate follows the current culture. CDate runs only after both parts pass, so a
                ' bad part never throws.
                bIspravan = sGranice.Length = 2 AndAlso IsDate(sGranice(0)) AndAlso IsDate(sGranice(1))
                If bIspravan Then
                    dOd = CDate(sGranice(0))
                    dDo = CDate(sGranice(1))
                End If
                sSQL = sSQL & " WHERE " & Izraz & " BETWEEN @Od AND @Do "
            Else
                If sFilter.StartsWith(">=") Or sFilter.StartsWith("<=") Or sFilter.StartsWith("<>") Then
                    sOperator = sFilter.Substring(0, 2)
                ElseIf sFilter.StartsWith(">") Or sFilter.StartsWith("<") Then
                    sOperator = sFilter.Substring(0, 1)
                End If
                ' The operator is stripped before parsing. Plain text with no operator keeps "="
                ' and is read whole as the date.
                If sOperator <> "=" Then sFilter = sFilter.Substring(sOperator.Length)
                bIspravan = IsDate(sFilter)
                If bIspravan Then dOd = CDate(sFilter)
                sSQL = sSQL & " WHERE " & Izraz & " " & sOperator & " @Od "
            End If
        End If
        sSQL = sSQL & " ORDER BY 1 "

        If Not bIspravan Then
            MsgBox("Filter nije ispravan!")
            txtFilter.Focus()
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor
        Dim cmd As New SqlClient.SqlCommand(sSQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        cmd.Parameters.Add("@StanjeNaDan", SqlDbType.SmallDateTime).Value = txtStanjeNaDan.Text
        ' A bound still at its default Date value is sent as NULL, so a one-date filter sends @Do
        ' as NULL while the query never refers to it.
        cmd.Parameters.Add("@Od", SqlDbType.SmallDateTime).Value = If(dOd = Nothing, CObj(DBNull.Value), dOd)
        cmd.Parameters.Add("@Do", SqlDbType.SmallDateTime).Value = If(dDo = Nothing, CObj(DBNull.Value), dDo)
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        Dim iBroj As Integer = 0
        LV.BeginUpdate()
        LV.Items.Clear()
        ' The list is filled while rows are read, because a reader gives no row count in advance.
        ' iBroj counts them for iCount below.
        Do While dr.Read()
            Dim itm As New ListViewItem
            ' A NULL date gets a blank caption and the fixed key "2000-01-01", matching the other
            ' date lists.
            If NullToPrazno(dr("DATUM")) = "" Then
                itm.Text = ""
                itm.SubItems.Add("2000-01-01")
            Else
                itm.Text = FormatDateTime(dr("DATUM"), Microsoft.VisualBasic.DateFormat.ShortDate)
                ' The key has a four-digit year and a two-digit month and day, whatever the
                ' culture of the caption above.
                itm.SubItems.Add(CDate(dr("DATUM")).ToString("yyyy-MM-dd"))
            End If
            itm.Checked = True
            LV.Items.Add(itm)
            iBroj = iBroj + 1
        Loop
        LV.EndUpdate()
        dr.Close()
        If iCount = -1 Then iCount = iBroj

        ' The first entry is selected only when the query returned rows.
        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
        Cursor.Current = Cursors.Default
    End Sub

End Class
