' Builds a filtered report of customer tender records from SQL Server and shows it in a DevExpress
' preview. Printaj reads the checked items of the form's ListView filters and turns each partial
' selection into an IN list. It appends those lists to one SELECT over tblTenderiKupci joined to
' tblPartners, with ledger columns computed as of the date in txtStanjeNaDan. Filters on the four
' computed ledger columns (three amounts and the last payment date) cannot be written that way, so
' they are applied in memory after the fill, against small DataTables keyed on the checked values.
' The rows that remain are numbered in TenderID order and passed to rptx_PravnaWizard, while the
' form caption reports each stage.
Imports System.Data.SqlClient
Imports System.Text
Imports DevExpress.XtraReports.UI

Partial Public Class PravnaWizardForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole pipeline synchronously on the UI thread: normalise the cut-off date, build
    ''' the filter lists, run the query, derive display columns, post-filter, renumber and preview.
    ''' Each filter string stays empty when its ListView needs no restriction, and an empty string
    ''' means the matching SQL clause or in-memory pass is skipped, so the order of the sections
    ''' below does not change which rows survive.
    ''' </summary>
    Private Sub Printaj()
        Dim i As Integer
        Dim sqlCommand As String = ""
        Dim sqlWhereGodina As String = ""
        Dim sqlWhereVrste As String = ""
        Dim sqlWhereProjekt As String = ""
        Dim sqlWhereObveznik As String = ""
        Dim sqlWherePolugodiste As String = ""
        Dim sqlWhereBrojRjesenja As String = ""
        Dim sqlWhereDatumIzdavanjaRjesenja As String = ""
        Dim sqlWhereDatumPrijemaRjesenja As String = ""
        Dim sqlWhereIznosPotrazivanja As String = ""
        Dim sqlWhereUplaceniIznos As String = ""
        Dim sqlWhereOstaloZaNaplatu As String = ""
        Dim sqlWhereDatumUplate As String = ""
        Dim sqlWhereZalbaNaRjesenje As String = ""
        Dim sqlWhereOdluka2Stepenog As String = ""
        Dim sqlWhereDatumPadanjaUDocniju As String = ""
        Dim sqlWhereDatumIzdavanjaOpomene As String = ""
        Dim sqlWhereDatumPrijemaOpomene As String = ""
        Dim sqlWhereDatumUplatePoOpomeni As String = ""
        Dim sqlWhereObracuunKamate As String = ""
        Dim sqlWhereDatumDostavePrijedloga As String = ""
        Dim sqlWhereIznosGlavniceKamate As String = ""
        Dim sqlWhereNapomena As String = ""

        ' Shared buffer for the longer lists. The Obveznik section appends to it as created here,
        ' and every later section replaces it with a fresh StringBuilder before appending, so no
        ' text carries over from one list into the next.
        Dim sb As System.Text.StringBuilder = New System.Text.StringBuilder()

        ' Last item index of the ListView being scanned. Each section reuses it, and it is also
        ' the denominator shown in the progress caption.
        Dim iFor As Integer = 0

        ' The wait cursor is restored both on the error exit after Fill and at the normal end of
        ' the method.
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        ' The cut-off date falls back to today's short date when the box is empty or IsDate
        ' rejects it. This leaves a value IsDate accepts for both the @StanjeNaDan parameter and
        ' the CDate call that builds the report.
        If txtStanjeNaDan.Text = "" Then txtStanjeNaDan.Text = FormatDateTime(Now, DateFormat.ShortDate)
        If IsDate(txtStanjeNaDan.Text) = False Then txtStanjeNaDan.Text = FormatDateTime(Now, DateFormat.ShortDate)

        'GODINE
        Text = "Pripremam Godine..."
        ' A list is built only when some items are unchecked. Example: five years listed with 2019
        ' and 2020 checked gives '2019','2020', with any embedded quote doubled. With every item
        ' checked the string stays empty and no clause is added. With none checked the loop runs
        ' zero times, so the string is also empty and again nothing is filtered.
        If LVGodine.CheckedItems.Count <> LVGodine.Items.Count Then
            For i = 0 To LVGodine.CheckedItems.Count - 1
                If i = 0 Then
                    sqlWhereGodina = "'" & LVGodine.CheckedItems(i).Text.Replace("'", "''") & "'"
                Else
                    sqlWhereGodina = sqlWhereGodina & ",'" & LVGodine.CheckedItems(i).Text.Replace("'", "''") & "'"
                End If
            Next
        End If

        'VRSTE
        If LVVrste.CheckedItems.Count <> LVVrste.Items.Count Then
            Text = "Pripremam Vrste..."
            For i = 0 To LVVrste.CheckedItems.Count - 1
                If i = 0 Then
                    sqlWhereVrste = "'" & LVVrste.CheckedItems(i).Text.Replace("'", "''") & "'"
                Else
                    sqlWhereVrste = sqlWhereVrste & ",'" & LVVrste.CheckedItems(i).Text.Replace("'", "''") & "'"
                End If
            Next
        End If

        'PROJEKTI
        If LVProjekti.CheckedItems.Count <> LVProjekti.Items.Count Then
            Text = "Pripremam Projekte..."
            For i = 0 To LVProjekti.CheckedItems.Count - 1
                If i = 0 Then
                    ' Project ids are joined without quotes, so each item's text must already be a
                    ' literal that the ProjectID comparison accepts. The Polugodiste, Obveznik,
                    ' Kamata and Glavnica lists follow the same rule.
                    sqlWhereProjekt = LVProjekti.CheckedItems(i).Text
                Else
                    sqlWhereProjekt = sqlWhereProjekt & "," & LVProjekti.CheckedItems(i).Text
                End If
            Next
        End If

        'OBVEZNICI
        If LVObveznici.CheckedItems.Count <> iCountObveznik Then
            ' This section tests against iCountObveznik instead of the item count. It walks every
            ' item and checks .Checked rather than using CheckedItems. The caption shows
            ' index/last index, so the fourth of ten items reads 'Pripremam Obveznike...3/9'.
            Text = "Pripremam Obveznike..."
            iFor = LVObveznici.Items.Count - 1
            For i = 0 To iFor
                If LVObveznici.Items(i).Checked = True Then
                    ' The first value goes in without a leading comma. sb is still empty here
                    ' because no earlier section has written to it.
                    If sb.Length = 0 Then
                        sb.Append(LVObveznici.Items(i).Text)
                    Else
                        sb.Append("," & LVObveznici.Items(i).Text)
                    End If

                    Text = "Pripremam Obveznike..." & i & "/" & iFor
                End If
            Next
            sqlWhereObveznik = sb.ToString
        End If

        'POLUGODISTE
        If LVPolugodista.CheckedItems.Count <> LVPolugodista.Items.Count Then
            Text = "Pripremam Polugodišta..."
            For i = 0 To LVPolugodista.CheckedItems.Count - 1
                If i = 0 Then
                    sqlWherePolugodiste = LVPolugodista.CheckedItems(i).Text
                Else
                    sqlWherePolugodiste = sqlWherePolugodiste & "," & LVPolugodista.CheckedItems(i).Text
                End If
            Next
        End If

        'BROJ RJESENJA
        If LVBrojRjesenja.CheckedItems.Count <> iCountBrojRjesenja Then
            Text = "Pripremam Brojeve rješenja..."
            iFor = LVBrojRjesenja.Items.Count - 1

            ' Fresh buffer so the party ids appended above do not leak into the decision-number
            ' list.
            sb = Nothing
            sb = New StringBuilder
            For i = 0 To iFor
                If LVBrojRjesenja.Items(i).Checked = True Then
                    If sb.Length = 0 Then
                        ' Decision numbers are text: quoted, with single quotes doubled. The SQL
                        ' side wraps Z_BROJ in ISNULL(...,''), so a row with no number matches
                        ' only if an empty-text item is checked.
                        sb.Append("'" & LVBrojRjesenja.Items(i).Text.Replace("'", "''") & "'")
                    Else
                        sb.Append(",'" & LVBrojRjesenja.Items(i).Text.Replace("'", "''") & "'")
                    End If
                    Text = "Pripremam Brojeve rješenja..." & i & "/" & iFor
                End If
            Next
            sqlWhereBrojRjesenja = sb.ToString
        End If

        'DATUM IZDAVANJA RJESENJA
        If LVDatumIzdavanjaRjesenja.CheckedItems.Count <> iCountDatumIzdavanjaRjesenja Then
            Text = "Pripremam Datume izdavanja rješenja..."
            iFor = LVDatumIzdavanjaRjesenja.Items.Count - 1

            sb = Nothing
            sb = New StringBuilder
            For i = 0 To iFor
                If LVDatumIzdavanjaRjesenja.Items(i).Checked = True Then
                    If sb.Length = 0 Then
                        ' The value is taken from the second column (SubItems(1)), not the item's
                        ' display text, and is quoted without escaping. That column must therefore
                        ' hold a date literal SQL Server can compare with Z_DATUM.
                        sb.Append("'" & LVDatumIzdavanjaRjesenja.Items(i).SubItems(1).Text & "'")
                    Else
                        sb.Append(",'" & LVDatumIzdavanjaRjesenja.Items(i).SubItems(1).Text & "'")
                    End If
                    Text = "Pripremam Datume izdavanja rješenja..." & i & "/" & iFor
                End If
            Next
            sqlWhereDatumIzdavanjaRjesenja = sb.ToString
        End If

        'DATUM PRIJEMA RJESENJA
        If LVDatumPrijemaRjesenja.CheckedItems.Count <> LVDatumPrijemaRjesenja.Items.Count Then
            Text = "Pripremam Datume prijema rješenja..."
            iFor = LVDatumPrijemaRjesenja.Items.Count - 1

            sb = Nothing
            sb = New StringBuilder
            For i = 0 To iFor
                If LVDatumPrijemaRjesenja.Items(i).Checked = True Then
                    If sb.Length = 0 Then
                        sb.Append("'" & LVDatumPrijemaRjesenja.Items(i).SubItems(1).Text & "'")
                    Else
                        sb.Append(",'" & LVDatumPrijemaRjesenja.Items(i).SubItems(1).Text & "'")
                    End If
                    Text = "Pripremam Datume prijema rješenja..." & i & "/" & iFor
                End If
            Next
            sqlWhereDatumPrijemaRjesenja = sb.ToString
        End If

        'IZNOS POTRAZIVANJA
        Dim tableIznosPotrazivanja As DataTable = New DataTable()
        ' Lookup table for the in-memory pass. Its single Decimal column is also the primary key,
        ' so Rows.Find can test a report row's amount directly. Because keys must be unique, a
        ' value that appears twice among the checked items makes Rows.Add throw.
        tableIznosPotrazivanja.Columns.Add("IZNOS", GetType(Decimal))
        tableIznosPotrazivanja.PrimaryKey = New DataColumn() {tableIznosPotrazivanja.Columns("IZNOS")}

        If LVIznosPotrazivanja.CheckedItems.Count <> iCountIznosPotrazivanja Then
            Text = "Pripremam Iznos Potraživanja..."
            iFor = LVIznosPotrazivanja.Items.Count - 1

            sb = Nothing
            sb = New StringBuilder
            For i = 0 To iFor
                If LVIznosPotrazivanja.Items(i).Checked = True Then
                    If sb.Length = 0 Then
                        ' This comma list, built from SubItems(1), is never added to the SQL text.
                        ' Being non-empty only signals that the post-fill pass on
                        ' IZNOS_POTRAZIVANJA must run, since that column is a correlated subquery
                        ' sum and not a stored field.
                        sb.Append(LVIznosPotrazivanja.Items(i).SubItems(1).Text)
                    Else
                        sb.Append("," & LVIznosPotrazivanja.Items(i).SubItems(1).Text)
                    End If
                    Text = "Pripremam Iznos Potraživanja..." & i & "/" & iFor

                    Dim dRow As DataRow = tableIznosPotrazivanja.NewRow()
                    ' The key comes from the first column's text, which the DataColumn converts to
                    ' Decimal on assignment; text that does not convert throws here. Decimal
                    ' equality ignores trailing zeros, so a key of 150 finds the query's 150.00.
                    dRow("IZNOS") = LVIznosPotrazivanja.Items(i).Text
                    tableIznosPotrazivanja.Rows.Add(dRow)
                End If
            Next
            sqlWhereIznosPotrazivanja = sb.ToString
        End If

        'UPLACENI IZNOS
        Dim tableUplaceniIznos As DataTable = New DataTable()
        ' Same keyed-lookup pattern for UPLACENI_IZNOS, with the key again taken from the first
        ' column and the comma list used only as a flag.
        tableUplaceniIznos.Columns.Add("IZNOS", GetType(Decimal))
        tableUplaceniIznos.PrimaryKey = New DataColumn() {tableUplaceniIznos.Columns("IZNOS")}

        If LVUplaceniIznos.CheckedItems.Count <> iCountUplaceniIznos Then
            Text = "Pripremam Uplaćeni Iznos..."
            iFor = LVUplaceniIznos.Items.Count - 1

            sb = Nothing
            sb = New StringBuilder
            For i = 0 To iFor
                If LVUplaceniIznos.Items(i).Checked = True Then
                    If sb.Length = 0 Then
                        sb.Append(LVUplaceniIznos.Items(i).SubItems(1).Text)
                    Else
                        sb.Append("," & LVUplaceniIznos.Items(i).SubItems(1).Text)
                    End If
                    Text = "Pripremam Uplaćeni Iznos..." & i & "/" & iFor

                    Dim dRow As DataRow = tableUplaceniIznos.NewRow()
                    dRow("IZNOS") = LVUplaceniIznos.Items(i).Text
                    tableUplaceniIznos.Rows.Add(dRow)
                End If
            Next
            sqlWhereUplaceniIznos = sb.ToString
        End If

        'OSTALO ZA NAPLATU
        Dim tableOstaloZaNaplatu As DataTable = New DataTable()
        ' Same pattern for OSTALO_ZA_NAPLATU. A negative balance has to be listed in that exact
        ' form to be kept.
        tableOstaloZaNaplatu.Columns.Add("IZNOS", GetType(Decimal))
        tableOstaloZaNaplatu.PrimaryKey = New DataColumn() {tableOstaloZaNaplatu.Columns("IZNOS")}

        If LVOstaloZaNaplatu.CheckedItems.Count <> iCountOstaloZaNaplatu Then
            Text = "Pripremam Ostalo za Naplatu..."
            iFor = LVOstaloZaNaplatu.Items.Count - 1

            sb = Nothing
            sb = New StringBuilder
            For i = 0 To iFor
                If LVOstaloZaNaplatu.Items(i).Checked = True Then
                    If sb.Length = 0 Then
                        sb.Append(LVOstaloZaNaplatu.Items(i).SubItems(1).Text)
                    Else
                        sb.Append("," & LVOstaloZaNaplatu.Items(i).SubItems(1).Text)
                    End If
                    Text = "Pripremam Ostalo za Naplatu..." & i & "/" & iFor

                    Dim dRow As DataRow = tableOstaloZaNaplatu.NewRow()
                    dRow("IZNOS") = LVOstaloZaNaplatu.Items(i).Text
                    tableOstaloZaNaplatu.Rows.Add(dRow)
                End If
            Next
            sqlWhereOstaloZaNaplatu = sb.ToString
        End If

        'DATUM UPLATE
        Dim tableDatumUplate As DataTable = New DataTable()
        ' Date-keyed lookup. Unlike the amount tables, its keys come from SubItems(1), the same
        ' text used in the quoted list, converted to Date on assignment.
        tableDatumUplate.Columns.Add("DATUM", GetType(Date))
        tableDatumUplate.PrimaryKey = New DataColumn() {tableDatumUplate.Columns("DATUM")}

        If LVDatumUplate.CheckedItems.Count <> iCountDatumUplate Then
            Text = "Pripremam Datume uplate..."
            iFor = LVDatumUplate.Items.Count - 1

            sb = Nothing
            sb = New StringBuilder
            For i = 0 To iFor
                If LVDatumUplate.Items(i).Checked = True Then
                    If sb.Length = 0 Then
                        ' As with the amounts, this list never reaches the WHERE clause.
                        ' DATUM_UPLATE is a MAX over ledger rows and is filtered only after the
                        ' fill.
                        sb.Append("'" & LVDatumUplate.Items(i).SubItems(1).Text & "'")
                    Else
                        sb.Append(",'" & LVDatumUplate.Items(i).SubItems(1).Text & "'")
                    End If
                    Text = "Pripremam Datume uplate..." & i & "/" & iFor

                    Dim dRow As DataRow = tableDatumUplate.NewRow()
                    dRow("DATUM") = LVDatumUplate.Items(i).SubItems(1).Text
                    tableDatumUplate.Rows.Add(dRow)
                End If
            Next
            sqlWhereDatumUplate = sb.ToString
        End If

        'ZALBA NA RJESENJE
        If LVZalbaNaRjesenje.CheckedItems.Count <> LVZalbaNaRjesenje.Items.Count Then
            ' Although the section is named for the appeal, the clause below compares these dates
            ' with F08_DATUM_DOSTAVE. That is the same field later formatted into
            ' ZALBA_NA_RJESENJE.
            Text = "Pripremam Žalba na Rješenje..."
            iFor = LVZalbaNaRjesenje.Items.Count - 1

            sb = Nothing
            sb = New StringBuilder
            For i = 0 To iFor
                If LVZalbaNaRjesenje.Items(i).Checked = True Then
                    If sb.Length = 0 Then
                        sb.Append("'" & LVZalbaNaRjesenje.Items(i).SubItems(1).Text & "'")
                    Else
                        sb.Append(",'" & LVZalbaNaRjesenje.Items(i).SubItems(1).Text & "'")
                    End If
                    Text = "Pripremam Žalba na Rješenje..." & i & "/" & iFor
                End If
            Next
            sqlWhereZalbaNaRjesenje = sb.ToString
        End If

        'ODLUKA II STEPENOG ORGANA
        If LVOdluka2Stepenog.CheckedItems.Count <> LVOdluka2Stepenog.Items.Count Then
            ' Only F10_DATUM is filtered. The F10_BROJ part that the row loop joins into
            ' ODLUKA_II_STEPENOG_ORGANA plays no part in the selection.
            Text = "Pripremam Odluka II Stepenog Organa..."
            iFor = LVOdluka2Stepenog.Items.Count - 1

            sb = Nothing
            sb = New StringBuilder
            For i = 0 To iFor
                If LVOdluka2Stepenog.Items(i).Checked = True Then
                    If sb.Length = 0 Then
                        sb.Append("'" & LVOdluka2Stepenog.Items(i).SubItems(1).Text & "'")
                    Else
                        sb.Append(",'" & LVOdluka2Stepenog.Items(i).SubItems(1).Text & "'")
                    End If
                    Text = "Pripremam Odluka II Stepenog Organa..." & i & "/" & iFor
                End If
            Next
            sqlWhereOdluka2Stepenog = sb.ToString
        End If

        'DATUM PADANJA U DOCNIJU
        If LVDatumPadanjaUDocniju.CheckedItems.Count <> LVDatumPadanjaUDocniju.Items.Count Then
            Text = "Pripremam Datum padanja u docniju..."
            iFor = LVDatumPadanjaUDocniju.Items.Count - 1

            sb = Nothing
            sb = New StringBuilder
            For i = 0 To iFor
                If LVDatumPadanjaUDocniju.Items(i).Checked = True Then
                    If sb.Length = 0 Then
                        sb.Append("'" & LVDatumPadanjaUDocniju.Items(i).SubItems(1).Text & "'")
                    Else
                        sb.Append(",'" & LVDatumPadanjaUDocniju.Items(i).SubItems(1).Text & "'")
                    End If
                    Text = "Pripremam Datum padanja u docniju..." & i & "/" & iFor
                End If
            Next
            sqlWhereDatumPadanjaUDocniju = sb.ToString
        End If

        'DATUM IZDAVANJA OPOMENE
        If LVDatumIzdavanjaOpomene.CheckedItems.Count <> LVDatumIzdavanjaOpomene.Items.Count Then
            Text = "Pripremam Datum izdavanja opomene..."
            iFor = LVDatumIzdavanjaOpomene.Items.Count - 1

            sb = Nothing
            sb = New StringBuilder
            For i = 0 To iFor
                If LVDatumIzdavanjaOpomene.Items(i).Checked = True Then
                    If sb.Length = 0 Then
                        sb.Append("'" & LVDatumIzdavanjaOpomene.Items(i).SubItems(1).Text & "'")
                    Else
                        sb.Append(",'" & LVDatumIzdavanjaOpomene.Items(i).SubItems(1).Text & "'")
                    End If
                    Text = "Pripremam Datum izdavanja opomene..." & i & "/" & iFor
                End If
            Next
            sqlWhereDatumIzdavanjaOpomene = sb.ToString
        End If

        'DATUM PRIJEMA OPOMENE
        If LVDatumPrijemaOpomene.CheckedItems.Count <> LVDatumPrijemaOpomene.Items.Count Then
            Text = "Pripremam Datum prijema opomene..."
            iFor = LVDatumPrijemaOpomene.Items.Count - 1

            sb = Nothing
            sb = New StringBuilder
            For i = 0 To iFor
                If LVDatumPrijemaOpomene.Items(i).Checked = True Then
                    If sb.Length = 0 Then
                        sb.Append("'" & LVDatumPrijemaOpomene.Items(i).SubItems(1).Text & "'")
                    Else
                        sb.Append(",'" & LVDatumPrijemaOpomene.Items(i).SubItems(1).Text & "'")
                    End If
                    Text = "Pripremam Datum prijema opomene..." & i & "/" & iFor
                End If
            Next
            sqlWhereDatumPrijemaOpomene = sb.ToString
        End If

        'DATUM UPLATE PO OPOMENI
        If LVDatumUplatePoOpomeni.CheckedItems.Count <> LVDatumUplatePoOpomeni.Items.Count Then
            Text = "Pripremam Datum uplate po opomeni..."
            iFor = LVDatumUplatePoOpomeni.Items.Count - 1

            sb = Nothing
            sb = New StringBuilder
            For i = 0 To iFor
                If LVDatumUplatePoOpomeni.Items(i).Checked = True Then
                    If sb.Length = 0 Then
                        sb.Append("'" & LVDatumUplatePoOpomeni.Items(i).SubItems(1).Text & "'")
                    Else
                        sb.Append(",'" & LVDatumUplatePoOpomeni.Items(i).SubItems(1).Text & "'")
                    End If
                    Text = "Pripremam Datum uplate po opomeni..." & i & "/" & iFor
                End If
            Next
            sqlWhereDatumUplatePoOpomeni = sb.ToString
        End If

        'KAMATA
        If LVKamata.CheckedItems.Count <> iCountObracunKamate Then
            ' Interest values are joined without quotes and compared in SQL against F16_KAMATA
            ' cast to DECIMAL(18,2), with NULL read as 0.00. Checking a value of 0 therefore also
            ' selects rows with no interest recorded.
            Text = "Pripremam kamate..."
            iFor = LVKamata.Items.Count - 1

            sb = Nothing
            sb = New StringBuilder
            For i = 0 To iFor
                If LVKamata.Items(i).Checked = True Then
                    If sb.Length = 0 Then
                        sb.Append(LVKamata.Items(i).SubItems(1).Text)
                    Else
                        sb.Append("," & LVKamata.Items(i).SubItems(1).Text)
                    End If
                    Text = "Pripremam kamate..." & i & "/" & iFor
                End If
            Next
            sqlWhereObracuunKamate = sb.ToString
        End If

        'DATUM DOSTAVLJANJA PRIJEDLOGA
        If LVDatumDostavePrijedloga.CheckedItems.Count <> LVDatumDostavePrijedloga.Items.Count Then
            Text = "Pripremam Datum dostave prijedloga..."
            iFor = LVDatumDostavePrijedloga.Items.Count - 1

            sb = Nothing
            sb = New StringBuilder
            For i = 0 To iFor
                If LVDatumDostavePrijedloga.Items(i).Checked = True Then
                    If sb.Length = 0 Then
                        sb.Append("'" & LVDatumDostavePrijedloga.Items(i).SubItems(1).Text & "'")
                    Else
                        sb.Append(",'" & LVDatumDostavePrijedloga.Items(i).SubItems(1).Text & "'")
                    End If
                    Text = "Pripremam Datum dostave prijedloga..." & i & "/" & iFor
                End If
            Next
            sqlWhereDatumDostavePrijedloga = sb.ToString
        End If

        'GLAVNICA I KAMATA
        If LVIznosGlavniceKamate.CheckedItems.Count <> LVIznosGlavniceKamate.Items.Count Then
            ' Compared against F18_IZNOS + F18_IZNOSA, each NULL replaced by 0.00 and the sum cast
            ' to DECIMAL(18,2). This mirrors the IZNOS_GLAVNICE_I_KAMATE output column, so listed
            ' values match what the report shows.
            Text = "Pripremam glavnica i kamata..."
            iFor = LVIznosGlavniceKamate.Items.Count - 1

            sb = Nothing
            sb = New StringBuilder
            For i = 0 To iFor
                If LVIznosGlavniceKamate.Items(i).Checked = True Then
                    If sb.Length = 0 Then
                        sb.Append(LVIznosGlavniceKamate.Items(i).SubItems(1).Text)
                    Else
                        sb.Append("," & LVIznosGlavniceKamate.Items(i).SubItems(1).Text)
                    End If
                    Text = "Pripremam glavnica i kamata..." & i & "/" & iFor
                End If
            Next
            sqlWhereIznosGlavniceKamate = sb.ToString
        End If


        'NAPOMENA
        If LVNapomena.CheckedItems.Count <> LVNapomena.Items.Count Then
            Text = "Pripremam Napomene..."
            iFor = LVNapomena.Items.Count - 1

            sb = Nothing
            sb = New StringBuilder
            For i = 0 To iFor
                If LVNapomena.Items(i).Checked = True Then
                    If sb.Length = 0 Then
                        ' Notes come from the item text and are matched against
                        ' ISNULL(Z_PRAVNA,''). A checked item holding empty text therefore selects
                        ' rows with no note.
                        sb.Append("'" & LVNapomena.Items(i).Text.Replace("'", "''") & "'")
                    Else
                        sb.Append(",'" & LVNapomena.Items(i).Text.Replace("'", "''") & "'")
                    End If
                    Text = "Pripremam Napomene..." & i & "/" & iFor
                End If
            Next
            sqlWhereNapomena = sb.ToString
        End If

        Text = "Izvršavam proceduru..."
        Dim query As String = ""
        Dim tableKarticaKupca As DataTable = New DataTable()

        ' SET NOCOUNT ON keeps row-count messages out of the results. RBR, ZALBA_NA_RJESENJE and
        ' ODLUKA_II_STEPENOG_ORGANA are returned as constants and filled in on the client after
        ' the fill.
        query = "SET NOCOUNT ON SELECT "
        query = query & " dbo.tblTenderiKupci.TenderID, "  '1
        ' VRSTA is Z_NACIN when VRSTA=0 and A_KAT_OTPAD otherwise. The Vrste filter repeats this
        ' CASE, so the two must be changed together.
        query = query & " CASE WHEN VRSTA=0 THEN Z_NACIN ELSE A_KAT_OTPAD END AS VRSTA, " '2
        query = query & " 0 AS RBR, "  '3
        query = query & " Z_PRAVNA AS NAPOMENA, "  '4
        query = query & " dbo.tblPartners.PartnerName AS OBVEZNIK, "  '5
        ' The half-year is filled only for VRSTA=1 with A_KAT_OTPAD 'EE', cast to text; every
        ' other row gets empty text.
        query = query & " CASE WHEN dbo.tblTenderiKupci.VRSTA=1 AND dbo.tblTenderiKupci.A_KAT_OTPAD='EE' THEN CAST(dbo.tblTenderiKupci.E_POLUGOD AS NVARCHAR) ELSE '' END AS POLUGODISTE, "  '6
        query = query & " dbo.tblTenderiKupci.Z_BROJ AS BROJ_RJESENJA, "  '7
        query = query & " dbo.tblTenderiKupci.Z_DATUM AS DATUM_IZDAVANJA_RJESENJA, "  '8
        query = query & " dbo.tblTenderiKupci.F03_DATUM_PRIJEMA AS DATUM_PRIJEMA_RJESENJA, "  '9
        ' The next four columns are correlated subqueries over tblGkMaster joined to tblKonta.
        ' Each is limited to KontoTypeID 1, documents dated on or before @StanjeNaDan, and
        ' UgovorID equal to this row's TenderID. Example: debits of 500 and 200 and one credit of
        ' 300 give IZNOS_POTRAZIVANJA 700.00, UPLACENI_IZNOS 300.00 and OSTALO_ZA_NAPLATU 400.00.
        query = query & " ISNULL((SELECT SUM(CAST(dbo.tblGkMaster.DUGUJE AS DECIMAL(18,2))) AS IznosPotrazivanja "
        query = query & " FROM dbo.tblGkMaster INNER JOIN "
        query = query & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        query = query & " WHERE(dbo.tblKonta.KontoTypeID = 1) "
        query = query & " AND dbo.tblGKMaster.DATDOK<=@StanjeNaDan "
        ' ISNULL turns an empty match into 0.00, so these three amount columns are never NULL and
        ' the post-filter always looks up a decimal.
        query = query & " AND dbo.tblGkMaster.UgovorID=dbo.tblTenderiKupci.TenderID AND dbo.tblGkMaster.DUGUJE<>0),0.00) AS IZNOS_POTRAZIVANJA, "  '10
        query = query & " ISNULL((SELECT SUM(CAST(dbo.tblGkMaster.POTRAZUJE AS DECIMAL(18,2))) AS UplaceniIznos "
        query = query & " FROM dbo.tblGkMaster INNER JOIN "
        query = query & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        query = query & " WHERE(dbo.tblKonta.KontoTypeID = 1) "
        query = query & " AND dbo.tblGKMaster.DATDOK<=@StanjeNaDan "
        query = query & " AND dbo.tblGkMaster.UgovorID=dbo.tblTenderiKupci.TenderID AND dbo.tblGkMaster.POTRAZUJE<>0),0.00) AS UPLACENI_IZNOS, "  '11
        ' The balance sums DUGUJE minus POTRAZUJE over every matching line, with no non-zero
        ' condition, because zero lines do not change the total.
        query = query & " ISNULL((SELECT SUM(CAST(dbo.tblGkMaster.DUGUJE - dbo.tblGkMaster.POTRAZUJE AS DECIMAL(18,2))) AS Ostalo "
        query = query & " FROM dbo.tblGkMaster INNER JOIN "
        query = query & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        query = query & " WHERE(dbo.tblKonta.KontoTypeID = 1) "
        query = query & " AND dbo.tblGKMaster.DATDOK<=@StanjeNaDan "
        query = query & " AND dbo.tblGkMaster.UgovorID=dbo.tblTenderiKupci.TenderID),0.00) AS OSTALO_ZA_NAPLATU, " '12
        ' The payment date is the latest DATDOK among credit lines. Unlike the sums it has no
        ' ISNULL, so it is NULL when nothing was paid up to the cut-off.
        query = query & " (SELECT MAX(DatDok) AS DatumUplate "
        query = query & " FROM dbo.tblGkMaster INNER JOIN "
        query = query & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        query = query & " WHERE(dbo.tblKonta.KontoTypeID = 1) "
        query = query & " AND dbo.tblGKMaster.DATDOK<=@StanjeNaDan "
        query = query & " AND dbo.tblGkMaster.UgovorID=dbo.tblTenderiKupci.TenderID AND dbo.tblGkMaster.POTRAZUJE<>0) AS DATUM_UPLATE, "  '13
        query = query & " dbo.tblTenderiKupci.F08_DATUM_DOSTAVE, "  '14
        query = query & " dbo.tblTenderiKupci.F10_BROJ, "  '15
        query = query & " dbo.tblTenderiKupci.F10_DATUM, "  '16
        ' Empty-text placeholders that the row loop overwrites with formatted F08 and F10 values.
        query = query & " '' AS ZALBA_NA_RJESENJE, "
        query = query & " '' ODLUKA_II_STEPENOG_ORGANA, "  '17
        query = query & " dbo.tblTenderiKupci.F05_DATUM_DOC AS DATUM_PADANJA_U_DOCNIJU, "  '18
        query = query & " dbo.tblTenderiKupci.F12_DATUM_IZDAVANJA AS DATUM_IZDAVANJA_OPOMENE, "  '19
        query = query & " dbo.tblTenderiKupci.F12_DATUM_PRIJEMA AS DATUM_PRIJEMA_OPOMENE, "  '20
        query = query & " dbo.tblTenderiKupci.F12_DATUM_DOSTAVA AS DATUM_UPLATE_PO_OPOMENI, "  '21
        query = query & " dbo.tblTenderiKupci.F16_KAMATA AS OBRACUN_KAMATE, "  '22
        query = query & " dbo.tblTenderiKupci.F17_DATUM AS DATUM_DOSTAVE_PRIJEDLOGA, "  '23
        query = query & " ISNULL(dbo.tblTenderiKupci.F18_IZNOS,0.00) + ISNULL(dbo.tblTenderiKupci.F18_IZNOSA,0.00) AS IZNOS_GLAVNICE_I_KAMATE, "  '24
        query = query & " dbo.tblTenderiKupci.WBCode AS ISHOD_IZVRSENOG_POSTUPKA "  '25
        query = query & " FROM dbo.tblTenderiKupci INNER JOIN "
        query = query & " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID "
        ' WHERE 1=1 lets every optional clause below begin with AND, whichever ones are present.
        query = query & " WHERE 1=1 "

        ' Checked years are matched against WBCode, the same field returned as
        ' ISHOD_IZVRSENOG_POSTUPKA.
        If sqlWhereGodina <> "" Then
            query = query & " AND dbo.tblTenderiKupci.WBCode IN (" & sqlWhereGodina & ") "
        End If
        If sqlWhereVrste <> "" Then
            query = query & " AND  CASE WHEN VRSTA=0 THEN Z_NACIN ELSE A_KAT_OTPAD END IN (" & sqlWhereVrste & ") "
        End If
        If sqlWhereProjekt <> "" Then
            query = query & " AND  dbo.tblTenderiKupci.ProjectID IN (" & sqlWhereProjekt & ") "
        End If
        If sqlWhereObveznik <> "" Then
            query = query & " AND  dbo.tblTenderiKupci.PartnerID IN (" & sqlWhereObveznik & ") "
        End If
        If sqlWherePolugodiste <> "" Then
            query = query & " AND  dbo.tblTenderiKupci.E_POLUGOD IN (" & sqlWherePolugodiste & ") "
        End If
        If sqlWhereBrojRjesenja <> "" Then
            query = query & " AND  ISNULL(dbo.tblTenderiKupci.Z_BROJ,'') IN (" & sqlWhereBrojRjesenja & ") "
        End If
        If sqlWhereDatumIzdavanjaRjesenja <> "" Then
            ' Each date clause wraps its column in ISNULL(...,'2000-01-01'). A missing date then
            ' compares equal to that literal and is included only when a listed value equals it.
            query = query & " AND  ISNULL(dbo.tblTenderiKupci.Z_DATUM,'2000-01-01') IN (" & sqlWhereDatumIzdavanjaRjesenja & ") "
        End If
        If sqlWhereDatumPrijemaRjesenja <> "" Then
            query = query & " AND  ISNULL(dbo.tblTenderiKupci.F03_DATUM_PRIJEMA,'2000-01-01') IN (" & sqlWhereDatumPrijemaRjesenja & ") "
        End If
        If sqlWhereZalbaNaRjesenje <> "" Then
            query = query & " AND  ISNULL(dbo.tblTenderiKupci.F08_DATUM_DOSTAVE,'2000-01-01') IN (" & sqlWhereZalbaNaRjesenje & ") "
        End If
        If sqlWhereOdluka2Stepenog <> "" Then
            query = query & " AND  ISNULL(dbo.tblTenderiKupci.F10_DATUM,'2000-01-01') IN (" & sqlWhereOdluka2Stepenog & ") "
        End If
        If sqlWhereDatumPadanjaUDocniju <> "" Then
            query = query & " AND  ISNULL(dbo.tblTenderiKupci.F05_DATUM_DOC,'2000-01-01') IN (" & sqlWhereDatumPadanjaUDocniju & ") "
        End If
        If sqlWhereDatumIzdavanjaOpomene <> "" Then
            query = query & " AND  ISNULL(dbo.tblTenderiKupci.F12_DATUM_IZDAVANJA,'2000-01-01') IN (" & sqlWhereDatumIzdavanjaOpomene & ") "
        End If
        If sqlWhereDatumPrijemaOpomene <> "" Then
            query = query & " AND  ISNULL(dbo.tblTenderiKupci.F12_DATUM_PRIJEMA,'2000-01-01') IN (" & sqlWhereDatumPrijemaOpomene & ") "
        End If
        If sqlWhereDatumUplatePoOpomeni <> "" Then
            query = query & " AND  ISNULL(dbo.tblTenderiKupci.F12_DATUM_DOSTAVA,'2000-01-01') IN (" & sqlWhereDatumUplatePoOpomeni & ") "
        End If
        If sqlWhereObracuunKamate <> "" Then
            query = query & " AND  CAST(ISNULL(dbo.tblTenderiKupci.F16_KAMATA,0.00) AS DECIMAL(18,2)) IN (" & sqlWhereObracuunKamate & ") "
        End If
        If sqlWhereDatumDostavePrijedloga <> "" Then
            query = query & " AND  ISNULL(dbo.tblTenderiKupci.F17_DATUM,'2000-01-01') IN (" & sqlWhereDatumDostavePrijedloga & ") "
        End If
        If sqlWhereIznosGlavniceKamate <> "" Then
            query = query & " AND  CAST(ISNULL(dbo.tblTenderiKupci.F18_IZNOS,0.00) + ISNULL(dbo.tblTenderiKupci.F18_IZNOSA,0.00) AS DECIMAL(18,2)) IN (" & sqlWhereIznosGlavniceKamate & ") "
        End If
        If sqlWhereNapomena <> "" Then
            query = query & " AND  ISNULL(dbo.tblTenderiKupci.Z_PRAVNA,'') IN (" & sqlWhereNapomena & ") "
        End If
        ' Ordering by TenderID fixes the sequence that both RBR numbering passes follow.
        query = query & " ORDER BY dbo.tblTenderiKupci.TenderID " & vbNewLine

        Dim command As SqlCommand = New SqlCommand(query, AppGetDB)
        command.CommandType = CommandType.Text
        ' 3600 seconds, one hour, to allow for four correlated subqueries per returned row.
        command.CommandTimeout = 3600
        ' The cut-off date is the only parameter. SqlClient converts the text to SmallDateTime,
        ' whose range is 1900-01-01 to 2079-06-06. A date that passes IsDate but falls outside
        ' that range therefore fails inside Fill and is reported by the Catch below.
        Dim paramStanjeNaDan As New SqlClient.SqlParameter("@StanjeNaDan", SqlDbType.SmallDateTime)
        paramStanjeNaDan.Value = txtStanjeNaDan.Text
        command.Parameters.Add(paramStanjeNaDan)

        Dim adapterPravnaKarticaKupca As SqlDataAdapter = New SqlDataAdapter(command)
        Try
            ' Any failure while filling, whether connection, timeout, conversion or SQL text,
            ' resets the caption and cursor, shows the full exception text and leaves the method
            ' before any report is built.
            adapterPravnaKarticaKupca.Fill(tableKarticaKupca)
        Catch ex As Exception
            Text = "Error"
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox(ex.ToString)
            Exit Sub
        End Try


        adapterPravnaKarticaKupca.Dispose()
        command.Dispose()

        Text = "Redni broj..."
        ' First numbering pass plus derived display columns. VRSTA is cut to three characters, so
        ' 'ABCDE' becomes 'ABC' and shorter values are kept as they are. This happens after the
        ' Vrste filter has already matched the full value.
        For i = 0 To tableKarticaKupca.Rows.Count - 1
            tableKarticaKupca.Rows(i).Item("RBR") = i + 1
            If NullToPrazno(tableKarticaKupca.Rows(i).Item("VRSTA")).Length > 3 Then
                tableKarticaKupca.Rows(i).Item("VRSTA") = tableKarticaKupca.Rows(i).Item("VRSTA").ToString.Substring(0, 3)
            End If

            ' ZALBA_NA_RJESENJE receives F08_DATUM_DOSTAVE as a short date when that field is
            ' present; otherwise it keeps the empty text from the query.
            If NullToPrazno(tableKarticaKupca.Rows(i).Item("F08_DATUM_DOSTAVE")) <> "" Then
                tableKarticaKupca.Rows(i).Item("ZALBA_NA_RJESENJE") = FormatDateTime(CDate(tableKarticaKupca.Rows(i).Item("F08_DATUM_DOSTAVE")), DateFormat.ShortDate)
            End If
            ' ODLUKA_II_STEPENOG_ORGANA becomes F10_BROJ, then a space and the short F10_DATUM
            ' when a date exists. Without a date only the number is shown.
            tableKarticaKupca.Rows(i).Item("ODLUKA_II_STEPENOG_ORGANA") = NullToPrazno(tableKarticaKupca.Rows(i).Item("F10_BROJ"))
            If NullToPrazno(tableKarticaKupca.Rows(i).Item("F10_DATUM")) <> "" Then
                tableKarticaKupca.Rows(i).Item("ODLUKA_II_STEPENOG_ORGANA") = tableKarticaKupca.Rows(i).Item("ODLUKA_II_STEPENOG_ORGANA") & " " & FormatDateTime(CDate(tableKarticaKupca.Rows(i).Item("F10_DATUM")), DateFormat.ShortDate)
            End If
        Next
        ' Commits the edits so every row is Unchanged before the in-memory passes start removing
        ' rows.
        tableKarticaKupca.AcceptChanges()

        'POST FIND

        Text = "Post Find..."
        'iznos potrazivanja
        Dim foundRowIznosPotrazivanja As DataRow
        ' Each pass runs only when its list was built. It walks from the last row to the first so
        ' RemoveAt never shifts a row not yet visited: with rows 0–4 and row 3 removed, rows 0–2
        ' keep their indexes. A row survives only if its value is a key in the lookup table.
        If sqlWhereIznosPotrazivanja <> "" Then
            For i = tableKarticaKupca.Rows.Count - 1 To 0 Step -1
                foundRowIznosPotrazivanja = tableIznosPotrazivanja.Rows.Find(tableKarticaKupca.Rows(i).Item("IZNOS_POTRAZIVANJA"))
                If foundRowIznosPotrazivanja Is Nothing Then
                    tableKarticaKupca.Rows.RemoveAt(i)
                End If
            Next
            tableKarticaKupca.AcceptChanges()
        End If

        'uplaceni iznos
        Dim foundRowUplaceniIznos As DataRow
        ' The passes run one after another on the shrinking table, so together they keep only rows
        ' that match every active amount and date filter.
        If sqlWhereUplaceniIznos <> "" Then
            For i = tableKarticaKupca.Rows.Count - 1 To 0 Step -1
                foundRowUplaceniIznos = tableUplaceniIznos.Rows.Find(tableKarticaKupca.Rows(i).Item("UPLACENI_IZNOS"))
                If foundRowUplaceniIznos Is Nothing Then
                    tableKarticaKupca.Rows.RemoveAt(i)
                End If
            Next
            tableKarticaKupca.AcceptChanges()
        End If

        'ostalo za naplatu
        Dim foundRowOstaloZaNaplatu As DataRow
        If sqlWhereOstaloZaNaplatu <> "" Then
            For i = tableKarticaKupca.Rows.Count - 1 To 0 Step -1
                foundRowOstaloZaNaplatu = tableOstaloZaNaplatu.Rows.Find(tableKarticaKupca.Rows(i).Item("OSTALO_ZA_NAPLATU"))
                If foundRowOstaloZaNaplatu Is Nothing Then
                    tableKarticaKupca.Rows.RemoveAt(i)
                End If
            Next
            tableKarticaKupca.AcceptChanges()
        End If

        'DATUM UPLATE
        Dim foundRowDatumUplate As DataRow
        If sqlWhereDatumUplate <> "" Then
            For i = tableKarticaKupca.Rows.Count - 1 To 0 Step -1
                ' Find receives the value NullDatumToNekiDatum returns for this row's DATUM_UPLATE
                ' together with the date 2000-01-01. The row is kept only if that value is a key
                ' in tableDatumUplate.
                foundRowDatumUplate = tableDatumUplate.Rows.Find(NullDatumToNekiDatum(tableKarticaKupca.Rows(i).Item("DATUM_UPLATE"), CDate("2000-01-01")))
                If foundRowDatumUplate Is Nothing Then
                    tableKarticaKupca.Rows.RemoveAt(i)
                End If
            Next
            tableKarticaKupca.AcceptChanges()
        End If

        ' Second numbering pass. The removals leave gaps in RBR, so rows are renumbered from 1.
        ' Example: five rows with the second and fourth removed end up numbered 1, 2 and 3.
        For i = 0 To tableKarticaKupca.Rows.Count - 1
            tableKarticaKupca.Rows(i).Item("RBR") = i + 1
        Next
        tableKarticaKupca.AcceptChanges()

        Text = "Pripremam izvještaj..."
        ' The report receives the filtered table, an empty string and the cut-off date. CDate has
        ' text IsDate accepts because the box was normalised at the start.
        Dim rpt As XtraReport = New rptx_PravnaWizard(tableKarticaKupca, "", CDate(txtStanjeNaDan.Text))
        Dim prt As ReportPrintTool = New ReportPrintTool(rpt, False)
        ' Opens the report in the DevExpress ribbon preview window.
        prt.ShowRibbonPreview()

        tableKarticaKupca.Dispose()
        tableIznosPotrazivanja.Dispose()
        tableUplaceniIznos.Dispose()
        tableOstaloZaNaplatu.Dispose()

        ' Restores the cursor and the form's normal caption, which the stages above kept
        ' overwriting with progress text.
        System.Windows.Forms.Cursor.Current = Cursors.Default
        Text = "Pravna Služba - Wizard"
    End Sub
End Class
