' Builds environmental-fee ("Zagađivači") reports from contract rows in tblTenderiKupci, joined
' with partners and towns and with ledger sums from tblGkMaster. On load the form sets its
' captions, fills the year and category combos and normalises the two date boxes. The print button
' normalises the dates again, then picks one of four report paths from the radio buttons and the
' category index. Each SQL path builds its query text, fills a DataSet, rewrites rows in memory
' and hands the result to OpenReport; the Ročnost path hands the dates to a report class instead.
' All paths read the same shared inputs: the year combo, the category combo and the two date
' boxes.
Imports System.Data.SqlClient

''' <summary>
''' The form holds no data between prints; each report method queries, shapes and releases its own
''' DataSet.
''' </summary>
Public Class ZagadjivaciWizard
    ''' <summary>
    ''' Holds the window caption so Printaj_PregledPotrazivanja can show progress in Me.Text and
    ''' then put the title back.
    ''' </summary>
    Dim myTitle As String = ""

    ''' <summary>
    ''' The year and category combos are filled before Defaults runs, so both have a valid
    ''' SelectedIndex of 0 before any print can happen.
    ''' </summary>
    Private Sub ZagadjivaciWizard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Resursi()
        Me.PopulateCBOGodine()
        Me.PopulateCBOPravna()
        Me.Defaults()
    End Sub

    ''' <summary>
    ''' Button captions come from the language resources through JeziciStuff.LoadRes, while the
    ''' window title is a fixed string.
    ''' </summary>
    Private Sub Resursi()
        myTitle = "Izvještaji - Zagađivači"
        Me.Text = myTitle
        ' Assigning CancelButton makes the Esc key act as a click on cmdExit, which closes the
        ' form.
        Me.CancelButton = Me.cmdExit
        Me.cmdPrint.Text = JeziciStuff.LoadRes(CStr(44), 0)
        Me.cmdExit.Text = JeziciStuff.LoadRes(CStr(22), 0)
    End Sub

    ''' <summary>
    ''' Keeps both date boxes holding parseable short dates, because later code passes them to CDate
    ''' and to SmallDateTime parameters. An empty or unparsable "from" date is replaced by the first
    ''' day of the current year, and an empty or unparsable "to" date by today. A valid entry is
    ''' parsed and written back in ShortDate format for the current culture.
    ''' </summary>
    Private Sub Defaults()
        If Me.txtOdDat.Text = "" Then
            ' "01-01-" with the current year parses the same way under day-month and month-day
            ' cultures, because the day and month are both 1.
            Me.txtOdDat.Text = FormatDateTime(CDate("01-01-" & Year(Now)), DateFormat.ShortDate)
        Else
            If Not IsDate(Me.txtOdDat.Text) Then
                Me.txtOdDat.Text = FormatDateTime(CDate("01-01-" & Year(Now)), DateFormat.ShortDate)
            Else
                Me.txtOdDat.Text = FormatDateTime(CDate(Me.txtOdDat.Text), DateFormat.ShortDate)
            End If
        End If
        If Me.txtDoDat.Text = "" Then
            Me.txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)
        Else
            If Not IsDate(Me.txtDoDat.Text) Then
                Me.txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)
            Else
                Me.txtDoDat.Text = FormatDateTime(CDate(Me.txtDoDat.Text), DateFormat.ShortDate)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Index 0, "SVE", means no year filter; every report method tests SelectedIndex &gt; 0 before
    ''' it adds a year condition.
    ''' </summary>
    Private Sub PopulateCBOGodine()
        Me.cboGodina.Items.Clear()
        Me.cboGodina.Items.Add("SVE")

        ' The years are added as integers, but the queries read them back through cboGodina.Text,
        ' so @Godina is sent as the year's text.
        Me.cboGodina.Items.Add(2011)
        Me.cboGodina.Items.Add(2012)
        Me.cboGodina.Items.Add(2013)
        Me.cboGodina.Items.Add(2014)
        Me.cboGodina.Items.Add(2015)
        Me.cboGodina.Items.Add(2016)
        Me.cboGodina.Items.Add(2017)
        Me.cboGodina.Items.Add(2018)
        Me.cboGodina.Items.Add(2019)
        Me.cboGodina.Items.Add(2020)
        Me.cboGodina.Items.Add(2021)
        Me.cboGodina.Items.Add(2022)
        Me.cboGodina.Items.Add(2023)
        Me.cboGodina.Items.Add(2024)
        Me.cboGodina.Items.Add(2025)

        ' Selecting index 0 by default means a report run straight after load covers all years.
        Me.cboGodina.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The report code selects categories by position, using SelectedIndex values 1 to 17 and never
    ''' the item text. Inserting, removing or reordering an item here changes which filter each
    ''' branch applies.
    ''' </summary>
    Private Sub PopulateCBOPravna()
        Me.cboPravna.Items.Clear()
        Me.cboPravna.Items.Add("SVE")

        Me.cboPravna.Items.Add("Poslana opomena")
        Me.cboPravna.Items.Add("Imaju kamatu")
        Me.cboPravna.Items.Add("Sa saldom")
        Me.cboPravna.Items.Add("Izdato rješenje")
        Me.cboPravna.Items.Add("Finansije 1")
        Me.cboPravna.Items.Add("Finansije 2")
        Me.cboPravna.Items.Add("Pravna-Broj Rješenja")
        Me.cboPravna.Items.Add("Pravna-Žalba na I-stepeno rješenje")
        Me.cboPravna.Items.Add("Pravna-Odluka I-stepenog organa na žalbu")
        Me.cboPravna.Items.Add("Pravna-Odluka II-stepenog organa")
        Me.cboPravna.Items.Add("Pravna-Izdavanje opomene")
        Me.cboPravna.Items.Add("Pravna-Dostava prijedloga za Prin.Nad.Sudu")
        Me.cboPravna.Items.Add("Pravna-Dozvola prinudnog izvršenja")
        Me.cboPravna.Items.Add("Pravna-Nije izvršena transakcija")
        Me.cboPravna.Items.Add("Finansije 3 Ročnost")
        Me.cboPravna.Items.Add("Sa Saldom/Opomene 1/3")
        Me.cboPravna.Items.Add("Pretplate")

        ' Index 0, "SVE", adds no category filter in Printaj_PregledPotrazivanja.
        Me.cboPravna.SelectedIndex = 0
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs Defaults again first, so the dates the user typed are re-checked and re-formatted
    ''' before any query or CDate call uses them.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Me.Defaults()

        ' The radio buttons are checked in order: emission overview, then legal overview, and
        ' anything else falls through to the grouped list in Printaj.
        If Me.rbPregledEmisija.Checked = True Then
            Me.Printaj_PregledEmisija()
        ElseIf Me.rbPravnaPregled.Checked = True Then
            ' Index 15 is "Finansije 3 Ročnost", which goes to a separate report class; every
            ' other legal category, including index 0, uses the SQL overview.
            If Me.cboPravna.SelectedIndex = 15 Then
                Me.Printaj_PregledPotrazivanja_Rocnost()
            Else
                Me.Printaj_PregledPotrazivanja()
            End If
        Else
            Me.Printaj()
        End If
    End Sub

    ''' <summary>
    ''' Produces the grouped contract list. The selected radio button chooses the SQL expression
    ''' that is returned as ProjectShortName. The query fills a DataSet, placeholder text is put
    ''' into empty numbers, user IDs are turned into names when grouping by user, and the result
    ''' goes to the TenderiKupciPrint report.
    ''' </summary>
    Private Sub Printaj()
        Dim cmd As SqlCommand
        Dim da As SqlDataAdapter
        Dim ds As New DataSet
        Dim myStr As String
        Dim myTmpStr As String = ""
        Dim intI As Integer = 0

        ' The wait cursor is set only through Cursor.Current; this method never restores it.
        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' Each option is a raw SQL fragment that is pasted into the SELECT. Combined options such
        ' as Kanton/Status join two columns with '/'. A NULL in either part makes the whole
        ' expression NULL, which ISNULL then shows as '*n/a'.
        If Me.rbStatusi.Checked = True Then
            myTmpStr = "dbo.tblTenderiKupci.Z_STATUS"
        ElseIf Me.rbZagadjivac.Checked = True Then
            myTmpStr = "dbo.tblPartners.PartnerName"
        ElseIf Me.rbGrad.Checked = True Then
            myTmpStr = "dbo.tblGradovi.Regija"
        ElseIf Me.rbGrana.Checked = True Then
            myTmpStr = "dbo.tblTenderiKupci.Z_GRANA"
        ElseIf Me.rbMjeritelj.Checked = True Then
            myTmpStr = "dbo.tblTenderiKupci.Z_MJERITELJ"
        ElseIf Me.rbNacin.Checked = True Then
            myTmpStr = "dbo.tblTenderiKupci.Z_NACIN"
        ElseIf Me.rbKorisnik.Checked = True Then
            ' UserID is cast to nvarchar so that ISNULL can fall back to the text '*n/a'. The loop
            ' further down swaps the numeric text for a user name through GetUserIme.
            myTmpStr = "CAST(dbo.tblTenderiKupci.UserID as nvarchar(50))"
        ElseIf Me.rbKantonStatus.Checked = True Then
            myTmpStr = "dbo.tblGradovi.Regija+'/'+dbo.tblTenderiKupci.Z_STATUS"
        ElseIf Me.rbStatusKanton.Checked = True Then
            myTmpStr = "dbo.tblTenderiKupci.Z_STATUS+'/'+dbo.tblGradovi.Regija"
        End If

        ' The grouping value is always returned under the alias ProjectShortName. Rows whose
        ' grouping column is NULL get the literal '*n/a', which the user-name loop checks for.
        myStr = "SELECT ISNULL(" & myTmpStr & ", N'*n/a') AS ProjectShortName, dbo.tblTenderiKupci.ProjectID, dbo.tblTenderiKupci.TenderID, " & vbCrLf
        myStr = myStr & "                      dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.Z_BROJ AS NazivEng, dbo.tblTenderiKupci.ID_BROJ, Z_STATUS AS NazivLoc, dbo.tblPartners.PartnerName, " & vbCrLf
        myStr = myStr & "                      dbo.tblGradovi.GradNaziv, dbo.tblTenderiKupci.Z_DATUM AS Potpisan, dbo.tblTenderiKupci.Z_KM_UKUPNO AS Ugovoreno, " & vbCrLf
        ' Z_KM_UKUPNO is returned both as Ugovoreno and as Aneks, so the report gets the same
        ' total in two columns.
        myStr = myStr & "                      dbo.tblTenderiKupci.Z_KM_UKUPNO AS Aneks, " & vbCrLf
        ' DUG is forced to 0.00 for contracts that have no Z_BROJ. For example, a row with an
        ' empty Z_BROJ and Z_KM_UKUPNO 500 shows DUG 0.00, while the same row with a Z_BROJ shows
        ' 500.
        myStr = myStr & " CASE WHEN ISNULL(dbo.tblTenderiKupci.Z_BROJ,N'')=N'' THEN CAST(0.00 AS DECIMAL(18,2)) ELSE dbo.tblTenderiKupci.Z_KM_UKUPNO END AS DUG, "
        ' POT is a correlated subquery. It adds up POTRAZUJE on KontoTypeID 1 accounts for this
        ' contract's TenderID, leaves out VNID 'PREK' entries, and returns 0 when nothing matches.
        myStr = myStr & "                         ISNULL ((SELECT     SUM(dbo.tblGkMaster.POTRAZUJE) AS IZNOS " & vbCrLf
        myStr = myStr & "                              FROM         dbo.tblGkMaster INNER JOIN " & vbCrLf
        myStr = myStr & "                                                    dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto " & vbCrLf
        myStr = myStr & "                              WHERE     (dbo.tblKonta.KontoTypeID = 1) AND (dbo.tblGkMaster.UgovorID = dbo.tbltenderiKupci.TenderID) AND (dbo.tblGkMaster.VNID <>'PREK')), 0) AS POT " & vbCrLf
        myStr = myStr & " FROM dbo.tblProjects INNER JOIN " & vbCrLf
        myStr = myStr & "                      dbo.tblTenderiKupci ON dbo.tblProjects.ProjectID = dbo.tblTenderiKupci.ProjectID LEFT OUTER JOIN " & vbCrLf
        myStr = myStr & "                      dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID LEFT OUTER JOIN " & vbCrLf
        myStr = myStr & "                      dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID " & vbCrLf
        ' VRSTA is read through ISNULL, so contracts with a NULL VRSTA count as type 0 and are
        ' included.
        myStr = myStr & " WHERE ISNULL(VRSTA,0)=0 "

        ' The WBCODE condition and the @Godina parameter are added under the same test. They must
        ' stay paired, or the command will reference an undeclared parameter.
        If Me.cboGodina.SelectedIndex > 0 Then
            myStr = myStr & " AND dbo.tblTenderiKupci.WBCODE=@Godina "
        End If

        myStr = myStr & " ORDER BY dbo.tblTenderiKupci.ProjectID, dbo.tblTenderiKupci.TenderID " & vbCrLf


        ' The connection comes from modDatabase.AppGetDB; it is used as-is and is neither opened
        ' nor closed here.
        cmd = New SqlCommand(myStr, modDatabase.AppGetDB())
        cmd.CommandType = CommandType.Text

        If Me.cboGodina.SelectedIndex > 0 Then
            cmd.Parameters.AddWithValue("@Godina", Me.cboGodina.Text)
        End If

        da = New SqlDataAdapter(cmd)

        ' Fill puts the result into ds.Tables(0), which every later loop in this method indexes.
        da.Fill(ds)
        da.Dispose()
        cmd.Dispose()

        ' An empty decision number (NazivEng) is replaced by "ID: " plus ID_BROJ when that exists,
        ' otherwise by " - ". For example, Z_BROJ NULL and ID_BROJ 77 gives "ID: 77".
        For intI = 0 To ds.Tables(0).Rows.Count - 1 Step 1
            If NullToPrazno(ds.Tables(0).Rows(intI).Item("NazivEng")) = "" Then
                If NullToPrazno(ds.Tables(0).Rows(intI).Item("ID_BROJ")) <> "" Then
                    ds.Tables(0).Rows(intI).Item("NazivEng") = "ID: " & NullToPrazno(ds.Tables(0).Rows(intI).Item("ID_BROJ"))
                Else
                    ds.Tables(0).Rows(intI).Item("NazivEng") = " - "
                End If
            End If
        Next

        If Me.rbKorisnik.Checked = True Then
            intI = 0
            For intI = 0 To ds.Tables(0).Rows.Count - 1 Step 1
                ' Rows without a user keep the '*n/a' label. Only real user IDs are passed to
                ' GetUserIme, which overwrites the ID text with the value it returns.
                If ds.Tables(0).Rows(intI).Item("ProjectShortName") <> "*n/a" Then
                    ds.Tables(0).Rows(intI).Item("ProjectShortName") = GetUserIme(ds.Tables(0).Rows(intI).Item("ProjectShortName"))
                End If
            Next
        End If

        ' AcceptChanges commits the in-memory edits, so the report receives the rows unchanged,
        ' with no pending modifications.
        ds.AcceptChanges()

        ' The page-break checkbox is passed as its Boolean text, "True" or "False", and the year
        ' combo text is passed along as well.
        OpenReport("TenderiKupciPrint", ds, "BRITENEX", Me.chkPageBreak.Checked.ToString, Me.cboGodina.Text, "Zagadjivaci")
        ds.Dispose()
    End Sub

    ''' <summary>
    ''' Produces the emission overview. Rows are always grouped by Z_NACIN. The amount columns are
    ''' filled depending on whether a row is a discharge ('Ispusti') row or an emission-fee row.
    ''' </summary>
    Private Sub Printaj_PregledEmisija()
        Dim cmd As SqlCommand
        Dim da As SqlDataAdapter
        Dim ds As New DataSet
        Dim myStr As String
        Dim myTmpStr As String = ""
        Dim intI As Integer = 0

        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' The grouping expression is fixed here, unlike Printaj, where radio buttons choose it.
        myTmpStr = "dbo.tblTenderiKupci.Z_NACIN"

        myStr = "SELECT ISNULL(" & myTmpStr & ", N'*n/a') AS ProjectShortName, dbo.tblTenderiKupci.ProjectID, dbo.tblTenderiKupci.TenderID, " & vbCrLf
        myStr = myStr & " dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.Z_BROJ AS NazivEng, dbo.tblTenderiKupci.NazivLoc, dbo.tblPartners.PartnerName, " & vbCrLf
        myStr = myStr & " dbo.tblGradovi.GradNaziv, dbo.tblTenderiKupci.Z_DATUM AS Potpisan, "
        ' For 'Ispusti' rows, the SO2, NO2 and dust amounts go into the Ugovoreno, Aneks and DUG
        ' columns. Every other row gets 0.00 in those three.
        myStr = myStr & " CASE WHEN Z_NACIN='Ispusti' THEN dbo.tblTenderiKupci.Z_KM_SO2 ELSE CAST(0.00 AS DECIMAL(18,2)) END AS Ugovoreno, " & vbCrLf
        myStr = myStr & " CASE WHEN Z_NACIN='Ispusti' THEN dbo.tblTenderiKupci.Z_KM_NO2 ELSE CAST(0.00 AS DECIMAL(18,2)) END AS Aneks, " & vbCrLf
        myStr = myStr & " CASE WHEN Z_NACIN='Ispusti' THEN dbo.tblTenderiKupci.Z_KM_PRASINA ELSE CAST(0.00 AS DECIMAL(18,2)) END AS DUG, " & vbCrLf
        ' POT takes the opposite branch: it is 0.00 for 'Ispusti' rows and Z_KMA_Emisija for every
        ' other row. Each row therefore fills either the first three amounts or POT, never both.
        myStr = myStr & " CASE WHEN Z_NACIN='Ispusti' THEN CAST(0.00 AS DECIMAL(18,2)) ELSE dbo.tblTenderiKupci.Z_KMA_Emisija END AS POT " & vbCrLf
        myStr = myStr & " FROM dbo.tblProjects INNER JOIN " & vbCrLf
        myStr = myStr & "                      dbo.tblTenderiKupci ON dbo.tblProjects.ProjectID = dbo.tblTenderiKupci.ProjectID LEFT OUTER JOIN " & vbCrLf
        myStr = myStr & "                      dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID LEFT OUTER JOIN " & vbCrLf
        myStr = myStr & "                      dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID " & vbCrLf
        myStr = myStr & " WHERE ISNULL(VRSTA,0)=0 "
        ' Rows with the status 'STORNO RJEŠENJA' are always left out of this report.
        myStr = myStr & " AND Z_STATUS<>'STORNO RJEŠENJA' "

        ' The WBCODE condition and the @Godina parameter are added under the same test, as in
        ' Printaj.
        If Me.cboGodina.SelectedIndex > 0 Then
            myStr = myStr & " AND dbo.tblTenderiKupci.WBCODE=@Godina "
        End If

        myStr = myStr & " ORDER BY dbo.tblTenderiKupci.ProjectID, dbo.tblTenderiKupci.TenderID " & vbCrLf


        cmd = New SqlCommand(myStr, modDatabase.AppGetDB())
        cmd.CommandType = CommandType.Text

        If Me.cboGodina.SelectedIndex > 0 Then
            cmd.Parameters.AddWithValue("@Godina", Me.cboGodina.Text)
        End If

        da = New SqlDataAdapter(cmd)

        da.Fill(ds)
        da.Dispose()
        cmd.Dispose()

        If Me.rbKorisnik.Checked = True Then
            intI = 0
            For intI = 0 To ds.Tables(0).Rows.Count - 1 Step 1
                ' Unlike Printaj, this loop has no '*n/a' check, so every grouping value,
                ' placeholder included, is passed to GetUserIme.
                ds.Tables(0).Rows(intI).Item("ProjectShortName") = GetUserIme(ds.Tables(0).Rows(intI).Item("ProjectShortName"))
            Next
        End If

        ' This report goes to the TenderiKupciPrint2 layout with the same extra arguments as the
        ' grouped list.
        OpenReport("TenderiKupciPrint2", ds, "BRITENEX", Me.chkPageBreak.Checked.ToString, Me.cboGodina.Text, "Zagadjivaci")
        ds.Dispose()
    End Sub

    ''' <summary>
    ''' Builds the legal/receivables overview in three queries: contract rows filtered by category,
    ''' then invoiced and paid ledger sums per contract. A per-row pass joins the sums in, works out
    ''' day counts and balances, and formats every date column. Finally the rows are filtered by
    ''' balance for the saldo-type categories.
    ''' </summary>
    Private Sub Printaj_PregledPotrazivanja()
        Dim cmd As SqlCommand
        Dim da As SqlDataAdapter
        Dim ds As New DataSet
        Dim myStr As String
        Dim intI As Integer = 0
        ' Holds the last row index, Count - 1, not the row count. It is also shown as the
        ' denominator in the progress caption.
        Dim intUkupno As Integer = 0

        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' RBR and several amount columns start as constant placeholders. The row loop overwrites
        ' them with a running number, the ledger sums and the balance.
        myStr = "SELECT 0 AS RBR, dbo.tblTenderiKupci.TenderID, " & vbCrLf

        myStr = myStr & " /* FOREIGN */ " & vbCrLf
        ' Missing partner names and decision numbers come back as '-' so the report never gets a
        ' NULL in these text columns.
        myStr = myStr & " ISNULL(dbo.tblPartners.PartnerName, N'-') AS PARTNER, ISNULL(dbo.tblTenderiKupci.Z_BROJ, N'-') AS F02_BROJ, " & vbCrLf
        myStr = myStr & " ISNULL(CAST(dbo.tblTenderiKupci.Z_DATUM AS nvarchar), N'-') AS F02_DATUM, "
        myStr = myStr & " CAST(0.00 AS DECIMAL(18,2)) AS F04_IZNOS, "
        myStr = myStr & " CAST(0.00 AS DECIMAL(18,2)) AS F06_UPLACENO, "
        myStr = myStr & " N'-' AS F06_DATUM, "
        myStr = myStr & " CAST(0.00 AS DECIMAL(18,2)) AS F07_OSTALO, "
        myStr = myStr & " N'-' AS F13_DATUM, "
        myStr = myStr & " N'-' AS F14_DATUM_UPLATE, "

        myStr = myStr & " /* IZ BAZE NATIVE */ " & vbCrLf
        ' Each date column is cast to nvarchar with '-' when NULL. The row loop relies on that '-'
        ' marker to skip a column before CDate parses and re-formats it.
        myStr = myStr & " ISNULL(CAST(dbo.tblTenderiKupci.F03_DATUM_PRIJEMA AS nvarchar),N'-') AS F03_DATUM_PRIJEMA, "
        myStr = myStr & " ISNULL(CAST(dbo.tblTenderiKupci.F03_DATUM_DOSTAVE AS nvarchar),N'-') AS F03_DATUM_DOSTAVE, "
        myStr = myStr & " ISNULL(CAST(dbo.tblTenderiKupci.F05_DATUM_DOC AS nvarchar),N'-') AS F05_DATUM_DOC, "
        myStr = myStr & " ISNULL(CAST(dbo.tblTenderiKupci.F08_DATUM_DOSTAVE AS nvarchar),N'-') AS F08_DATUM_DOSTAVE, "
        myStr = myStr & " ISNULL(CAST(dbo.tblTenderiKupci.F08_DATUM_ZAPRIMANJA AS nvarchar),N'-') AS F08_DATUM_ZAPRIMANJA, "
        myStr = myStr & " ISNULL(CAST(dbo.tblTenderiKupci.F09_BROJ AS nvarchar),N'-') AS F09_BROJ, "
        myStr = myStr & " ISNULL(CAST(dbo.tblTenderiKupci.F09_DATUM AS nvarchar),N'-') AS F09_DATUM, "
        myStr = myStr & " ISNULL(CAST(dbo.tblTenderiKupci.F09_DATUM_ZAPRIMANJA AS nvarchar),N'-') AS F09_DATUM_ZAPRIMANJA, "
        myStr = myStr & " ISNULL(CAST(dbo.tblTenderiKupci.F09_DATUM_KOPIJE AS nvarchar),N'-') AS F09_DATUM_KOPIJE, "
        myStr = myStr & " ISNULL(CAST(dbo.tblTenderiKupci.F10_DATUM_DOSTAVE AS nvarchar),N'-') AS F10_DATUM_DOSTAVE, "
        myStr = myStr & " ISNULL(CAST(dbo.tblTenderiKupci.F10_BROJ AS nvarchar),N'-') AS F10_BROJ, "
        myStr = myStr & " ISNULL(CAST(dbo.tblTenderiKupci.F10_DATUM AS nvarchar),N'-') AS F10_DATUM, "
        myStr = myStr & " ISNULL(CAST(dbo.tblTenderiKupci.F10_KOR_BROJ AS nvarchar),N'-') AS F10_KOR_BROJ, "
        myStr = myStr & " ISNULL(CAST(dbo.tblTenderiKupci.F10_KOR_DATUM AS nvarchar),N'-') AS F10_KOR_DATUM, "
        myStr = myStr & " ISNULL(CAST(dbo.tblTenderiKupci.F10_DATUM_FIN AS nvarchar),N'-') AS F10_DATUM_FIN, "
        myStr = myStr & " ISNULL(CAST(dbo.tblTenderiKupci.F10_DATUM_ZAPRIMANJA AS nvarchar),N'-') AS F10_DATUM_ZAPRIMANJA, "
        myStr = myStr & " ISNULL(CAST(dbo.tblTenderiKupci.F11_NIJE AS nvarchar),N'-') AS F11_NIJE, "
        myStr = myStr & " ISNULL(CAST(dbo.tblTenderiKupci.F12_DATUM_IZDAVANJA AS nvarchar),N'-') AS F12_DATUM_IZDAVANJA, "
        myStr = myStr & " ISNULL(CAST(dbo.tblTenderiKupci.F12_DATUM_PRIJEMA AS nvarchar),N'-') AS F12_DATUM_PRIJEMA, "
        myStr = myStr & " ISNULL(CAST(dbo.tblTenderiKupci.F12_DATUM_DOSTAVA AS nvarchar),N'-') AS F12_DATUM_DOSTAVA, "
        myStr = myStr & " ISNULL(CAST(dbo.tblTenderiKupci.F14_DATUM_DOC AS nvarchar),N'-') AS F14_DATUM_DOC, "
        ' F15_BROJ_DANA_STVARNI is the stored day count, returned as text. F15_BROJ_DANA and
        ' F15_DANI_B are zero placeholders that the loop recomputes from dates.
        myStr = myStr & " ISNULL(CAST(dbo.tblTenderiKupci.F15_BROJ_DANA AS nvarchar),0) AS F15_BROJ_DANA_STVARNI, "
        myStr = myStr & " CAST(0.00 AS DECIMAL(18,2)) AS F15_BROJ_DANA, "
        myStr = myStr & " CAST(0.00 AS DECIMAL(18,2)) AS F15_DANI_B, "
        ' Interest and amount columns keep their numeric type, with 0 in place of NULL, so the
        ' report can sum them.
        myStr = myStr & " ISNULL(dbo.tblTenderiKupci.F16_KAMATA,0) AS F16_KAMATA, "
        myStr = myStr & " ISNULL(CAST(dbo.tblTenderiKupci.F16_DATUM_ISTORIJAT AS nvarchar),N'-') AS F16_DATUM_ISTORIJAT, "
        myStr = myStr & " ISNULL(CAST(dbo.tblTenderiKupci.F16_DATUM_CBBH AS nvarchar),N'-') AS F16_DATUM_CBBH, "
        myStr = myStr & " ISNULL(CAST(dbo.tblTenderiKupci.F17_DATUM AS nvarchar),N'-') AS F17_DATUM, "
        myStr = myStr & " ISNULL(dbo.tblTenderiKupci.F18_IZNOS,0) AS F18_IZNOS, "
        myStr = myStr & " ISNULL(dbo.tblTenderiKupci.F18_IZNOSA,0) AS F18_IZNOSA, "
        myStr = myStr & " ISNULL(CAST(dbo.tblTenderiKupci.F19_DATUM AS nvarchar),N'-') AS F19_DATUM, "
        myStr = myStr & " ISNULL(CAST(dbo.tblTenderiKupci.F20_IZVRSENA AS nvarchar),N'-') AS F20_IZVRSENA, "
        myStr = myStr & " ISNULL(CAST(dbo.tblTenderiKupci.F20_RAZLOG  AS nvarchar),N'-') AS F20_RAZLOG, "
        myStr = myStr & " ISNULL(F12_BROJ,N'') AS F12_BROJ, "
        myStr = myStr & " ISNULL(CAST(dbo.tblTenderiKupci.F11_DATUM AS nvarchar),N'-') AS F11_DATUM, "
        myStr = myStr & " ISNULL(dbo.tblTenderiKupci.F11_IZNOS,0.00) AS F11_IZNOS, "
        myStr = myStr & " ISNULL(CAST(dbo.tblTenderiKupci.F09_DATUM_D AS nvarchar),N'-') AS F09_DATUM_D, "
        ' The OBAVEZA, UPLACENO, DANI and KAMATA columns are returned as 0.00, and this method
        ' does not change them.
        myStr = myStr & " CAST(0.00 AS DECIMAL(18,2)) AS OBAVEZA_POSEBNA, "
        myStr = myStr & " CAST(0.00 AS DECIMAL(18,2)) AS OBAVEZA_OPCA, "
        myStr = myStr & " CAST(0.00 AS DECIMAL(18,2)) AS UPLACENO_OPCA, "
        myStr = myStr & " CAST(0.00 AS DECIMAL(18,2)) AS UPLACENO_POSEBNA, "
        myStr = myStr & " CAST(0.00 AS DECIMAL(18,2)) AS DANI_OPCA, "
        myStr = myStr & " CAST(0.00 AS DECIMAL(18,2)) AS DANI_POSEBNA, "
        myStr = myStr & " CAST(0.00 AS DECIMAL(18,2)) AS KAMATA_OPCA, "
        myStr = myStr & " CAST(0.00 AS DECIMAL(18,2)) AS KAMATA_POSEBNA "

        ' An INNER JOIN to tblPartners is used, so contracts without a matching partner never
        ' appear in this report.
        myStr = myStr & " FROM dbo.tblTenderiKupci INNER JOIN " & vbCrLf
        myStr = myStr & " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID " & vbCrLf

        myStr = myStr & " WHERE (ISNULL(dbo.tblTenderiKupci.VRSTA, 0) = 0) " & vbCrLf

        ' For category 5 (Finansije 1) the year is not matched against WBCODE. That branch
        ' compares @Godina with the year of F12_DATUM_IZDAVANJA instead.
        If Me.cboGodina.SelectedIndex > 0 Then
            If Me.cboPravna.SelectedIndex <> 5 Then
                myStr = myStr & " AND dbo.tblTenderiKupci.WBCODE=@Godina "
            End If
        End If


        ' This method is only reached when rbPravnaPregled is checked, so this block always runs.
        ' The storno checkbox is applied before any category filter.
        If Me.rbPravnaPregled.Checked = True Then
            If chkBezStornoRjesenja.Checked Then
                myStr = myStr & " AND Z_STATUS <> 'STORNO RJEŠENJA' "
            End If

            ' Each category test is separate, and at most one matches because SelectedIndex holds
            ' a single value. Indices 0, 3, 15 and 17 add no WHERE condition here; 3 and 17 act
            ' through the ledger date limit and the balance filters further down.
            If Me.cboPravna.SelectedIndex = 1 Then
                'Poslana opomena
                myStr = myStr & " AND ISNULL(dbo.tblTenderiKupci.F12_DATUM_IZDAVANJA,N'') <> N'' "
            End If

            If Me.cboPravna.SelectedIndex = 2 Then
                'Imaju kamatu
                myStr = myStr & " AND ISNULL(dbo.tblTenderiKupci.F16_KAMATA,0) <> 0 "
            End If

            If Me.cboPravna.SelectedIndex = 4 Then
                'Izdato rješenje
                myStr = myStr & " AND ISNULL(dbo.tblTenderiKupci.Z_BROJ,N'') <> N'' "
            End If

            If Me.cboPravna.SelectedIndex = 5 Then
                'Finansije 1
                myStr = myStr & " AND ISNULL(dbo.tblTenderiKupci.F16_KAMATA,0) <> 0 "
                myStr = myStr & " AND ISNULL(dbo.tblTenderiKupci.F12_DATUM_IZDAVANJA,N'') <> N'' "

                ' The preceding condition already requires a non-empty F12_DATUM_IZDAVANJA, so the
                ' ISNULL fallback here only matters for rows that condition keeps.
                If Me.cboGodina.SelectedIndex > 0 Then
                    'postavljen za izabranu godinu
                    myStr = myStr & " AND YEAR(ISNULL(dbo.tblTenderiKupci.F12_DATUM_IZDAVANJA,2090)) = @Godina "
                End If
            End If

            If Me.cboPravna.SelectedIndex = 6 Then
                'Finansije 2
                myStr = myStr & " AND F12_DATUM_DOSTAVA BETWEEN @OdDat AND @DoDat "
                ' Categories 6 to 13 all follow the same pattern: one date column between @OdDat
                ' and @DoDat, plus a check that the column is not empty.
                myStr = myStr & " AND ISNULL(F12_DATUM_DOSTAVA,'')<> '' "
            End If

            If Me.cboPravna.SelectedIndex = 7 Then
                'Pravna-Broj Rješenja
                myStr = myStr & " AND Z_DATUM BETWEEN @OdDat AND @DoDat "
                myStr = myStr & " AND ISNULL(Z_DATUM,'')<> '' "
            End If

            If Me.cboPravna.SelectedIndex = 8 Then
                'Pravna-Žalba na I-stepeno rješenje
                myStr = myStr & " AND F08_DATUM_ZAPRIMANJA BETWEEN @OdDat AND @DoDat "
                myStr = myStr & " AND ISNULL(F08_DATUM_ZAPRIMANJA,'')<> '' "
            End If

            If Me.cboPravna.SelectedIndex = 9 Then
                'Pravna-Odluka I-stepenog organa na žalbu
                myStr = myStr & " AND F09_DATUM  BETWEEN @OdDat AND @DoDat "
                myStr = myStr & " AND ISNULL(F09_DATUM,'')<> '' "
            End If

            If Me.cboPravna.SelectedIndex = 10 Then
                'Pravna-Odluka II-stepenog organa
                myStr = myStr & " AND F10_DATUM  BETWEEN @OdDat AND @DoDat "
                myStr = myStr & " AND ISNULL(F10_DATUM,'')<> '' "
            End If

            If Me.cboPravna.SelectedIndex = 11 Then
                'Pravna-Izdavanje opomene
                myStr = myStr & " AND F12_DATUM_IZDAVANJA  BETWEEN @OdDat AND @DoDat "
                myStr = myStr & " AND ISNULL(F12_DATUM_IZDAVANJA,'')<> '' "
            End If

            If Me.cboPravna.SelectedIndex = 12 Then
                'Pravna-Dostava prijedloga za Prin.Nad.Sudu
                myStr = myStr & " AND F17_DATUM  BETWEEN @OdDat AND @DoDat "
                myStr = myStr & " AND ISNULL(F17_DATUM,'')<> '' "
            End If

            If Me.cboPravna.SelectedIndex = 13 Then
                'Pravna-Dozvola prinudnog izvršenja
                myStr = myStr & " AND F19_DATUM  BETWEEN @OdDat AND @DoDat "
                myStr = myStr & " AND ISNULL(F19_DATUM,'')<> '' "
            End If

            ' Category 14 has no date range; it keeps every contract that has a recorded reason in
            ' F20_RAZLOG.
            If Me.cboPravna.SelectedIndex = 14 Then
                'Pravna-Nije izvršena transakcija
                myStr = myStr & " AND ISNULL(F20_RAZLOG,'')<> '' "
            End If

            ' Category 16 filters like category 1, but the balance pass further down also drops
            ' settled contracts for it.
            If Me.cboPravna.SelectedIndex = 16 Then
                'Sa Saldom/Opomene 1/3
                myStr = myStr & " AND ISNULL(dbo.tblTenderiKupci.F12_DATUM_IZDAVANJA,N'') <> N'' "
            End If
        End If


        ' Rows are sorted by TenderID, so the RBR numbers follow contract order.
        myStr = myStr & " ORDER BY dbo.tblTenderiKupci.TenderID "

        cmd = New SqlCommand(myStr, modDatabase.AppGetDB())
        cmd.CommandType = CommandType.Text

        ' @OdDat and @DoDat are always added, even when the chosen category does not reference
        ' them; SqlCommand accepts parameters that the SQL text does not use. The text values are
        ' converted to SmallDateTime when the command runs.
        Dim sp1 As New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        sp1.Value = Me.txtOdDat.Text

        cmd.Parameters.Add(sp1)

        sp1 = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        sp1.Value = Me.txtDoDat.Text

        cmd.Parameters.Add(sp1)

        ' @Godina is added for any selected year. It serves either the WBCODE condition or, for
        ' category 5, the issue-date year condition.
        If Me.cboGodina.SelectedIndex > 0 Then
            cmd.Parameters.AddWithValue("@Godina", Me.cboGodina.Text)
        End If

        da = New SqlDataAdapter(cmd)
        da.Fill(ds)
        da.Dispose()
        cmd.Dispose()

        'Fakture
        Dim dt As New DataTable
        ' Adds up the debit amounts (DUGUJE) per contract on KontoTypeID 1 accounts, leaving out
        ' rows with contract 0 and zero debits. This total becomes F04_IZNOS.
        myStr = "SELECT dbo.tblGkMaster.UgovorID, SUM(dbo.tblGkMaster.DUGUJE) AS Faktura " & vbCrLf
        myStr = myStr & " FROM dbo.tblGkMaster INNER JOIN " & vbCrLf
        myStr = myStr & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto " & vbCrLf
        myStr = myStr & " WHERE(dbo.tblKonta.KontoTypeID = 1) " & vbCrLf
        myStr = myStr & " AND dbo.tblGkMaster.UgovorID<>0 AND dbo.tblGkMaster.DUGUJE<>0 "

        ' For "Sa saldom" (3) and "Pretplate" (17), only ledger entries up to the "to" date are
        ' counted. The date column name comes from modPomocneFunkcije.GetDDDN and is pasted into
        ' the SQL text. For every other category the sums cover the whole ledger.
        If Me.cboPravna.SelectedIndex = 3 Or Me.cboPravna.SelectedIndex = 17 Then
            'SALDO
            myStr = myStr & " AND dbo.tblGkMaster." & modPomocneFunkcije.GetDDDN & "<=@DoDat "
        End If

        myStr = myStr & " GROUP BY dbo.tblGkMaster.UgovorID "

        ' A new command is needed because each SqlCommand owns its parameter collection; the
        ' earlier command has already been disposed.
        cmd = New SqlCommand(myStr, modDatabase.AppGetDB())
        cmd.CommandType = CommandType.Text

        ' @DoDat is declared only when the date condition was added, so the SQL text and the
        ' parameter list stay in step.
        If Me.cboPravna.SelectedIndex = 3 Or Me.cboPravna.SelectedIndex = 17 Then
            'SALDO
            sp1 = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
            sp1.Value = Me.txtDoDat.Text

            cmd.Parameters.Add(sp1)
        End If

        da = New SqlDataAdapter(cmd)
        da.Fill(dt)
        da.Dispose()
        cmd.Dispose()

        ' UgovorID becomes the primary key so the row loop can look up each contract with
        ' Rows.Find in place of scanning the table.
        dt.PrimaryKey = {dt.Columns("UgovorID")}

        'Placanje
        Dim dtP As New DataTable
        ' Adds up the credit amounts (POTRAZUJE) per contract with the same filters and the same
        ' optional date limit. This total becomes F06_UPLACENO.
        myStr = "SELECT dbo.tblGkMaster.UgovorID, SUM(dbo.tblGkMaster.POTRAZUJE) AS Placanje " & vbCrLf
        myStr = myStr & " FROM dbo.tblGkMaster INNER JOIN " & vbCrLf
        myStr = myStr & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto " & vbCrLf
        myStr = myStr & " WHERE(dbo.tblKonta.KontoTypeID = 1) " & vbCrLf
        myStr = myStr & " AND dbo.tblGkMaster.UgovorID<>0 AND dbo.tblGkMaster.POTRAZUJE<>0 "

        If Me.cboPravna.SelectedIndex = 3 Or Me.cboPravna.SelectedIndex = 17 Then
            'SALDO
            myStr = myStr & " AND dbo.tblGkMaster." & modPomocneFunkcije.GetDDDN & "<=@DoDat "
        End If

        myStr = myStr & " GROUP BY dbo.tblGkMaster.UgovorID "

        cmd = New SqlCommand(myStr, modDatabase.AppGetDB())
        cmd.CommandType = CommandType.Text

        If Me.cboPravna.SelectedIndex = 3 Or Me.cboPravna.SelectedIndex = 17 Then
            'SALDO
            sp1 = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
            sp1.Value = Me.txtDoDat.Text

            cmd.Parameters.Add(sp1)
        End If

        da = New SqlDataAdapter(cmd)
        da.Fill(dtP)
        da.Dispose()
        cmd.Dispose()

        ' Find by TenderID works because UgovorID in the ledger holds the contract's TenderID, the
        ' same link the POT subquery in Printaj uses.
        dtP.PrimaryKey = {dtP.Columns("UgovorID")}

        Dim myDrKrit As DataRow
        ' The loop below runs from 0 to intUkupno, so it is skipped when the query returned no
        ' rows (intUkupno = -1).
        intUkupno = ds.Tables(0).Rows.Count - 1
        Dim myDrPlac As DataRow
        For intI = 0 To intUkupno Step 1
            ' F15_BROJ_DANA is the number of days from F05_DATUM_DOC to F12_DATUM_DOSTAVA,
            ' computed only when both dates are present. For example, a document dated 10 days
            ' before delivery gives 10. Both dates are still raw text at this point; they are
            ' formatted later in the loop.
            If ds.Tables(0).Rows(intI).Item("F05_DATUM_DOC") <> "-" Then
                If ds.Tables(0).Rows(intI).Item("F12_DATUM_DOSTAVA") <> "-" Then
                    ds.Tables(0).Rows(intI).Item("F15_BROJ_DANA") = DateDiff(DateInterval.Day, CDate(ds.Tables(0).Rows(intI).Item("F05_DATUM_DOC")), CDate(ds.Tables(0).Rows(intI).Item("F12_DATUM_DOSTAVA")))
                End If
            End If

            ' F15_DANI_B counts the days from receipt (F12_DATUM_PRIJEMA) to delivery. When a date
            ' is missing it stays at the query's 0.00.
            If ds.Tables(0).Rows(intI).Item("F12_DATUM_PRIJEMA") <> "-" Then
                If ds.Tables(0).Rows(intI).Item("F12_DATUM_DOSTAVA") <> "-" Then
                    ds.Tables(0).Rows(intI).Item("F15_DANI_B") = DateDiff(DateInterval.Day, CDate(ds.Tables(0).Rows(intI).Item("F12_DATUM_PRIJEMA")), CDate(ds.Tables(0).Rows(intI).Item("F12_DATUM_DOSTAVA")))
                End If
            End If

            'Ako je negativan stavljamo 0
            If ds.Tables(0).Rows(intI).Item("F15_BROJ_DANA") < 0 Then
                ds.Tables(0).Rows(intI).Item("F15_BROJ_DANA") = 0
            End If

            ' Negative day counts come from dates in reverse order and are clamped to 0, so the
            ' report never shows negative days.
            If ds.Tables(0).Rows(intI).Item("F15_DANI_B") < 0 Then
                ds.Tables(0).Rows(intI).Item("F15_DANI_B") = 0
            End If

            'Uzimamo iz kolone Faktura iznos fakture
            ds.Tables(0).Rows(intI).Item("F04_IZNOS") = 0.00

            ' A contract with no invoice rows keeps F04_IZNOS = 0.00 from the line above, because
            ' Find returns Nothing.
            myDrKrit = dt.Rows.Find(ds.Tables(0).Rows(intI).Item("TenderID"))
            If myDrKrit IsNot Nothing Then
                ds.Tables(0).Rows(intI).Item("F04_IZNOS") = myDrKrit("Faktura")
            End If

            'Uzimamo iz kolone Placanje 
            ds.Tables(0).Rows(intI).Item("F06_UPLACENO") = 0.00

            ' Payments are handled the same way: a contract with no credit rows keeps F06_UPLACENO
            ' = 0.00.
            myDrPlac = dtP.Rows.Find(ds.Tables(0).Rows(intI).Item("TenderID"))
            If myDrPlac IsNot Nothing Then
                ds.Tables(0).Rows(intI).Item("F06_UPLACENO") = myDrPlac("Placanje")
            End If

            ' RBR is set before the balance filters remove rows, so the numbers follow each row's
            ' position in the full query result.
            ds.Tables(0).Rows(intI).Item("RBR") = intI + 1
            ' The balance is invoiced minus paid. For example, 1500.00 invoiced and 1200.00 paid
            ' gives F07_OSTALO = 300.00, and overpayment gives a negative value.
            ds.Tables(0).Rows(intI).Item("F07_OSTALO") = ds.Tables(0).Rows(intI).Item("F04_IZNOS") - ds.Tables(0).Rows(intI).Item("F06_UPLACENO")

            'Dugovanje
            ds.Tables(0).Rows(intI).Item("F06_DATUM") = ds.Tables(0).Rows(intI).Item("F12_DATUM_DOSTAVA")

            'Zatezna
            If ds.Tables(0).Rows(intI).Item("F12_BROJ") = "" Then
                ' Without a reminder number (F12_BROJ) no payment date is looked up, and both
                ' columns show '-'.
                ds.Tables(0).Rows(intI).Item("F13_DATUM") = "-"
                ds.Tables(0).Rows(intI).Item("F14_DATUM_UPLATE") = "-"
            Else
                ' Both columns get the result of the same Pravna_GetDatumUplate call with False.
                ' That result can be empty, which the formatting step further down turns into '-'.
                ds.Tables(0).Rows(intI).Item("F13_DATUM") = Pravna_GetDatumUplate(CInt(ds.Tables(0).Rows(intI).Item("TenderID")), False)
                ds.Tables(0).Rows(intI).Item("F14_DATUM_UPLATE") = Pravna_GetDatumUplate(CInt(ds.Tables(0).Rows(intI).Item("TenderID")), False)
            End If

            ' NullToPrazno turns a DBNull or empty value into text, so either case becomes '-' in
            ' these number columns.
            If NullToPrazno(ds.Tables(0).Rows(intI).Item("F02_BROJ")) = "" Then
                ds.Tables(0).Rows(intI).Item("F02_BROJ") = "-"
            End If

            If NullToPrazno(ds.Tables(0).Rows(intI).Item("F09_BROJ")) = "" Then
                ds.Tables(0).Rows(intI).Item("F09_BROJ") = "-"
            End If

            If NullToPrazno(ds.Tables(0).Rows(intI).Item("F10_BROJ")) = "" Then
                ds.Tables(0).Rows(intI).Item("F10_BROJ") = "-"
            End If

            If NullToPrazno(ds.Tables(0).Rows(intI).Item("F10_KOR_BROJ")) = "" Then
                ds.Tables(0).Rows(intI).Item("F10_KOR_BROJ") = "-"
            End If

            If NullToPrazno(ds.Tables(0).Rows(intI).Item("F11_NIJE")) = "" Then
                ds.Tables(0).Rows(intI).Item("F11_NIJE") = "-"
            End If

            If NullToPrazno(ds.Tables(0).Rows(intI).Item("F20_IZVRSENA")) = "" Then
                ds.Tables(0).Rows(intI).Item("F20_IZVRSENA") = "-"
            End If

            If NullToPrazno(ds.Tables(0).Rows(intI).Item("F20_RAZLOG")) = "" Then
                ds.Tables(0).Rows(intI).Item("F20_RAZLOG") = "-"
            End If


            'Datumi
            If ds.Tables(0).Rows(intI).Item("F02_DATUM") <> "-" Then
                ' Each date that is present is parsed with CDate and rewritten in ShortDate
                ' format. This only works for values that are not '-', which is why every block
                ' tests for the marker first.
                ds.Tables(0).Rows(intI).Item("F02_DATUM") = FormatDateTime(CDate(ds.Tables(0).Rows(intI).Item("F02_DATUM")), DateFormat.ShortDate)
            End If

            If ds.Tables(0).Rows(intI).Item("F03_DATUM_PRIJEMA") <> "-" Then
                ds.Tables(0).Rows(intI).Item("F03_DATUM_PRIJEMA") = FormatDateTime(CDate(ds.Tables(0).Rows(intI).Item("F03_DATUM_PRIJEMA")), DateFormat.ShortDate)
            End If

            If ds.Tables(0).Rows(intI).Item("F03_DATUM_DOSTAVE") <> "-" Then
                ds.Tables(0).Rows(intI).Item("F03_DATUM_DOSTAVE") = FormatDateTime(CDate(ds.Tables(0).Rows(intI).Item("F03_DATUM_DOSTAVE")), DateFormat.ShortDate)
            End If

            If ds.Tables(0).Rows(intI).Item("F05_DATUM_DOC") <> "-" Then
                ds.Tables(0).Rows(intI).Item("F05_DATUM_DOC") = FormatDateTime(CDate(ds.Tables(0).Rows(intI).Item("F05_DATUM_DOC")), DateFormat.ShortDate)
            End If

            If ds.Tables(0).Rows(intI).Item("F08_DATUM_DOSTAVE") <> "-" Then
                ds.Tables(0).Rows(intI).Item("F08_DATUM_DOSTAVE") = FormatDateTime(CDate(ds.Tables(0).Rows(intI).Item("F08_DATUM_DOSTAVE")), DateFormat.ShortDate)
            End If

            If ds.Tables(0).Rows(intI).Item("F08_DATUM_ZAPRIMANJA") <> "-" Then
                ds.Tables(0).Rows(intI).Item("F08_DATUM_ZAPRIMANJA") = FormatDateTime(CDate(ds.Tables(0).Rows(intI).Item("F08_DATUM_ZAPRIMANJA")), DateFormat.ShortDate)
            End If

            If ds.Tables(0).Rows(intI).Item("F09_DATUM") <> "-" Then
                ds.Tables(0).Rows(intI).Item("F09_DATUM") = FormatDateTime(CDate(ds.Tables(0).Rows(intI).Item("F09_DATUM")), DateFormat.ShortDate)
            End If

            If ds.Tables(0).Rows(intI).Item("F09_DATUM_ZAPRIMANJA") <> "-" Then
                ds.Tables(0).Rows(intI).Item("F09_DATUM_ZAPRIMANJA") = FormatDateTime(CDate(ds.Tables(0).Rows(intI).Item("F09_DATUM_ZAPRIMANJA")), DateFormat.ShortDate)
            End If

            If ds.Tables(0).Rows(intI).Item("F09_DATUM_KOPIJE") <> "-" Then
                ds.Tables(0).Rows(intI).Item("F09_DATUM_KOPIJE") = FormatDateTime(CDate(ds.Tables(0).Rows(intI).Item("F09_DATUM_KOPIJE")), DateFormat.ShortDate)
            End If

            If ds.Tables(0).Rows(intI).Item("F10_DATUM_DOSTAVE") <> "-" Then
                ds.Tables(0).Rows(intI).Item("F10_DATUM_DOSTAVE") = FormatDateTime(CDate(ds.Tables(0).Rows(intI).Item("F10_DATUM_DOSTAVE")), DateFormat.ShortDate)
            End If

            If ds.Tables(0).Rows(intI).Item("F10_DATUM") <> "-" Then
                ds.Tables(0).Rows(intI).Item("F10_DATUM") = FormatDateTime(CDate(ds.Tables(0).Rows(intI).Item("F10_DATUM")), DateFormat.ShortDate)
            End If

            If ds.Tables(0).Rows(intI).Item("F10_KOR_DATUM") <> "-" Then
                ds.Tables(0).Rows(intI).Item("F10_KOR_DATUM") = FormatDateTime(CDate(ds.Tables(0).Rows(intI).Item("F10_KOR_DATUM")), DateFormat.ShortDate)
            End If

            If ds.Tables(0).Rows(intI).Item("F10_DATUM_FIN") <> "-" Then
                ds.Tables(0).Rows(intI).Item("F10_DATUM_FIN") = FormatDateTime(CDate(ds.Tables(0).Rows(intI).Item("F10_DATUM_FIN")), DateFormat.ShortDate)
            End If

            If ds.Tables(0).Rows(intI).Item("F10_DATUM_ZAPRIMANJA") <> "-" Then
                ds.Tables(0).Rows(intI).Item("F10_DATUM_ZAPRIMANJA") = FormatDateTime(CDate(ds.Tables(0).Rows(intI).Item("F10_DATUM_ZAPRIMANJA")), DateFormat.ShortDate)
            End If

            If ds.Tables(0).Rows(intI).Item("F12_DATUM_IZDAVANJA") <> "-" Then
                ds.Tables(0).Rows(intI).Item("F12_DATUM_IZDAVANJA") = FormatDateTime(CDate(ds.Tables(0).Rows(intI).Item("F12_DATUM_IZDAVANJA")), DateFormat.ShortDate)
            End If

            If ds.Tables(0).Rows(intI).Item("F12_DATUM_PRIJEMA") <> "-" Then
                ds.Tables(0).Rows(intI).Item("F12_DATUM_PRIJEMA") = FormatDateTime(CDate(ds.Tables(0).Rows(intI).Item("F12_DATUM_PRIJEMA")), DateFormat.ShortDate)
            End If

            If ds.Tables(0).Rows(intI).Item("F12_DATUM_DOSTAVA") <> "-" Then
                ds.Tables(0).Rows(intI).Item("F12_DATUM_DOSTAVA") = FormatDateTime(CDate(ds.Tables(0).Rows(intI).Item("F12_DATUM_DOSTAVA")), DateFormat.ShortDate)
            End If

            If ds.Tables(0).Rows(intI).Item("F14_DATUM_DOC") <> "-" Then
                ds.Tables(0).Rows(intI).Item("F14_DATUM_DOC") = FormatDateTime(CDate(ds.Tables(0).Rows(intI).Item("F14_DATUM_DOC")), DateFormat.ShortDate)
            End If

            If ds.Tables(0).Rows(intI).Item("F16_DATUM_ISTORIJAT") <> "-" Then
                ds.Tables(0).Rows(intI).Item("F16_DATUM_ISTORIJAT") = FormatDateTime(CDate(ds.Tables(0).Rows(intI).Item("F16_DATUM_ISTORIJAT")), DateFormat.ShortDate)
            End If

            If ds.Tables(0).Rows(intI).Item("F16_DATUM_CBBH") <> "-" Then
                ds.Tables(0).Rows(intI).Item("F16_DATUM_CBBH") = FormatDateTime(CDate(ds.Tables(0).Rows(intI).Item("F16_DATUM_CBBH")), DateFormat.ShortDate)
            End If

            If ds.Tables(0).Rows(intI).Item("F17_DATUM") <> "-" Then
                ds.Tables(0).Rows(intI).Item("F17_DATUM") = FormatDateTime(CDate(ds.Tables(0).Rows(intI).Item("F17_DATUM")), DateFormat.ShortDate)
            End If

            If ds.Tables(0).Rows(intI).Item("F19_DATUM") <> "-" Then
                ds.Tables(0).Rows(intI).Item("F19_DATUM") = FormatDateTime(CDate(ds.Tables(0).Rows(intI).Item("F19_DATUM")), DateFormat.ShortDate)
            End If

            ' F06_DATUM was copied from the raw delivery date before that column was formatted. It
            ' is formatted here separately, and an empty value becomes '-'.
            If NullToPrazno(ds.Tables(0).Rows(intI).Item("F06_DATUM")) = "" Or NullToPrazno(ds.Tables(0).Rows(intI).Item("F06_DATUM")) = "-" Then
                ds.Tables(0).Rows(intI).Item("F06_DATUM") = "-"
            Else
                ds.Tables(0).Rows(intI).Item("F06_DATUM") = FormatDateTime(CDate(ds.Tables(0).Rows(intI).Item("F06_DATUM")), DateFormat.ShortDate)
            End If

            ' F13_DATUM and F14_DATUM_UPLATE come from a function rather than the query, so they
            ' can be empty as well as '-'. Both cases are turned into '-'.
            If NullToPrazno(ds.Tables(0).Rows(intI).Item("F13_DATUM")) = "" Or NullToPrazno(ds.Tables(0).Rows(intI).Item("F13_DATUM")) = "-" Then
                ds.Tables(0).Rows(intI).Item("F13_DATUM") = "-"
            Else
                ds.Tables(0).Rows(intI).Item("F13_DATUM") = FormatDateTime(CDate(ds.Tables(0).Rows(intI).Item("F13_DATUM")), DateFormat.ShortDate)
            End If

            If NullToPrazno(ds.Tables(0).Rows(intI).Item("F14_DATUM_UPLATE")) = "" Or NullToPrazno(ds.Tables(0).Rows(intI).Item("F14_DATUM_UPLATE")) = "-" Then
                ds.Tables(0).Rows(intI).Item("F14_DATUM_UPLATE") = "-"
            Else
                ds.Tables(0).Rows(intI).Item("F14_DATUM_UPLATE") = FormatDateTime(CDate(ds.Tables(0).Rows(intI).Item("F14_DATUM_UPLATE")), DateFormat.ShortDate)
            End If

            ' F11_DATUM and F09_DATUM_D go through the same empty-or-dash check because
            ' NullToPrazno is used on them.
            If NullToPrazno(ds.Tables(0).Rows(intI).Item("F11_DATUM")) = "" Or NullToPrazno(ds.Tables(0).Rows(intI).Item("F11_DATUM")) = "-" Then
                ds.Tables(0).Rows(intI).Item("F11_DATUM") = "-"
            Else
                ds.Tables(0).Rows(intI).Item("F11_DATUM") = FormatDateTime(CDate(ds.Tables(0).Rows(intI).Item("F11_DATUM")), DateFormat.ShortDate)
            End If

            If NullToPrazno(ds.Tables(0).Rows(intI).Item("F09_DATUM_D")) = "" Or NullToPrazno(ds.Tables(0).Rows(intI).Item("F09_DATUM_D")) = "-" Then
                ds.Tables(0).Rows(intI).Item("F09_DATUM_D") = "-"
            Else
                ds.Tables(0).Rows(intI).Item("F09_DATUM_D") = FormatDateTime(CDate(ds.Tables(0).Rows(intI).Item("F09_DATUM_D")), DateFormat.ShortDate)
            End If

            ' The caption is updated on every tenth row (0, 10, 20 …) and shows the current index
            ' against the last index.
            If intI Mod 10 = 0 Then
                Me.Text = "Pripremam izvještaj... " & intI & "/" & intUkupno
            End If
        Next

        ' AcceptChanges here commits all edits, so RemoveAt in the loops below takes rows out of
        ' the table straight away.
        ds.AcceptChanges()

        ' For categories 3 and 16, contracts whose balance is within ±0.01 of zero are dropped.
        ' For example, 0.005 and -0.01 are removed, while 300.00 and -50.00 stay. The loop runs
        ' backwards so RemoveAt does not shift rows that have not been checked yet.
        If Me.cboPravna.SelectedIndex = 3 Or Me.cboPravna.SelectedIndex = 16 Then
            'Brisem sve kod kojih je OSTALO manje od 0.01
            For intI = ds.Tables(0).Rows.Count - 1 To 0 Step -1
                If Math.Abs(ds.Tables(0).Rows(intI).Item("F07_OSTALO")) <= 0.01 Then
                    ds.Tables(0).Rows.RemoveAt(intI)
                End If

                If intI Mod 10 = 0 Then
                    Me.Text = "Pripremam izvještaj (B)... " & intI & "/" & intUkupno
                End If
            Next
        End If

        ' For "Pretplate" (17), only overpaid contracts are kept, meaning a balance below -0.01.
        ' For example, -50.00 stays, while 0.00 and 300.00 are removed.
        If Me.cboPravna.SelectedIndex = 17 Then
            'Brisem sve kod kojih OSTALO nije manje od -0.01
            For intI = ds.Tables(0).Rows.Count - 1 To 0 Step -1
                If ds.Tables(0).Rows(intI).Item("F07_OSTALO") >= -0.01 Then
                    ds.Tables(0).Rows.RemoveAt(intI)
                End If

                If intI Mod 10 = 0 Then
                    Me.Text = "Pripremam izvještaj (B)... " & intI & "/" & intUkupno
                End If
            Next
        End If

        ' Commits the removals, so the report receives only the remaining rows.
        ds.AcceptChanges()

        ' Puts the saved title back after the progress messages.
        Me.Text = myTitle

        ' This report gets "0", the year text and the "to" date; the page-break option is not
        ' passed.
        OpenReport("Pravna_PregledPotrazivanja", ds, "0", Me.cboGodina.Text, Me.txtDoDat.Text)
        ds.Dispose()
        dtP.Dispose()
    End Sub

    ''' <summary>
    ''' Returns the total credited (POTRAZUJE) on KontoTypeID 1 accounts for one contract, with no
    ''' date limit and no VNID exclusion. ExecuteScalar returns DBNull when no ledger rows match,
    ''' and the result goes through NullToNula before it is returned.
    ''' </summary>
    Private Function GetUplaceno(ByVal UgovorID As Integer) As Decimal
        Dim myTextCmd As String = ""
        Dim cmd As SqlCommand

        myTextCmd = "SELECT SUM(dbo.tblGkMaster.POTRAZUJE) AS Placanje "
        myTextCmd = myTextCmd & " FROM dbo.tblGkMaster INNER JOIN "
        myTextCmd = myTextCmd & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        myTextCmd = myTextCmd & " WHERE(dbo.tblKonta.KontoTypeID = 1) AND (dbo.tblGkMaster.UgovorID = @UgovorID) "

        cmd = New SqlCommand(myTextCmd, modDatabase.AppGetDB())
        cmd.CommandType = CommandType.Text

        ' The contract ID is sent as a typed Int parameter rather than pasted into the SQL text.
        Dim sp1 As New SqlParameter("@UgovorID", SqlDbType.Int)
        sp1.Value = UgovorID
        cmd.Parameters.Add(sp1)

        GetUplaceno = NullToNula(cmd.ExecuteScalar)

        cmd.Dispose()
    End Function

    ''' <summary>
    ''' Creates the rptx_Rocnost report from the two dates, a 0 sort value, an empty contract
    ''' number, no Excel flag, no table and an empty title, and shows it in a ribbon preview. No
    ''' query runs in this form for this path.
    ''' </summary>
    Private Sub Printaj_PregledPotrazivanja_Rocnost()
        ' CDate relies on cmdPrint_Click having run Defaults first, which guarantees both boxes
        ' hold parseable dates.
        Dim mDatOD As Date = CDate(Me.txtOdDat.Text)
        Dim mDatDO As Date = CDate(Me.txtDoDat.Text)
        Dim mSOR As Integer = 0
        Dim mUgovorBroj As String = ""
        Dim ExcelData As Boolean = False
        Dim myRPT As DevExpress.XtraReports.UI.XtraReport
        Dim dt As DataTable = Nothing
        Dim mTitle As String = ""

        myRPT = New rptx_Rocnost(mDatOD, mDatDO, mSOR, mUgovorBroj, ExcelData, dt, mTitle)
        ' False is passed as the second argument of ReportPrintTool, the report is handed over as
        ' myRPT, and ShowRibbonPreview displays it.
        Dim mp As New DevExpress.XtraReports.UI.ReportPrintTool(myRPT, False)
        mp.ShowRibbonPreview()
    End Sub
End Class
