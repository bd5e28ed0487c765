' Fills the wizard's filter lists with the distinct values stored in dbo.tblTenderiKupci: stage
' dates, interest and principal amounts, outcome codes and legal notes. Every item starts checked,
' and the first item is selected once a list is filled. Date lists show a culture-formatted date
' and keep a zero-padded year-month-day key in the first subitem. Amount lists show a two-decimal
' number and keep a dot-decimal key. PopulateLVKamate also turns text typed into txtObracunKamate
' into a parameterized WHERE clause, helper functions rewrite day.month.year text as
' year-month-day strings, and column-header clicks invert the check marks of whole lists.
Imports System.Data.SqlClient
Imports System.Data.OleDb

Partial Public Class PravnaWizardForm
    Inherits System.Windows.Forms.Form

#Region "Pravna lista"

    ''' <summary>
    ''' Lists each distinct F08_DATUM_DOSTAVE value. It reads on the connection returned by AppGetDB
    ''' and fills the list straight from a forward-only reader, so the list matches the database at
    ''' the moment of the call.
    ''' </summary>
    Private Sub PopulateLVZalbaNaRjesenje()
        Cursor.Current = Cursors.WaitCursor

        ' DISTINCT collapses repeated dates into one row, and SQL Server sorts NULL ahead of every
        ' date in ascending order, so a NULL row, if there is one, becomes the first item.
        Dim cmd As New SqlCommand("SELECT DISTINCT F08_DATUM_DOSTAVE FROM dbo.tblTenderiKupci ORDER BY F08_DATUM_DOSTAVE ", AppGetDB())
        cmd.CommandType = CommandType.Text
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        ' Only the command object is released here; the reader stays open and is read until
        ' dr.Close below.
        cmd.Dispose()

        ' BeginUpdate holds back repainting while items are added, and the matching EndUpdate
        ' redraws the list once.
        LVZalbaNaRjesenje.BeginUpdate()
        LVZalbaNaRjesenje.Items.Clear()
        Do While dr.Read()
            Dim itm As ListViewItem = New ListViewItem

            ' A value that NullToPrazno turns into an empty string, such as a NULL date, gets
            ' blank display text and the fixed placeholder key instead of a parsed date.
            If NullToPrazno(dr("F08_DATUM_DOSTAVE")) = "" OrElse NullToPrazno(dr("F08_DATUM_DOSTAVE")) = "" Then
                itm.Text = ""
                itm.SubItems.Add("2000-01-01")
            Else
                ' The visible text follows the current culture's short date pattern, so it can
                ' differ between machines; the subitem added next does not depend on culture.
                itm.Text = FormatDateTime(dr("F08_DATUM_DOSTAVE"), Microsoft.VisualBasic.DateFormat.ShortDate)
                ' Month and day are padded to two digits, so month 3 and day 5 become 03 and 05.
                ' This keeps the year-month-day keys in the same order as the dates when they are
                ' compared as text.
                itm.SubItems.Add(Year(dr("F08_DATUM_DOSTAVE")) & "-" & Month(dr("F08_DATUM_DOSTAVE")).ToString().PadLeft(2, "0"c) & "-" & DateAndTime.Day(dr("F08_DATUM_DOSTAVE")).ToString().PadLeft(2, "0"c))
            End If

            ' New items start checked, so every distinct value is marked until the user clears it.
            itm.Checked = True
            LVZalbaNaRjesenje.Items.Add(itm)
        Loop
        LVZalbaNaRjesenje.EndUpdate()
        dr.Close()

        ' Selecting the first item only happens when the query returned at least one row; an empty
        ' list is left with no selection.
        If LVZalbaNaRjesenje.Items.Count > 0 Then LVZalbaNaRjesenje.Items(0).Selected = True
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Same reader pattern as the delivery-date list, applied to the distinct F10_DATUM values for
    ''' the second-instance decision list.
    ''' </summary>
    Private Sub PopulateLVOdluka2Stepenog()
        Cursor.Current = Cursors.WaitCursor

        Dim cmd As New SqlCommand("SELECT DISTINCT F10_DATUM FROM dbo.tblTenderiKupci ORDER BY F10_DATUM ", AppGetDB())
        cmd.CommandType = CommandType.Text
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        LVOdluka2Stepenog.BeginUpdate()
        LVOdluka2Stepenog.Items.Clear()
        Do While dr.Read()
            Dim itm As ListViewItem = New ListViewItem

            If NullToPrazno(dr("F10_DATUM")) = "" OrElse NullToPrazno(dr("F10_DATUM")) = "" Then
                itm.Text = ""
                itm.SubItems.Add("2000-01-01")
            Else
                itm.Text = FormatDateTime(dr("F10_DATUM"), Microsoft.VisualBasic.DateFormat.ShortDate)
                itm.SubItems.Add(Year(dr("F10_DATUM")) & "-" & Month(dr("F10_DATUM")).ToString().PadLeft(2, "0"c) & "-" & DateAndTime.Day(dr("F10_DATUM")).ToString().PadLeft(2, "0"c))
            End If

            itm.Checked = True
            LVOdluka2Stepenog.Items.Add(itm)
        Loop
        LVOdluka2Stepenog.EndUpdate()
        dr.Close()

        If LVOdluka2Stepenog.Items.Count > 0 Then LVOdluka2Stepenog.Items(0).Selected = True
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Same pattern for the distinct F05_DATUM_DOC values. A NULL sorts first and gets the
    ''' placeholder key, and every other row gets its padded year-month-day key.
    ''' </summary>
    Private Sub PopulateLVDatumPodanjaUDocniju()
        Cursor.Current = Cursors.WaitCursor

        Dim cmd As New SqlCommand("SELECT DISTINCT F05_DATUM_DOC FROM dbo.tblTenderiKupci ORDER BY F05_DATUM_DOC ", AppGetDB())
        cmd.CommandType = CommandType.Text
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        LVDatumPadanjaUDocniju.BeginUpdate()
        LVDatumPadanjaUDocniju.Items.Clear()
        Do While dr.Read()
            Dim itm As ListViewItem = New ListViewItem

            If NullToPrazno(dr("F05_DATUM_DOC")) = "" OrElse NullToPrazno(dr("F05_DATUM_DOC")) = "" Then
                itm.Text = ""
                itm.SubItems.Add("2000-01-01")
            Else
                itm.Text = FormatDateTime(dr("F05_DATUM_DOC"), Microsoft.VisualBasic.DateFormat.ShortDate)
                itm.SubItems.Add(Year(dr("F05_DATUM_DOC")) & "-" & Month(dr("F05_DATUM_DOC")).ToString().PadLeft(2, "0"c) & "-" & DateAndTime.Day(dr("F05_DATUM_DOC")).ToString().PadLeft(2, "0"c))
            End If

            itm.Checked = True
            LVDatumPadanjaUDocniju.Items.Add(itm)
        Loop
        LVDatumPadanjaUDocniju.EndUpdate()
        dr.Close()

        If LVDatumPadanjaUDocniju.Items.Count > 0 Then LVDatumPadanjaUDocniju.Items(0).Selected = True
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Same pattern for the distinct F12_DATUM_IZDAVANJA values, filling the reminder issue-date
    ''' list.
    ''' </summary>
    Private Sub PopulateLVDatumIzdavanjaOpomene()
        Cursor.Current = Cursors.WaitCursor

        Dim cmd As New SqlCommand("SELECT DISTINCT F12_DATUM_IZDAVANJA FROM dbo.tblTenderiKupci ORDER BY F12_DATUM_IZDAVANJA ", AppGetDB())
        cmd.CommandType = CommandType.Text
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        LVDatumIzdavanjaOpomene.BeginUpdate()
        LVDatumIzdavanjaOpomene.Items.Clear()
        Do While dr.Read()
            Dim itm As ListViewItem = New ListViewItem

            If NullToPrazno(dr("F12_DATUM_IZDAVANJA")) = "" OrElse NullToPrazno(dr("F12_DATUM_IZDAVANJA")) = "" Then
                itm.Text = ""
                itm.SubItems.Add("2000-01-01")
            Else
                itm.Text = FormatDateTime(dr("F12_DATUM_IZDAVANJA"), Microsoft.VisualBasic.DateFormat.ShortDate)
                itm.SubItems.Add(Year(dr("F12_DATUM_IZDAVANJA")) & "-" & Month(dr("F12_DATUM_IZDAVANJA")).ToString().PadLeft(2, "0"c) & "-" & DateAndTime.Day(dr("F12_DATUM_IZDAVANJA")).ToString().PadLeft(2, "0"c))
            End If

            itm.Checked = True
            LVDatumIzdavanjaOpomene.Items.Add(itm)
        Loop
        LVDatumIzdavanjaOpomene.EndUpdate()
        dr.Close()

        If LVDatumIzdavanjaOpomene.Items.Count > 0 Then LVDatumIzdavanjaOpomene.Items(0).Selected = True
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Same pattern for the distinct F12_DATUM_PRIJEMA values, filling the reminder receipt-date
    ''' list.
    ''' </summary>
    Private Sub PopulateLVDatumPrijemaOpomene()
        Cursor.Current = Cursors.WaitCursor

        Dim cmd As New SqlCommand("SELECT DISTINCT F12_DATUM_PRIJEMA FROM dbo.tblTenderiKupci ORDER BY F12_DATUM_PRIJEMA ", AppGetDB())
        cmd.CommandType = CommandType.Text
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        LVDatumPrijemaOpomene.BeginUpdate()
        LVDatumPrijemaOpomene.Items.Clear()
        Do While dr.Read()
            Dim itm As ListViewItem = New ListViewItem

            If NullToPrazno(dr("F12_DATUM_PRIJEMA")) = "" OrElse NullToPrazno(dr("F12_DATUM_PRIJEMA")) = "" Then
                itm.Text = ""
                itm.SubItems.Add("2000-01-01")
            Else
                itm.Text = FormatDateTime(dr("F12_DATUM_PRIJEMA"), Microsoft.VisualBasic.DateFormat.ShortDate)
                itm.SubItems.Add(Year(dr("F12_DATUM_PRIJEMA")) & "-" & Month(dr("F12_DATUM_PRIJEMA")).ToString().PadLeft(2, "0"c) & "-" & DateAndTime.Day(dr("F12_DATUM_PRIJEMA")).ToString().PadLeft(2, "0"c))
            End If

            itm.Checked = True
            LVDatumPrijemaOpomene.Items.Add(itm)
        Loop
        LVDatumPrijemaOpomene.EndUpdate()
        dr.Close()

        If LVDatumPrijemaOpomene.Items.Count > 0 Then LVDatumPrijemaOpomene.Items(0).Selected = True
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Same pattern for the distinct F12_DATUM_DOSTAVA values, which fill the list of payments
    ''' after a reminder.
    ''' </summary>
    Private Sub PopulateLVDatumUplatePoOpomeni()
        Cursor.Current = Cursors.WaitCursor

        Dim cmd As New SqlCommand("SELECT DISTINCT F12_DATUM_DOSTAVA FROM dbo.tblTenderiKupci ORDER BY F12_DATUM_DOSTAVA ", AppGetDB())
        cmd.CommandType = CommandType.Text
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        LVDatumUplatePoOpomeni.BeginUpdate()
        LVDatumUplatePoOpomeni.Items.Clear()
        Do While dr.Read()
            Dim itm As ListViewItem = New ListViewItem

            If NullToPrazno(dr("F12_DATUM_DOSTAVA")) = "" OrElse NullToPrazno(dr("F12_DATUM_DOSTAVA")) = "" Then
                itm.Text = ""
                itm.SubItems.Add("2000-01-01")
            Else
                itm.Text = FormatDateTime(dr("F12_DATUM_DOSTAVA"), Microsoft.VisualBasic.DateFormat.ShortDate)
                itm.SubItems.Add(Year(dr("F12_DATUM_DOSTAVA")) & "-" & Month(dr("F12_DATUM_DOSTAVA")).ToString().PadLeft(2, "0"c) & "-" & DateAndTime.Day(dr("F12_DATUM_DOSTAVA")).ToString().PadLeft(2, "0"c))
            End If

            itm.Checked = True
            LVDatumUplatePoOpomeni.Items.Add(itm)
        Loop
        LVDatumUplatePoOpomeni.EndUpdate()
        dr.Close()

        If LVDatumUplatePoOpomeni.Items.Count > 0 Then LVDatumUplatePoOpomeni.Items(0).Selected = True
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Lists distinct interest amounts, narrowed by an optional filter typed in txtObracunKamate.
    ''' The filter text is parsed first. Invalid text stops the method before any query runs. Valid
    ''' text is sent as parameters rather than pasted into the SQL.
    ''' </summary>
    Private Sub PopulateLVKamate()
        Cursor.Current = Cursors.WaitCursor

        Dim sSQL As String = ""
        Dim i As Integer

        ' ISNULL maps missing interest to 0.00 before the cast, so NULL rows merge with real zero
        ' amounts into a single 0.00 item.
        sSQL = "SELECT DISTINCT CAST(ISNULL(F16_KAMATA,0.00) AS DECIMAL(18,2)) AS KAMATA "
        sSQL = sSQL & " FROM dbo.tblTenderiKupci "

        'Filter
        '1. Raspon
        '2. <
        '3. <=
        '4. >
        '5. >=
        '6. =
        Dim sFilter As String = ""
        Dim sOperator As String = ""
        Dim bIspravan As Boolean = True
        Dim dOd As Decimal = 0
        Dim dDo As Decimal = 0
        sFilter = txtObracunKamate.Text
        ' Blank or whitespace-only filter text adds no WHERE clause, so every distinct amount is
        ' listed.
        If sFilter.Trim() <> "" Then
            ' Commas become dots so that ParseIznos, which parses with the invariant culture,
            ' accepts either decimal separator; for example 12,5 becomes 12.5.
            sFilter = sFilter.Trim().Replace(",", ".")
            'Raspon
            If sFilter.Contains("/") Then
                ' A slash means a range: "10,5/20" becomes "10.5/20", which splits into 10.5 and
                ' 20 and produces BETWEEN @Od AND @Do.
                Dim sGranice() As String = sFilter.Split("/"c)
                ' The range is valid only when there are exactly two parts and both parse, so
                ' "1/2/3" or "/20" is rejected.
                bIspravan = sGranice.Length = 2 AndAlso ParseIznos(sGranice(0), dOd) AndAlso ParseIznos(sGranice(1), dDo)
                sSQL = sSQL & " WHERE CAST(ISNULL(F16_KAMATA,0.00) AS DECIMAL(18,2)) BETWEEN @Od AND @Do "
            ElseIf sFilter.Substring(0, 1) = ">" Then
                ' The two-character operator is tested first; for ">=5" the operator is ">=" and
                ' the number is read from position 2, giving 5.
                sOperator = If(sFilter.StartsWith(">="), ">=", ">")
                bIspravan = ParseIznos(sFilter.Substring(sOperator.Length), dOd)
                sSQL = sSQL & " WHERE CAST(ISNULL(F16_KAMATA,0.00) AS DECIMAL(18,2)) " & sOperator & " @Od "
            ElseIf sFilter.Substring(0, 1) = "<" Then
                ' "<=" and "<>" are checked before the bare "<", so "<>0" produces a not-equal
                ' test against 0 and "<3" a strict less-than.
                sOperator = If(sFilter.StartsWith("<="), "<=", If(sFilter.StartsWith("<>"), "<>", "<"))
                bIspravan = ParseIznos(sFilter.Substring(sOperator.Length), dOd)
                sSQL = sSQL & " WHERE CAST(ISNULL(F16_KAMATA,0.00) AS DECIMAL(18,2)) " & sOperator & " @Od "
            Else
                ' Text with no slash or leading comparison sign is an exact-match filter, for
                ' example "7.25" produces = 7.25.
                bIspravan = ParseIznos(sFilter, dOd)
                sSQL = sSQL & " WHERE CAST(ISNULL(F16_KAMATA,0.00) AS DECIMAL(18,2)) = @Od "
            End If
        End If
        ' Ordering by the same cast expression used in the SELECT keeps the list in ascending
        ' numeric order.
        sSQL = sSQL & " ORDER BY CAST(ISNULL(F16_KAMATA,0.00) AS DECIMAL(18,2)) "

        ' Parse failures surface here, after the SQL text is built but before it runs. The user
        ' sees the message, the filter text is selected for editing, and the list keeps its
        ' previous items.
        If Not bIspravan Then
            MsgBox("Filter nije ispravan!")
            txtObracunKamate.Focus()
            txtObracunKamate.SelectAll()
            Exit Sub
        End If

        Dim cmd As SqlCommand = New SqlCommand(sSQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        ' Both parameters are always supplied: @Do stays 0 unless a range was parsed, and a
        ' parameter the SQL does not reference has no effect on the query.
        cmd.Parameters.AddWithValue("@Od", dOd)
        cmd.Parameters.AddWithValue("@Do", dDo)
        Dim da As New SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        Try
            ' An error raised while the query runs is reported with the same invalid-filter
            ' message and handling as a parse failure.
            da.Fill(dt)
        Catch
            MsgBox("Filter nije ispravan!")
            txtObracunKamate.Focus()
            txtObracunKamate.SelectAll()
            Exit Sub
        End Try
        da.Dispose()
        cmd.Dispose()

        LVKamata.BeginUpdate()
        LVKamata.Items.Clear()
        ' The count is stored only while iCountObracunKamate still holds -1, so it records the row
        ' count of the first successful load and later filtered loads leave it unchanged.
        If iCountObracunKamate = -1 Then iCountObracunKamate = dt.Rows.Count
        For i = 0 To dt.Rows.Count - 1
            Dim itm As ListViewItem = New ListViewItem
            ' The display text uses two decimals in the current culture's number format.
            itm.Text = FormatNumber(dt.Rows(i)("KAMATA"), 2)
            ' The key swaps a culture comma for a dot, so an amount shown as 12,50 is stored as
            ' 12.50.
            itm.SubItems.Add(dt.Rows(i)("KAMATA").ToString.Replace(",", "."))
            itm.Checked = True
            LVKamata.Items.Add(itm)
        Next i
        LVKamata.EndUpdate()
        dt.Dispose()

        If LVKamata.Items.Count > 0 Then LVKamata.Items(0).Selected = True
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Parses an amount with the invariant culture, where the dot is the decimal separator.
    ''' NumberStyles.Number allows surrounding spaces, a sign and thousands separators. For example
    ''' " 12.5 " returns True with Iznos 12.5, and "abc" returns False with Iznos set to 0.
    ''' </summary>
    Private Function ParseIznos(Ulaz As String, ByRef Iznos As Decimal) As Boolean
        Return Decimal.TryParse(Ulaz.Trim(), Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, Iznos)
    End Function
    ''' <summary>
    ''' Same reader pattern as the other date lists, applied to the distinct F17_DATUM values for
    ''' the proposal-delivery list.
    ''' </summary>
    Private Sub PopulateLVDatumDostavePrijedloga()
        Cursor.Current = Cursors.WaitCursor

        Dim cmd As New SqlCommand("SELECT DISTINCT F17_DATUM FROM dbo.tblTenderiKupci ORDER BY F17_DATUM ", AppGetDB())
        cmd.CommandType = CommandType.Text
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        LVDatumDostavePrijedloga.BeginUpdate()
        LVDatumDostavePrijedloga.Items.Clear()
        Do While dr.Read()
            Dim itm As ListViewItem = New ListViewItem

            If NullToPrazno(dr("F17_DATUM")) = "" OrElse NullToPrazno(dr("F17_DATUM")) = "" Then
                itm.Text = ""
                itm.SubItems.Add("2000-01-01")
            Else
                itm.Text = FormatDateTime(dr("F17_DATUM"), Microsoft.VisualBasic.DateFormat.ShortDate)
                itm.SubItems.Add(Year(dr("F17_DATUM")) & "-" & Month(dr("F17_DATUM")).ToString().PadLeft(2, "0"c) & "-" & DateAndTime.Day(dr("F17_DATUM")).ToString().PadLeft(2, "0"c))
            End If

            itm.Checked = True
            LVDatumDostavePrijedloga.Items.Add(itm)
        Loop
        LVDatumDostavePrijedloga.EndUpdate()
        dr.Close()

        If LVDatumDostavePrijedloga.Items.Count > 0 Then LVDatumDostavePrijedloga.Items(0).Selected = True
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Lists the distinct totals of principal plus interest, with no user filter applied.
    ''' </summary>
    Private Sub PopulateLVIznosGlavniceKamate()
        Cursor.Current = Cursors.WaitCursor

        Dim sSQL As String = ""
        ' Each column is replaced by 0.00 before the addition, so one NULL does not make the sum
        ' NULL; 100 with a NULL second column gives 100.00.
        sSQL = "SELECT DISTINCT CAST(ISNULL(F18_IZNOS,0.00) + ISNULL(F18_IZNOSA,0.00) AS DECIMAL(18,2)) AS IZNOS " _
            & "FROM dbo.tblTenderiKupci " _
            & "ORDER BY CAST(ISNULL(F18_IZNOS,0.00) + ISNULL(F18_IZNOSA,0.00) AS DECIMAL(18,2)) "

        Dim i As Integer

        Dim cmd As SqlCommand = New SqlCommand(sSQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        Dim da As New SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        da.Fill(dt)
        da.Dispose()
        cmd.Dispose()

        LVIznosGlavniceKamate.BeginUpdate()
        LVIznosGlavniceKamate.Items.Clear()
        For i = 0 To dt.Rows.Count - 1
            Dim itm As ListViewItem = New ListViewItem
            itm.Text = FormatNumber(dt.Rows(i)("IZNOS"), 2)
            ' As with the interest list, the key replaces a culture comma with a dot so it holds a
            ' dot-decimal value.
            itm.SubItems.Add(dt.Rows(i)("IZNOS").ToString.Replace(",", "."))
            itm.Checked = True
            LVIznosGlavniceKamate.Items.Add(itm)
        Next i
        LVIznosGlavniceKamate.EndUpdate()
        dt.Dispose()

        If LVIznosGlavniceKamate.Items.Count > 0 Then LVIznosGlavniceKamate.Items(0).Selected = True
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Lists each distinct outcome code, with no separate sort key subitem.
    ''' </summary>
    Private Sub PopulateLVIshod()
        Cursor.Current = Cursors.WaitCursor

        ' The outcome is the column the report lists as ISHOD_IZVRSENOG_POSTUPKA (WBCode).
        Dim cmd As New SqlCommand("SELECT DISTINCT ISNULL(WBCode,'') AS ISHOD FROM dbo.tblTenderiKupci ORDER BY ISNULL(WBCode,'') ", AppGetDB())
        cmd.CommandType = CommandType.Text
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        LVIshod.BeginUpdate()
        LVIshod.Items.Clear()
        Do While dr.Read()
            Dim itm As ListViewItem = New ListViewItem
            ' The text is taken straight from the reader; ISNULL in the query means no NULL can
            ' reach this assignment.
            itm.Text = dr("ISHOD")
            itm.Checked = True
            LVIshod.Items.Add(itm)
        Loop
        LVIshod.EndUpdate()
        dr.Close()

        If LVIshod.Items.Count > 0 Then LVIshod.Items(0).Selected = True
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Lists each distinct legal note from Z_PRAVNA, with NULL and empty notes combined into one
    ''' blank item by ISNULL.
    ''' </summary>
    Private Sub PopulateLVNapomena()
        Cursor.Current = Cursors.WaitCursor

        Dim sSQL As String = ""

        sSQL = "SELECT DISTINCT ISNULL(Z_PRAVNA,'') AS Z_PRAVNA "
        sSQL = sSQL & " FROM dbo.tblTenderiKupci "
        sSQL = sSQL & " ORDER BY ISNULL(Z_PRAVNA,'') "

        Dim cmd As New SqlCommand(sSQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        LVNapomena.BeginUpdate()
        LVNapomena.Items.Clear()
        Do While dr.Read()
            Dim itm As ListViewItem = New ListViewItem
            itm.Text = dr("Z_PRAVNA")
            itm.Checked = True
            LVNapomena.Items.Add(itm)
        Loop
        LVNapomena.EndUpdate()
        dr.Close()

        If LVNapomena.Items.Count > 0 Then LVNapomena.Items(0).Selected = True
        Cursor.Current = Cursors.Default
    End Sub
#End Region

#Region "Pomocne funkcije"
    ''' <summary>
    ''' Rewrites day.month.year text as year-month-day, padding day and month to two digits; day 5,
    ''' month 3 and year Y become Y-03-05. Text with fewer than three dot-separated parts makes the
    ''' array lookup throw, and the catch returns the input as NullToPrazno gives it.
    ''' </summary>
    Private Function HTMLDatum(Ulaz As String) As String
        Dim sVrati As String = ""

        Try
            Dim sNiz = Ulaz.Split(".")
            Dim sDan As String = sNiz(0).ToString.PadLeft(2, "0")
            Dim sMjesec As String = sNiz(1).ToString.PadLeft(2, "0")
            ' Only the first three parts are used, and the year is copied unpadded and unchecked,
            ' so anything after the second dot lands in the year.
            Dim sGodina As String = sNiz(2).ToString

            Dim sDatum As String = sGodina & "-" & sMjesec & "-" & sDan

            sVrati = sDatum
        Catch ex As Exception
            sVrati = NullToPrazno(Ulaz)
        End Try

        Return sVrati
    End Function
    ''' <summary>
    ''' Turns "d.m.y/d.m.y" into a fragment of the form " 'y-mm-dd' AND 'y-mm-dd' ". The quotes and
    ''' spaces are included so the fragment can follow a BETWEEN directly.
    ''' </summary>
    Private Function HTMLDatumBetween(Ulaz As String) As String
        Dim sVrati As String = ""

        Try
            ' Both halves are split the same way as in HTMLDatum; missing parts on either side of
            ' the slash throw, and the catch returns the input as NullToPrazno gives it.
            Dim sNiz = Ulaz.Split("/")

            Dim sNiz1 = sNiz(0).ToString.Split(".")
            Dim sDan1 As String = sNiz1(0).ToString.PadLeft(2, "0")
            Dim sMjesec1 As String = sNiz1(1).ToString.PadLeft(2, "0")
            Dim sGodina1 As String = sNiz1(2).ToString

            Dim sDatum1 As String = "'" & sGodina1 & "-" & sMjesec1 & "-" & sDan1 & "'"

            Dim sNiz2 = sNiz(1).ToString.Split(".")
            Dim sDan2 As String = sNiz2(0).ToString.PadLeft(2, "0")
            Dim sMjesec2 As String = sNiz2(1).ToString.PadLeft(2, "0")
            Dim sGodina2 As String = sNiz2(2).ToString

            Dim sDatum2 As String = "'" & sGodina2 & "-" & sMjesec2 & "-" & sDan2 & "'"

            sVrati = " " & sDatum1 & " AND " & sDatum2 & " "
        Catch ex As Exception
            sVrati = NullToPrazno(Ulaz)
        End Try

        Return sVrati
    End Function
#End Region

#Region "Pravna lista"
    ''' <summary>
    ''' A column-header click inverts each item's check mark rather than setting them all, so 3
    ''' checked items out of 5 become the other 2.
    ''' </summary>
    Private Sub LVGodine_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LVGodine.ColumnClick
        Dim i As Integer
        For i = 0 To LVGodine.Items.Count - 1
            LVGodine.Items(i).Checked = Not LVGodine.Items(i).Checked
        Next i
    End Sub
    ''' <summary>
    ''' Same header-click inversion for the types list.
    ''' </summary>
    Private Sub LVVrste_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LVVrste.ColumnClick
        Dim i As Integer
        For i = 0 To LVVrste.Items.Count - 1
            LVVrste.Items(i).Checked = Not LVVrste.Items(i).Checked
        Next i
    End Sub
    ''' <summary>
    ''' Same header-click inversion for the projects list.
    ''' </summary>
    Private Sub LVProjekti_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LVProjekti.ColumnClick
        Dim i As Integer
        For i = 0 To LVProjekti.Items.Count - 1
            LVProjekti.Items(i).Checked = Not LVProjekti.Items(i).Checked
        Next i
    End Sub
    ''' <summary>
    ''' Same header-click inversion as the other lists, but wrapped in BeginUpdate and EndUpdate so
    ''' the list redraws once after all items are flipped.
    ''' </summary>
    Private Sub LVObveznici_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LVObveznici.ColumnClick
        Dim i As Integer
        LVObveznici.BeginUpdate()
        For i = 0 To LVObveznici.Items.Count - 1
            LVObveznici.Items(i).Checked = Not LVObveznici.Items(i).Checked
        Next i
        LVObveznici.EndUpdate()
    End Sub
    ''' <summary>
    ''' Same header-click inversion for the half-year list.
    ''' </summary>
    Private Sub LVPolugodista_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LVPolugodista.ColumnClick
        Dim i As Integer
        For i = 0 To LVPolugodista.Items.Count - 1
            LVPolugodista.Items(i).Checked = Not LVPolugodista.Items(i).Checked
        Next i
    End Sub
    ''' <summary>
    ''' Same header-click inversion for the decision-number list.
    ''' </summary>
    Private Sub LVBrojRjesenja_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LVBrojRjesenja.ColumnClick
        Dim i As Integer
        For i = 0 To LVBrojRjesenja.Items.Count - 1
            LVBrojRjesenja.Items(i).Checked = Not LVBrojRjesenja.Items(i).Checked
        Next i
    End Sub
    ''' <summary>
    ''' Same header-click inversion for the decision issue-date list.
    ''' </summary>
    Private Sub LVDatumIzdavanjaRjesenja_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LVDatumIzdavanjaRjesenja.ColumnClick
        Dim i As Integer
        For i = 0 To LVDatumIzdavanjaRjesenja.Items.Count - 1
            LVDatumIzdavanjaRjesenja.Items(i).Checked = Not LVDatumIzdavanjaRjesenja.Items(i).Checked
        Next i
    End Sub
#End Region

End Class
