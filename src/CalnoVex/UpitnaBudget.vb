''' <summary>
''' Builds budget-versus-actual and budget-only reports, in one of four modes that the caller picks
''' through MyPosiljalac (and, for budget-only modes, MyGodina) before the form loads. Load fills
''' the currency combo, the checked project list and a default date range, and cmdPrint_Click then
''' dispatches to the printer method for the current mode. The actual-versus-budget printers first
''' call a Pripremi method, which rebuilds the shared DTTarget as one row per budget quarter. A
''' matching Vratifunction then prorates those quarters into the master table's BUD_CUR and BUD_CUM
''' columns. Rows that are zero everywhere are dropped before OpenReport. Each Vrati function reads
''' only the DTTarget layout that its own Pripremi method built.
''' </summary>
Public Class UpitnaBudget
    ''' <summary>
    ''' Quarter-level budget rows, cleared and rebuilt with a new schema by each Pripremi method.
    ''' The key columns are ProjectID+KategorijaID, ProjectID+IzvorID, or GRUPA1ID/GRUPA2ID/DETAILID
    ''' depending on the mode, and every layout also has OdDat, DoDat and KM.
    ''' </summary>
    Dim DTTarget As New DataTable
    ''' <summary>
    ''' Staging table holding the raw yearly budget rows (Godina plus Q1–Q4), filled and expanded
    ''' into DTTarget inside the Pripremi methods only.
    ''' </summary>
    Dim DTSource As New DataTable
    ''' <summary>
    ''' Read at Load and again at print. It decides the caption, which groups are hidden and which
    ''' printer runs. Any value other than the four cases leaves the controls visible, and Print
    ''' then does nothing.
    ''' </summary>
    Friend MyPosiljalac As String = ""
    ''' <summary>
    ''' Sent as NVarChar to the budget-only procedures and passed to the accounts report; the
    ''' actual-versus-budget paths never read it.
    ''' </summary>
    Friend MyGodina As String = ""

    ''' <summary>
    ''' Captions are set first, then the combos and list are filled, and the default dates are
    ''' written before the preset-period list is loaded.
    ''' </summary>
    Private Sub UpitnaBudget_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Resursi()
        PopulateCBOValuta()
        PopulateLVProjekti()
        DefaultDates()
        PopulateCBODatum()
    End Sub
    Private Sub Resursi()
        ' Hiding a group does not bypass the print guard: every mode, including the two where the
        ' project list is hidden, prints only when at least one project is checked. Projects load
        ' checked, so this holds whenever ProjectsFilter returns a row.
        Select Case MyPosiljalac
            Case "Izvrsenje"
                Me.Text = LoadRes(718)
            Case "KontaIzvrsenje"
                Me.Text = LoadRes(907)
                LVProjekti.Visible = False
                GroupBox1.Visible = False
            Case "Budget"
                Me.Text = LoadRes(176) & " - " & LoadRes(44)
                GroupBox2.Visible = False
                GroupBox3.Visible = False
            Case "BudgetKonta"
                Me.Text = LoadRes(176) & " - " & LoadRes(44)
                GroupBox2.Visible = False
                GroupBox3.Visible = False
                GroupBox1.Visible = False
        End Select

        ' Escape now runs cmdExit_Click, so it plays the exit sound and closes the form like the
        ' button does.
        Me.CancelButton = cmdExit
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)
        lblValuta.Text = LoadRes(240) & ":"
        lblOdDat.Text = LoadRes(223) & ":"
        lblDoDat.Text = LoadRes(224) & ":"
        ColumnHeader1.Text = " "
        ColumnHeader2.Text = LoadRes(53)
        rbAna.Text = LoadRes(541)
        rbSin.Text = LoadRes(542)
        rbTroskovi.Text = LoadRes(68)
        rbIzvori.Text = LoadRes(28)
    End Sub
    Private Sub DefaultDates()
        ' Day and month are both 1, so reading this string back as a date gives 1 January of the
        ' current year whatever the culture's day/month order. FormatDateTime then rewrites it in
        ' the local short-date form.
        txtOdDat.Text = "01/01/" & (Year(Now))
        txtOdDat.Text = FormatDateTime(txtOdDat.Text, DateFormat.ShortDate)
        txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)
    End Sub
    Private Sub PopulateLVProjekti()
        Dim CMD As SqlClient.SqlCommand
        Dim PARAM As SqlClient.SqlParameter
        Dim RDR As SqlClient.SqlDataReader
        Dim NewItem As ListViewItem

        ' The procedure receives the logged-in gUserID and returns the projects offered in the
        ' list; the reader runs on the shared AppGetDB connection.
        CMD = New SqlClient.SqlCommand("ProjectsFilter", AppGetDB)
        CMD.CommandType = CommandType.StoredProcedure

        PARAM = New SqlClient.SqlParameter("@UserID", SqlDbType.Int)
        PARAM.Value = gUserID
        CMD.Parameters.Add(PARAM)
        RDR = CMD.ExecuteReader
        CMD.Dispose()

        LVProjekti.Items.Clear()
        While RDR.Read
            NewItem = New ListViewItem
            ' The item text is the ProjectID, which later becomes both the comma list sent to
            ' stored procedures and the @P parameter values. SubItem 1 holds the short name used
            ' only in the report's caption list.
            NewItem.Text = RDR("ProjectID")
            NewItem.SubItems.Add(NullToPrazno(RDR("ProjectShortName")))
            ' Every project starts checked, so an untouched list reports on all projects the user
            ' may see.
            NewItem.Checked = True
            LVProjekti.Items.Add(NewItem)
        End While
        RDR.Close()
        If LVProjekti.Items.Count > 0 Then
            LVProjekti.Items(0).Selected = True
        End If
    End Sub
    Private Sub PopulateCBOValuta()
        Dim Itemas As Short
        Dim OneItem As clsComboHolder
        Dim DTValute As New DataTable
        '------------------------------------------------
        Me.cboValuta.Items.Clear()
        ' GetValute supplies the selectable currencies; the company currency is inserted ahead of
        ' them at index 0.
        DTValute = GetValute()
        '-------------------------------------------------
        OneItem = New clsComboHolder
        ' Index 0 stands for the company currency. All three actual-versus-budget printers turn
        ' SelectedIndex 0 into the marker "XXX", and the Vrati functions skip GetKurs for that
        ' marker, leaving amounts in their stored currency.
        OneItem.ID = MojaFirma.Currency
        OneItem.Naziv = "<" & MojaFirma.Currency & ">"
        Me.cboValuta.Items.Add(OneItem)
        '------------------------------------------------
        For Itemas = 0 To DTValute.Rows.Count - 1
            OneItem = New clsComboHolder
            ' ID and display text are both the currency code, so cboValuta.Text for these items is
            ' the bare code, while the first item shows in angle brackets.
            OneItem.ID = DTValute.Rows(Itemas)("ValutaID")
            OneItem.Naziv = DTValute.Rows(Itemas)("ValutaID")
            Me.cboValuta.Items.Add(OneItem)
        Next
        DTValute.Dispose()
        '-------------------------------------------------
        If cboValuta.Items.Count > 0 Then
            cboValuta.SelectedIndex = 0
        End If
    End Sub
    Private Sub PopulateCBODatum()
        Me.cboDatum.Items.Clear()
        ' DatumiPrijedlog_CBO supplies the preset period labels; their positions must match the
        ' indexes DatumiPrijedlog_Vrati accepts in the change handler.
        cboDatum.Items.AddRange(DatumiPrijedlog_CBO)
    End Sub
    '--------------------------------------------------------------------------------
    Private Sub cboDatum_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDatum.SelectedIndexChanged
        Dim SelectedIndex As Integer = cboDatum.SelectedIndex

        ' The selected index is passed with 0 to get the period start and with 1 to get its end,
        ' and both are shown as short dates, replacing whatever the user typed.
        txtOdDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(SelectedIndex, 0), DateFormat.ShortDate)
        txtDoDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(SelectedIndex, 1), DateFormat.ShortDate)
        cmdPrint.Focus()
    End Sub

    Private Sub LVProjekti_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVProjekti.ColumnClick
        Dim Itemas As Integer
        For Itemas = 0 To LVProjekti.Items.Count - 1
            ' Each item's state is inverted rather than all being set to one value. With 3 checked
            ' and 1 unchecked, a header click leaves 1 checked and 3 unchecked.
            LVProjekti.Items(Itemas).Checked = Not LVProjekti.Items(Itemas).Checked
        Next
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' Applies to every mode, including the ones whose project list is hidden.
        If Me.LVProjekti.CheckedItems.Count = 0 Then Exit Sub
        Select Case MyPosiljalac
            Case "Izvrsenje"
                ' Blank dates fall back to 1 January of this year and today; day and month are
                ' both 1 here, so CDate reads it the same in any culture.
                If txtOdDat.Text = "" Then txtOdDat.Text = FormatDateTime(CDate("1-1-" & Year(Now)), DateFormat.ShortDate)
                If txtDoDat.Text = "" Then txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)
                ' If neither radio button is checked, this mode prints nothing.
                If rbTroskovi.Checked Then
                    PrintajTroskovi()
                ElseIf rbIzvori.Checked Then
                    PrintajIzvori()
                End If
            Case "Budget"
                ' rbTroskovi selects the category report (Vrsta 1); any other state selects the
                ' plain budget report (Vrsta 0).
                If rbTroskovi.Checked Then
                    PrintBudget(1)
                Else
                    PrintBudget(0)
                End If
            Case "KontaIzvrsenje"
                If txtOdDat.Text = "" Then txtOdDat.Text = FormatDateTime(CDate("1-1-" & Year(Now)), DateFormat.ShortDate)
                If txtDoDat.Text = "" Then txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)
                PrintajKonta()
            Case "BudgetKonta"
                PrintBudgetKonta()
        End Select
    End Sub
    Private Sub PrintajTroskovi()
        Dim PrijektiLista As String = ""
        Dim PrijektiLista1 As String = ""
        Dim Itemas As Integer
        Dim ItemasB As Integer
        Dim BrojNaProjekte As Integer = 0
        Dim Grupa As Integer = 1
        Dim Valuta As String = ""
        Dim POSTOI As Boolean = False

        Dim OneRow As DataRow
        Dim CMD As SqlClient.SqlCommand
        Dim PARAM As SqlClient.SqlParameter
        Dim MyQuery As String
        Dim DTMaster As New DataSet
        Dim DTGroups As New DataTable

        Cursor.Current = Cursors.WaitCursor
        Me.Text = "Creating..."
        ' This must run before VratiBudgetTroskovi is used below, because that function reads
        ' DTTarget by ProjectID and KategorijaID, the layout only this method builds.
        PripremiMasterTroskovi()
        '--------------------------------Podaci za Estimated
        For Itemas = 0 To Me.LVProjekti.CheckedItems.Count - 1
            ' IDs go into one comma string for the procedure's NVarChar(4000) parameter, and names
            ' into a second string for the report caption.
            PrijektiLista = PrijektiLista & Me.LVProjekti.CheckedItems(Itemas).Text & ","
            PrijektiLista1 = PrijektiLista1 & Me.LVProjekti.CheckedItems(Itemas).SubItems(1).Text & ","
        Next
        ' Strips the trailing comma; at least one checked item is guaranteed by the guard in
        ' cmdPrint_Click, so the string is never empty here.
        PrijektiLista = PrijektiLista.Substring(0, PrijektiLista.Length - 1)
        PrijektiLista1 = PrijektiLista1.Substring(0, PrijektiLista1.Length - 1)
        If Me.cboValuta.SelectedIndex = 0 Then
            Valuta = "XXX"
        Else
            Valuta = Me.cboValuta.SelectedItem.ID
        End If
        ' Grupa is handed only to the report: 1 when rbAna is checked, otherwise 0.
        If Me.rbAna.Checked Then Grupa = 1 Else Grupa = 0
        Me.Text = LoadRes(591) & "..."

        ' The procedure fills Tables(0) with the master rows used below: GRUPA1ID/GRUPA1
        ' (project), GRUPA2ID/GRUPA2 (category), DETAILID/DETAIL, IZV_CUR/IZV_CUM, BUD_CUR/BUD_CUM
        ' and BROJ. The date texts are converted to SmallDateTime when the command executes.
        MyQuery = "BudgetIzvrsenjeTroskovi"
        CMD = New SqlClient.SqlCommand(MyQuery, AppGetDB)
        CMD.CommandType = CommandType.StoredProcedure

        PARAM = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        PARAM.Value = Me.txtOdDat.Text
        CMD.Parameters.Add(PARAM)

        PARAM = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        PARAM.Value = Me.txtDoDat.Text
        CMD.Parameters.Add(PARAM)

        PARAM = New SqlClient.SqlParameter("@NIZPROJEKATA", SqlDbType.NVarChar, 4000)
        PARAM.Value = PrijektiLista
        CMD.Parameters.Add(PARAM)

        PARAM = New SqlClient.SqlParameter("@VALUTA", SqlDbType.NVarChar, 4)
        PARAM.Value = Valuta
        CMD.Parameters.Add(PARAM)

        PARAM = New SqlClient.SqlParameter("@JEZIK", SqlDbType.NVarChar, 32)
        PARAM.Value = CurrentUser.Language
        CMD.Parameters.Add(PARAM)

        Dim TempDataAdapter As New SqlClient.SqlDataAdapter(CMD)
        TempDataAdapter.Fill(DTMaster)
        TempDataAdapter.Dispose()
        CMD.Dispose()

        Me.Text = LoadRes(592) & "..."
        Dim ProjektiParametri As String = ""
        ' One placeholder per checked project keeps the IDs out of the SQL text; three checked
        ' projects give "@P0,@P1,@P2", bound in the loop after the query.
        For Itemas = 0 To Me.LVProjekti.CheckedItems.Count - 1
            If Itemas > 0 Then ProjektiParametri = ProjektiParametri & ","
            ProjektiParametri = ProjektiParametri & "@P" & Itemas
        Next
        ' Every distinct project/category pair that has a budget among the checked projects,
        ' ordered the same way.
        MyQuery = "SELECT DISTINCT ProjectID, KategorijaID FROM dbo.tblBudgetKategorije " & _
        "WHERE ProjectID IN (" & ProjektiParametri & ") " & _
        "ORDER BY ProjectID, KategorijaID"
        CMD = New SqlClient.SqlCommand(MyQuery, AppGetDB)
        CMD.CommandType = CommandType.Text
        For Itemas = 0 To Me.LVProjekti.CheckedItems.Count - 1
            CMD.Parameters.AddWithValue("@P" & Itemas, Me.LVProjekti.CheckedItems(Itemas).Text)
        Next
        Dim TempDataAdapterz As New SqlClient.SqlDataAdapter(CMD)
        TempDataAdapterz.Fill(DTGroups)
        TempDataAdapterz.Dispose()
        CMD.Dispose()

        ' For each budgeted pair that has no master row with the same GRUPA1ID/GRUPA2ID, a row
        ' with zero actuals is appended. Categories with budget but no spending therefore still
        ' reach the report. Exit For keeps POSTOI True once a match is found.
        For Itemas = 0 To DTGroups.Rows.Count - 1
            For ItemasB = 0 To DTMaster.Tables(0).Rows.Count - 1
                POSTOI = False
                If DTGroups.Rows(Itemas)("KategorijaID") = DTMaster.Tables(0).Rows(ItemasB)("GRUPA2ID") And DTGroups.Rows(Itemas)("ProjectID") = DTMaster.Tables(0).Rows(ItemasB)("GRUPA1ID") Then
                    POSTOI = True
                    Exit For
                End If
            Next
            If POSTOI = False Then
                OneRow = DTMaster.Tables(0).NewRow
                OneRow("GRUPA1ID") = DTGroups.Rows(Itemas)("ProjectID")
                ' Display text for the appended row comes from CheckProject and CheckKategorija,
                ' given the IDs.
                OneRow("GRUPA1") = CheckProject(DTGroups.Rows(Itemas)("ProjectID"))
                OneRow("GRUPA2ID") = DTGroups.Rows(Itemas)("KategorijaID")
                OneRow("GRUPA2") = CheckKategorija(DTGroups.Rows(Itemas)("KategorijaID"))
                OneRow("DETAILID") = 0
                OneRow("DETAIL") = " "
                OneRow("IZV_CUR") = 0
                OneRow("IZV_CUM") = 0
                OneRow("BUD_CUR") = 0
                OneRow("BUD_CUM") = 0
                ' BROJ is provisional; the run-counting pass below overwrites it.
                OneRow("BROJ") = 1
                DTMaster.Tables(0).Rows.Add(OneRow)
            End If
        Next
        DTGroups.Dispose()


        ' Counts consecutive rows sharing the same GRUPA1ID and GRUPA2ID and writes the run length
        ' into each row of the run. Rows A,A,A,B give BROJ 3,3,3,1. This relies on the procedure's
        ' rows arriving grouped by those two IDs. Appended rows sit at the end, and each of them
        ' forms its own run unless it repeats its predecessor's pair. ProjectID here holds the
        ' start index of the current run, not a project.
        Dim Record As Integer = -1
        Dim RecordA As Integer = -1
        Dim Broj As Integer = 0
        Dim ProjectID As Integer = 0

        For Itemas = 0 To DTMaster.Tables(0).Rows.Count - 1
            ' A run closes when either ID changes; -1 marks that no previous row has been seen
            ' yet.
            If (DTMaster.Tables(0).Rows(Itemas)("GRUPA1ID") <> RecordA And RecordA <> -1) Or (DTMaster.Tables(0).Rows(Itemas)("GRUPA2ID") <> Record And Record <> -1) Then
                For ItemasB = ProjectID To Itemas - 1
                    DTMaster.Tables(0).Rows(ItemasB)("BROJ") = Broj
                Next
                ProjectID = Itemas
                Broj = 0
            End If
            Broj = Broj + 1
            Record = DTMaster.Tables(0).Rows(Itemas)("GRUPA2ID")
            RecordA = DTMaster.Tables(0).Rows(Itemas)("GRUPA1ID")
        Next
        If DTMaster.Tables(0).Rows.Count > 0 Then
            ' After the For loop Itemas equals Rows.Count, so this closes the last run from its
            ' start index through the final row.
            For ItemasB = ProjectID To Itemas - 1
                DTMaster.Tables(0).Rows(ItemasB)("BROJ") = Broj
            Next
        End If


        For Itemas = 0 To DTMaster.Tables(0).Rows.Count - 1
            ' BUD_CUR covers the report range. BUD_CUM starts at 1 January 1990 (day and month
            ' both 01, so the string reads the same in any culture) and runs to DoDat. Because
            ' each call divides by BROJ, the rows of one run add up to the pair's full budget.
            DTMaster.Tables(0).Rows(Itemas)("BUD_CUR") = VratiBudgetTroskovi(Me.txtOdDat.Text, Me.txtDoDat.Text, DTMaster.Tables(0).Rows(Itemas)("GRUPA1ID"), DTMaster.Tables(0).Rows(Itemas)("GRUPA2ID"), DTMaster.Tables(0).Rows(Itemas)("BROJ"), Valuta)
            DTMaster.Tables(0).Rows(Itemas)("BUD_CUM") = VratiBudgetTroskovi("01-01-1990", Me.txtDoDat.Text, DTMaster.Tables(0).Rows(Itemas)("GRUPA1ID"), DTMaster.Tables(0).Rows(Itemas)("GRUPA2ID"), DTMaster.Tables(0).Rows(Itemas)("BROJ"), Valuta)
        Next
        ' The loop walks backwards so RemoveAt does not shift rows still to be visited. A row goes
        ' only when all four amounts are zero, after BROJ and budgets are already computed.
        For Itemas = DTMaster.Tables(0).Rows.Count - 1 To 0 Step -1
            If DTMaster.Tables(0).Rows(Itemas)("BUD_CUR") = 0 And DTMaster.Tables(0).Rows(Itemas)("BUD_CUM") = 0 And DTMaster.Tables(0).Rows(Itemas)("IZV_CUR") = 0 And DTMaster.Tables(0).Rows(Itemas)("IZV_CUM") = 0 Then
                DTMaster.Tables(0).Rows.RemoveAt(Itemas)
            End If
        Next
        Me.Text = LoadRes(593) & "..."
        ' The report receives the master data plus the range, the currency text as shown, the
        ' Grupa flag and the comma list of project names.
        OpenReport("BudgetIzvrsenjeTroskovi", DTMaster, Me.txtOdDat.Text, Me.txtDoDat.Text, Me.cboValuta.Text, Grupa, PrijektiLista1)
        DTMaster.Dispose()

        Me.Text = LoadRes(718)
    End Sub
    ''' <summary>
    ''' Sums the budget of one project/category over a date range. Both ends are widened to whole
    ''' quarters and encoded as yyyymm. With OdDat 15 Feb 2023 and DoDat 10 Aug 2023, PocetniDatum
    ''' is 202301 and KrajniDatum is 202309. A DTTarget quarter counts when its start month is at or
    ''' after PocetniDatum and its end month at or before KrajniDatum. Each qualifying quarter is
    ''' converted, split by BROJ, prorated by NivelirajIznos against the unwidened dates, and added
    ''' up.
    ''' </summary>
    Friend Function VratiBudgetTroskovi(ByVal OdDat As Date, ByVal DoDat As Date, ByVal ProjectID As Integer, ByVal KategorijaID As Integer, ByVal BROJ As Integer, ByVal Valuta As String) As Double
        Dim Itemas As Integer
        Dim BUDGET As Double = 0
        Dim BUDGETU As Double = 0
        Dim PocetniDatum As Integer = 0
        Dim KrajniDatum As Integer = 0
        Dim BrojacDatum As Integer = 0

        Select Case OdDat.Month
            Case 1, 2, 3
                PocetniDatum = 1
            Case 4, 5, 6
                PocetniDatum = 4
            Case 7, 8, 9
                PocetniDatum = 7
            Case 10, 11, 12
                PocetniDatum = 10
        End Select
        PocetniDatum = OdDat.Year * 100 + PocetniDatum
        '-----------------------------
        KrajniDatum = 0
        Select Case DoDat.Month
            Case 1, 2, 3
                KrajniDatum = 3
            Case 4, 5, 6
                KrajniDatum = 6
            Case 7, 8, 9
                KrajniDatum = 9
            Case 10, 11, 12
                KrajniDatum = 12
        End Select
        KrajniDatum = DoDat.Year * 100 + KrajniDatum
        '-----------------------------
        BrojacDatum = 0
        For Itemas = 0 To DTTarget.Rows.Count - 1
            If DTTarget.Rows(Itemas)("ProjectID") = ProjectID And DTTarget.Rows(Itemas)("KategorijaID") = KategorijaID Then
                ' Quarter bounds become yyyymm the same way, so Q1 2023 gives 202301 to 202303.
                ' Month is used, not the quarter's first month, which for quarter rows is the same
                ' thing.
                Dim BrojacOdDatum As Integer = CInt(DTTarget.Rows(Itemas)("OdDat").Year * 100 + DTTarget.Rows(Itemas)("OdDat").Month)
                BrojacDatum = CInt(DTTarget.Rows(Itemas)("DoDat").Year * 100 + DTTarget.Rows(Itemas)("DoDat").Month)
                If BrojacOdDatum >= PocetniDatum And BrojacDatum <= KrajniDatum Then
                    If Valuta <> "XXX" Then
                        ' Unless the marker "XXX" was chosen, the stored KM amount is passed to
                        ' GetKurs with the target currency and the range's end date.
                        BUDGETU = GetKurs(Valuta, DoDat, DTTarget.Rows(Itemas)("KM"))
                    Else
                        BUDGETU = DTTarget.Rows(Itemas)("KM")
                    End If
                    ' BROJ 0 zeroes the share instead of dividing. Example: Q1 KM 900 with BROJ 3
                    ' gives 300 per master row before proration.
                    If BROJ = 0 Then
                        BUDGETU = 0
                    Else
                        BUDGETU = BUDGETU / BROJ
                    End If
                    ' Continuing the example, the range 15 Feb–10 Aug overlaps Q1 for 44 of its 89
                    ' counted days, so 300 becomes 148.31.
                    BUDGETU = NivelirajIznos(OdDat, DoDat, DTTarget.Rows(Itemas)("OdDat"), DTTarget.Rows(Itemas)("DoDat"), BUDGETU)
                    BUDGET = BUDGET + BUDGETU
                End If
            End If
        Next
        Return BUDGET
    End Function
    Private Sub PripremiMasterTroskovi()
        Dim curRow As DataRow
        Dim MyQuery As String
        Dim CMD As SqlClient.SqlCommand
        Dim Itemas As Integer

        ' Columns are cleared too, because the three Pripremi methods give these shared tables
        ' different schemas, and a Fill must not merge with a leftover layout.
        DTSource.Rows.Clear()
        DTSource.Columns.Clear()
        DTTarget.Rows.Clear()
        DTTarget.Columns.Clear()

        '------------------------------------------------------------------
        MyQuery = "SELECT     ProjectID, KategorijaID, CAST('01-01-00' AS Datetime) AS OdDat, CAST('01-01-00' AS Datetime) AS DoDat, 0.00 AS KM "
        ' The always-false WHERE returns no rows, so Fill only creates DTTarget's columns
        ' (ProjectID, KategorijaID, OdDat, DoDat, KM) with the database's types.
        MyQuery = MyQuery & "FROM         dbo.tblBudgetKategorije  WHERE 'A'='B'"
        CMD = New SqlClient.SqlCommand(MyQuery, AppGetDB)
        CMD.CommandType = CommandType.Text
        Dim TempAdapter As New SqlClient.SqlDataAdapter(CMD)

        TempAdapter.Fill(DTTarget)
        TempAdapter.Dispose()
        CMD.Dispose()
        '------------------------------------------------------------------
        MyQuery = "SELECT * FROM dbo.tblBudgetKategorije "
        CMD = New SqlClient.SqlCommand(MyQuery, AppGetDB)
        CMD.CommandType = CommandType.Text
        Dim TempAdapterA As New SqlClient.SqlDataAdapter(CMD)

        TempAdapterA.Fill(DTSource)
        TempAdapterA.Dispose()
        CMD.Dispose()
        '-----------------------------------
        For Itemas = 0 To DTSource.Rows.Count - 1
            curRow = DTTarget.NewRow
            curRow("ProjectID") = DTSource.Rows(Itemas)("ProjectID")
            curRow("KategorijaID") = DTSource.Rows(Itemas)("KategorijaID")
            '-----------------------Q1
            curRow("OdDat") = New Date(CInt(DTSource.Rows(Itemas)("Godina")), 1, 1)
            curRow("DoDat") = New Date(CInt(DTSource.Rows(Itemas)("Godina")), 3, 31)
            curRow("KM") = DTSource.Rows(Itemas)("Q1")
            DTTarget.Rows.Add(curRow)
            '-----------------------Q2
            curRow = DTTarget.NewRow
            curRow("ProjectID") = DTSource.Rows(Itemas)("ProjectID")
            curRow("KategorijaID") = DTSource.Rows(Itemas)("KategorijaID")
            curRow("OdDat") = New Date(CInt(DTSource.Rows(Itemas)("Godina")), 4, 1)
            curRow("DoDat") = New Date(CInt(DTSource.Rows(Itemas)("Godina")), 6, 30)
            curRow("KM") = DTSource.Rows(Itemas)("Q2")
            DTTarget.Rows.Add(curRow)
            '-----------------------Q3
            curRow = DTTarget.NewRow
            curRow("ProjectID") = DTSource.Rows(Itemas)("ProjectID")
            curRow("KategorijaID") = DTSource.Rows(Itemas)("KategorijaID")
            curRow("OdDat") = New Date(CInt(DTSource.Rows(Itemas)("Godina")), 7, 1)
            curRow("DoDat") = New Date(CInt(DTSource.Rows(Itemas)("Godina")), 9, 30)
            curRow("KM") = DTSource.Rows(Itemas)("Q3")
            DTTarget.Rows.Add(curRow)
            '-----------------------Q4
            curRow = DTTarget.NewRow
            curRow("ProjectID") = DTSource.Rows(Itemas)("ProjectID")
            curRow("KategorijaID") = DTSource.Rows(Itemas)("KategorijaID")
            curRow("OdDat") = New Date(CInt(DTSource.Rows(Itemas)("Godina")), 10, 1)
            curRow("DoDat") = New Date(CInt(DTSource.Rows(Itemas)("Godina")), 12, 31)
            curRow("KM") = DTSource.Rows(Itemas)("Q4")
            DTTarget.Rows.Add(curRow)

        Next
    End Sub
    '-----------------------------------------------------------------------------------------------------------
    Private Sub PrintajIzvori()
        Dim PrijektiLista As String = ""
        Dim PrijektiLista1 As String = ""
        Dim Itemas As Integer
        Dim ItemasB As Integer
        Dim Grupa As Integer = 1
        Dim Valuta As String = ""
        Dim OneRow As DataRow
        Dim CMD As SqlClient.SqlCommand
        Dim PARAM As SqlClient.SqlParameter
        Dim MyQuery As String
        Dim DTMaster As New DataSet
        Dim POSTOI As Boolean = False
        Dim DTGroups As New DataTable


        Cursor.Current = Cursors.WaitCursor
        Me.Text = "Creating..."
        '--------------------------------Master
        PripremiMasterIzvori()


        '--------------------------------Podaci za Estimated
        For Itemas = 0 To Me.LVProjekti.CheckedItems.Count - 1
            PrijektiLista = PrijektiLista & Me.LVProjekti.CheckedItems(Itemas).Text & ","
            PrijektiLista1 = PrijektiLista1 & Me.LVProjekti.CheckedItems(Itemas).SubItems(1).Text & ","
        Next
        PrijektiLista = PrijektiLista.Substring(0, PrijektiLista.Length - 1)
        PrijektiLista1 = PrijektiLista1.Substring(0, PrijektiLista1.Length - 1)
        ' Same mapping as for costs: index 0, the company currency, becomes the "XXX" marker that
        ' leaves amounts unconverted.
        If Me.cboValuta.SelectedIndex = 0 Then
            Valuta = "XXX"
        Else
            Valuta = Me.cboValuta.SelectedItem.ID
        End If

        If Me.rbAna.Checked Then Grupa = 1 Else Grupa = 0
        Me.Text = LoadRes(591) & "..."

        ' Same parameters and master columns as the cost variant, but GRUPA2ID here is the source
        ' (Konto) rather than the category.
        MyQuery = "BudgetIzvrsenjeIzvori"
        CMD = New SqlClient.SqlCommand(MyQuery, AppGetDB)
        CMD.CommandType = CommandType.StoredProcedure

        PARAM = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        PARAM.Value = Me.txtOdDat.Text
        CMD.Parameters.Add(PARAM)

        PARAM = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        PARAM.Value = Me.txtDoDat.Text
        CMD.Parameters.Add(PARAM)

        PARAM = New SqlClient.SqlParameter("@NIZPROJEKATA", SqlDbType.NVarChar, 4000)
        PARAM.Value = PrijektiLista
        CMD.Parameters.Add(PARAM)

        PARAM = New SqlClient.SqlParameter("@VALUTA", SqlDbType.NVarChar, 4)
        PARAM.Value = Valuta
        CMD.Parameters.Add(PARAM)

        PARAM = New SqlClient.SqlParameter("@JEZIK", SqlDbType.NVarChar, 32)
        PARAM.Value = CurrentUser.Language
        CMD.Parameters.Add(PARAM)

        Dim TempDataAdapter As New SqlClient.SqlDataAdapter(CMD)
        TempDataAdapter.Fill(DTMaster)
        TempDataAdapter.Dispose()
        CMD.Dispose()

        '--------------------------
        Me.Text = LoadRes(592) & "..."
        Dim ProjektiParametri As String = ""
        For Itemas = 0 To Me.LVProjekti.CheckedItems.Count - 1
            If Itemas > 0 Then ProjektiParametri = ProjektiParametri & ","
            ProjektiParametri = ProjektiParametri & "@P" & Itemas
        Next
        ' Konto is aliased IzvorID so the pair check below and the DTTarget lookup use the same
        ' name that PripremiMasterIzvori gives the column.
        MyQuery = "SELECT DISTINCT ProjectID, Konto as IzvorID FROM dbo.tblBudget " & _
        "WHERE ProjectID IN (" & ProjektiParametri & ") " & _
        "ORDER BY ProjectID, Konto "
        CMD = New SqlClient.SqlCommand(MyQuery, AppGetDB)
        CMD.CommandType = CommandType.Text
        For Itemas = 0 To Me.LVProjekti.CheckedItems.Count - 1
            CMD.Parameters.AddWithValue("@P" & Itemas, Me.LVProjekti.CheckedItems(Itemas).Text)
        Next
        Dim TempDataAdapterz As New SqlClient.SqlDataAdapter(CMD)
        TempDataAdapterz.Fill(DTGroups)
        TempDataAdapterz.Dispose()
        CMD.Dispose()
        '--------------------------
        For Itemas = 0 To DTGroups.Rows.Count - 1
            For ItemasB = 0 To DTMaster.Tables(0).Rows.Count - 1
                POSTOI = False
                ' Budgeted project/source pairs missing from the master get a zero-actual row, so
                ' budget-only sources still appear in the report.
                If DTGroups.Rows(Itemas)("IzvorID") = DTMaster.Tables(0).Rows(ItemasB)("GRUPA2ID") And DTGroups.Rows(Itemas)("ProjectID") = DTMaster.Tables(0).Rows(ItemasB)("GRUPA1ID") Then
                    POSTOI = True
                    Exit For
                End If
            Next
            If POSTOI = False Then
                OneRow = DTMaster.Tables(0).NewRow
                OneRow("GRUPA1ID") = DTGroups.Rows(Itemas)("ProjectID")
                OneRow("GRUPA1") = CheckProject(DTGroups.Rows(Itemas)("ProjectID"))
                OneRow("GRUPA2ID") = DTGroups.Rows(Itemas)("IzvorID")
                ' The source name for the appended row comes from CheckIzvor.
                OneRow("GRUPA2") = CheckIzvor(DTGroups.Rows(Itemas)("IzvorID"))
                OneRow("DETAILID") = 0
                OneRow("DETAIL") = " "
                OneRow("IZV_CUR") = 0
                OneRow("IZV_CUM") = 0
                OneRow("BUD_CUR") = 0
                OneRow("BUD_CUM") = 0
                OneRow("BROJ") = 1
                DTMaster.Tables(0).Rows.Add(OneRow)
            End If
        Next
        DTGroups.Dispose()

        ' Same run-length pass as the cost report: equal consecutive (GRUPA1ID, GRUPA2ID) pairs
        ' share one BROJ. ProjectID again holds the run's start index.
        Dim RecordIzvor As Integer = -1
        Dim RecordProject As Integer = -1
        Dim Broj As Integer = 0
        Dim ProjectID As Integer = 0
        For Itemas = 0 To DTMaster.Tables(0).Rows.Count - 1
            If (DTMaster.Tables(0).Rows(Itemas)("GRUPA1ID") <> RecordProject And RecordProject <> -1) Or (DTMaster.Tables(0).Rows(Itemas)("GRUPA2ID") <> RecordIzvor And RecordIzvor <> -1) Then
                For ItemasB = ProjectID To Itemas - 1
                    DTMaster.Tables(0).Rows(ItemasB)("BROJ") = Broj
                Next
                ProjectID = Itemas
                Broj = 0
            End If
            Broj = Broj + 1
            RecordIzvor = DTMaster.Tables(0).Rows(Itemas)("GRUPA2ID")
            RecordProject = DTMaster.Tables(0).Rows(Itemas)("GRUPA1ID")
        Next
        If DTMaster.Tables(0).Rows.Count > 0 Then
            ' Itemas equals Rows.Count after the loop, so this writes the count into the final
            ' run.
            For ItemasB = ProjectID To Itemas - 1
                DTMaster.Tables(0).Rows(ItemasB)("BROJ") = Broj
            Next
        End If

        For Itemas = 0 To DTMaster.Tables(0).Rows.Count - 1
            ' Current and cumulative budgets, the cumulative one from 1 January 1990, with each
            ' row taking its 1/BROJ share of the pair's total.
            DTMaster.Tables(0).Rows(Itemas)("BUD_CUR") = VratiBudgetIzvori(Me.txtOdDat.Text, Me.txtDoDat.Text, DTMaster.Tables(0).Rows(Itemas)("GRUPA1ID"), DTMaster.Tables(0).Rows(Itemas)("GRUPA2ID"), DTMaster.Tables(0).Rows(Itemas)("BROJ"), Valuta)
            DTMaster.Tables(0).Rows(Itemas)("BUD_CUM") = VratiBudgetIzvori("01-01-1990", Me.txtDoDat.Text, DTMaster.Tables(0).Rows(Itemas)("GRUPA1ID"), DTMaster.Tables(0).Rows(Itemas)("GRUPA2ID"), DTMaster.Tables(0).Rows(Itemas)("BROJ"), Valuta)
        Next
        ' The loop goes backwards because rows are removed in place; only rows with all four
        ' amounts zero are removed.
        For Itemas = DTMaster.Tables(0).Rows.Count - 1 To 0 Step -1
            If DTMaster.Tables(0).Rows(Itemas)("BUD_CUR") = 0 And DTMaster.Tables(0).Rows(Itemas)("BUD_CUM") = 0 And DTMaster.Tables(0).Rows(Itemas)("IZV_CUR") = 0 And DTMaster.Tables(0).Rows(Itemas)("IZV_CUM") = 0 Then
                DTMaster.Tables(0).Rows.RemoveAt(Itemas)
            End If
        Next

        Me.Text = LoadRes(593) & "..."
        OpenReport("BudgetIzvrsenjeIzvori", DTMaster, Me.txtOdDat.Text, Me.txtDoDat.Text, Me.cboValuta.Text, Grupa, PrijektiLista1)
        DTMaster.Dispose()
        Me.Text = LoadRes(718)
    End Sub
    ''' <summary>
    ''' Same quarter-widening, BROJ split and proration as VratiBudgetTroskovi, but matched on
    ''' ProjectID and IzvorID. A cumulative call with OdDat 1 Jan 1990 and DoDat 10 Aug 2023 accepts
    ''' quarters from 199001 to 202309, so Q4 2023 (starting 202310) is left out.
    ''' </summary>
    Friend Function VratiBudgetIzvori(ByVal OdDat As Date, ByVal DoDat As Date, ByVal ProjectID As Integer, ByVal IzvorID As Integer, ByVal BROJ As Integer, ByVal Valuta As String) As Double
        Dim Itemas As Integer
        Dim BUDGET As Double = 0
        Dim BUDGETU As Double = 0
        Dim PocetniDatum As Integer = 0
        Dim KrajniDatum As Integer = 0
        Dim BrojacDatum As Integer = 0

        Select Case OdDat.Month
            Case 1, 2, 3
                PocetniDatum = 1
            Case 4, 5, 6
                PocetniDatum = 4
            Case 7, 8, 9
                PocetniDatum = 7
            Case 10, 11, 12
                PocetniDatum = 10
        End Select
        PocetniDatum = OdDat.Year * 100 + PocetniDatum
        '-----------------------------
        KrajniDatum = 0
        Select Case DoDat.Month
            Case 1, 2, 3
                KrajniDatum = 3
            Case 4, 5, 6
                KrajniDatum = 6
            Case 7, 8, 9
                KrajniDatum = 9
            Case 10, 11, 12
                KrajniDatum = 12
        End Select
        KrajniDatum = DoDat.Year * 100 + KrajniDatum
        '-----------------------------
        BrojacDatum = 0
        For Itemas = 0 To DTTarget.Rows.Count - 1
            If DTTarget.Rows(Itemas)("ProjectID") = ProjectID And DTTarget.Rows(Itemas)("IzvorID") = IzvorID Then
                Dim BrojacOdDatum As Integer = CInt(DTTarget.Rows(Itemas)("OdDat").Year * 100 + DTTarget.Rows(Itemas)("OdDat").Month)
                BrojacDatum = CInt(DTTarget.Rows(Itemas)("DoDat").Year * 100 + DTTarget.Rows(Itemas)("DoDat").Month)
                If BrojacOdDatum >= PocetniDatum And BrojacDatum <= KrajniDatum Then
                    If Valuta <> "XXX" Then
                        BUDGETU = GetKurs(Valuta, DoDat, DTTarget.Rows(Itemas)("KM"))
                    Else
                        BUDGETU = DTTarget.Rows(Itemas)("KM")
                    End If
                    If BROJ = 0 Then
                        BUDGETU = 0
                    Else
                        BUDGETU = BUDGETU / BROJ
                    End If
                    BUDGETU = NivelirajIznos(OdDat, DoDat, DTTarget.Rows(Itemas)("OdDat"), DTTarget.Rows(Itemas)("DoDat"), BUDGETU)
                    BUDGET = BUDGET + BUDGETU
                End If
            End If
        Next
        Return BUDGET
    End Function

    Private Sub PripremiMasterIzvori()
        Dim curRow As DataRow
        Dim MyQuery As String
        Dim CMD As SqlClient.SqlCommand
        Dim Itemas As Integer

        ' Columns are cleared as well as rows, so this mode's IzvorID layout replaces whatever
        ' schema an earlier print left.
        DTSource.Rows.Clear()
        DTSource.Columns.Clear()
        DTTarget.Rows.Clear()
        DTTarget.Columns.Clear()

        '------------------------------------------------------------------
        MyQuery = "SELECT ProjectID, Konto as IzvorID, CAST('01-01-00' AS Datetime) AS OdDat, CAST('01-01-00' AS Datetime) AS DoDat, 0.00 AS KM "
        ' The always-false filter brings back only the schema: ProjectID, Konto as IzvorID, OdDat,
        ' DoDat and KM.
        MyQuery = MyQuery & "FROM dbo.tblBudget  WHERE 'A'='B'"
        CMD = New SqlClient.SqlCommand(MyQuery, AppGetDB)
        CMD.CommandType = CommandType.Text
        Dim TempAdapter As New SqlClient.SqlDataAdapter(CMD)

        TempAdapter.Fill(DTTarget)
        TempAdapter.Dispose()
        CMD.Dispose()
        '------------------------------------------------------------------
        MyQuery = "SELECT * FROM dbo.tblBudget"
        CMD = New SqlClient.SqlCommand(MyQuery, AppGetDB)
        CMD.CommandType = CommandType.Text
        Dim TempAdapterA As New SqlClient.SqlDataAdapter(CMD)

        TempAdapterA.Fill(DTSource)
        TempAdapterA.Dispose()
        CMD.Dispose()
        '-----------------------------------
        For Itemas = 0 To DTSource.Rows.Count - 1
            curRow = DTTarget.NewRow
            curRow("ProjectID") = DTSource.Rows(Itemas)("ProjectID")
            curRow("IzvorID") = DTSource.Rows(Itemas)("Konto")
            '-----------------------Q1
            curRow("OdDat") = New Date(CInt(DTSource.Rows(Itemas)("Godina")), 1, 1)
            curRow("DoDat") = New Date(CInt(DTSource.Rows(Itemas)("Godina")), 3, 31)
            curRow("KM") = DTSource.Rows(Itemas)("Q1")
            DTTarget.Rows.Add(curRow)
            '-----------------------Q2
            curRow = DTTarget.NewRow
            curRow("ProjectID") = DTSource.Rows(Itemas)("ProjectID")
            curRow("IzvorID") = DTSource.Rows(Itemas)("Konto")
            curRow("OdDat") = New Date(CInt(DTSource.Rows(Itemas)("Godina")), 4, 1)
            curRow("DoDat") = New Date(CInt(DTSource.Rows(Itemas)("Godina")), 6, 30)
            curRow("KM") = DTSource.Rows(Itemas)("Q2")
            DTTarget.Rows.Add(curRow)
            '-----------------------Q3
            curRow = DTTarget.NewRow
            curRow("ProjectID") = DTSource.Rows(Itemas)("ProjectID")
            curRow("IzvorID") = DTSource.Rows(Itemas)("Konto")
            curRow("OdDat") = New Date(CInt(DTSource.Rows(Itemas)("Godina")), 7, 1)
            curRow("DoDat") = New Date(CInt(DTSource.Rows(Itemas)("Godina")), 9, 30)
            curRow("KM") = DTSource.Rows(Itemas)("Q3")
            DTTarget.Rows.Add(curRow)
            '-----------------------Q4
            curRow = DTTarget.NewRow
            curRow("ProjectID") = DTSource.Rows(Itemas)("ProjectID")
            curRow("IzvorID") = DTSource.Rows(Itemas)("Konto")
            curRow("OdDat") = New Date(CInt(DTSource.Rows(Itemas)("Godina")), 10, 1)
            curRow("DoDat") = New Date(CInt(DTSource.Rows(Itemas)("Godina")), 12, 31)
            curRow("KM") = DTSource.Rows(Itemas)("Q4")
            DTTarget.Rows.Add(curRow)
        Next
    End Sub
    ''' <summary>
    ''' Prorates one quarter's amount to the part the report range covers. The overlap runs from the
    ''' later of the two starts to the earlier of the two ends. Its length in days is divided by the
    ''' quarter's own span in days and multiplied by the amount. DateDiff counts day boundaries, so
    ''' Q1 2023 measures 89 and a range covering the whole quarter gives a ratio of 1. FormatNumber
    ''' rounds to two decimals and the text is converted back to Double on return.
    ''' </summary>
    Private Function NivelirajIznos(ByVal OdDatForma As Date, ByVal DoDatForma As Date, ByVal OdDatDT As Date, ByVal DoDatDT As Date, ByVal Iznos As Double) As Double
        Dim RealPocetniDatum As Date
        Dim RealKrajniDatum As Date


        If OdDatForma > OdDatDT Then
            RealPocetniDatum = OdDatForma
        Else
            RealPocetniDatum = OdDatDT
        End If
        If DoDatForma < DoDatDT Then
            RealKrajniDatum = DoDatForma
        Else
            RealKrajniDatum = DoDatDT
        End If
        Return FormatNumber(DateDiff(DateInterval.Day, RealPocetniDatum, RealKrajniDatum) / DateDiff(DateInterval.Day, OdDatDT, DoDatDT) * Iznos, 2)
    End Function

    ''' <summary>
    ''' Budget-only reports use the year in MyGodina, not the date fields. Vrsta 0 runs BudgetReport
    ''' and any other value runs BudgetKategorijeReport. Both send the language, the year and the
    ''' comma list of checked project IDs.
    ''' </summary>
    Private Sub PrintBudget(ByVal Vrsta As Integer)
        Dim MyQuery As String
        Dim CMD As SqlClient.SqlCommand
        Dim DTMaster As New DataSet
        Dim PARAM As SqlClient.SqlParameter
        Dim Itemas As Integer
        Dim PrijektiLista As String = ""
        Dim PrijektiLista1 As String = ""

        Cursor.Current = Cursors.WaitCursor

        For Itemas = 0 To Me.LVProjekti.CheckedItems.Count - 1
            PrijektiLista = PrijektiLista & Me.LVProjekti.CheckedItems(Itemas).Text & ","
            PrijektiLista1 = PrijektiLista1 & Me.LVProjekti.CheckedItems(Itemas).SubItems(1).Text & ","
        Next
        ' Removes the trailing comma; the print guard ensures at least one checked project.
        PrijektiLista = PrijektiLista.Substring(0, PrijektiLista.Length - 1)
        PrijektiLista1 = PrijektiLista1.Substring(0, PrijektiLista1.Length - 1)

        If Vrsta = 0 Then
            MyQuery = "BudgetReport"
            CMD = New SqlClient.SqlCommand(MyQuery, AppGetDB)
            CMD.CommandType = CommandType.StoredProcedure

            PARAM = New SqlClient.SqlParameter("@Jezik", SqlDbType.NVarChar, 16)
            PARAM.Value = CurrentUser.Language
            CMD.Parameters.Add(PARAM)

            PARAM = New SqlClient.SqlParameter("@Godina", SqlDbType.NVarChar, 16)
            PARAM.Value = MyGodina
            CMD.Parameters.Add(PARAM)

            PARAM = New SqlClient.SqlParameter("@NIZPROJEKATA", SqlDbType.NVarChar, 4000)
            PARAM.Value = PrijektiLista
            CMD.Parameters.Add(PARAM)

            Dim TempDataAdapter As New SqlClient.SqlDataAdapter(CMD)
            TempDataAdapter.Fill(DTMaster)
            TempDataAdapter.Dispose()
            CMD.Dispose()

            ' Rows whose Total is zero are removed, walking backwards so removal does not skip
            ' rows.
            For Itemas = DTMaster.Tables(0).Rows.Count - 1 To 0 Step -1
                If DTMaster.Tables(0).Rows(Itemas)("Total") = 0 Then
                    DTMaster.Tables(0).Rows.RemoveAt(Itemas)
                End If
            Next

            ' The plain budget report gets the project names; the date range and currency play no
            ' part here.
            OpenReport("BudgetReport", DTMaster, PrijektiLista1)
            DTMaster.Dispose()
        Else
            MyQuery = "BudgetKategorijeReport"
            CMD = New SqlClient.SqlCommand(MyQuery, AppGetDB)
            CMD.CommandType = CommandType.StoredProcedure

            PARAM = New SqlClient.SqlParameter("@Jezik", SqlDbType.NVarChar, 16)
            PARAM.Value = CurrentUser.Language
            CMD.Parameters.Add(PARAM)

            PARAM = New SqlClient.SqlParameter("@Godina", SqlDbType.NVarChar, 16)
            PARAM.Value = MyGodina
            CMD.Parameters.Add(PARAM)

            PARAM = New SqlClient.SqlParameter("@NIZPROJEKATA", SqlDbType.NVarChar, 4000)
            PARAM.Value = PrijektiLista
            CMD.Parameters.Add(PARAM)

            Dim TempDataAdapter As New SqlClient.SqlDataAdapter(CMD)
            TempDataAdapter.Fill(DTMaster)
            TempDataAdapter.Dispose()
            CMD.Dispose()

            For Itemas = DTMaster.Tables(0).Rows.Count - 1 To 0 Step -1
                If DTMaster.Tables(0).Rows(Itemas)("Total") = 0 Then
                    DTMaster.Tables(0).Rows.RemoveAt(Itemas)
                End If
            Next

            OpenReport("BudgetKategorijeReport", DTMaster, PrijektiLista1)
            DTMaster.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' The plan of the accounts for MyGodina, the report the accounts budget prints.
    ''' </summary>
    Private Sub PrintBudgetKonta()
        Dim CMD As SqlClient.SqlCommand
        Dim DTMaster As New DataSet
        Dim PARAM As SqlClient.SqlParameter

        ' Takes no project list and removes no zero rows; the procedure's output goes to the
        ' report as returned.
        Cursor.Current = Cursors.WaitCursor

        CMD = New SqlClient.SqlCommand("BudgetKontaReport", AppGetDB)
        CMD.CommandType = CommandType.StoredProcedure

        PARAM = New SqlClient.SqlParameter("@Jezik", SqlDbType.NVarChar, 16)
        PARAM.Value = CurrentUser.Language
        CMD.Parameters.Add(PARAM)

        PARAM = New SqlClient.SqlParameter("@Godina", SqlDbType.NVarChar, 16)
        PARAM.Value = MyGodina
        CMD.Parameters.Add(PARAM)

        Dim TempDataAdapter As New SqlClient.SqlDataAdapter(CMD)
        TempDataAdapter.Fill(DTMaster)
        TempDataAdapter.Dispose()
        CMD.Dispose()

        OpenReport("BudgetKontaReport", DTMaster, MyGodina)
        DTMaster.Dispose()
    End Sub
    Private Sub PrintajKonta()
        Dim Itemas As Integer
        Dim IzvorLoop As Integer
        Dim Grupa As Integer = 1
        Dim Valuta As String = ""
        Dim CMD As SqlClient.SqlCommand
        Dim PARAM As SqlClient.SqlParameter
        Dim MyQuery As String
        Dim DTMaster As New DataSet
        Dim DTActual As New DataTable

        Cursor.Current = Cursors.WaitCursor
        Me.Text = "Creating..."
        ' Index 0 becomes the "XXX" marker. It is passed to the actuals query and to
        ' VratiBudgetKonta.
        If Me.cboValuta.SelectedIndex = 0 Then
            Valuta = "XXX"
        Else
            Valuta = Me.cboValuta.SelectedItem.ID
        End If
        If Me.rbAna.Checked Then Grupa = 1 Else Grupa = 0
        '----------------------------
        Me.Text = "Pilot..."
        '-------------------------------------------------
        MyQuery = "SELECT LEFT(Konto,1) AS GRUPA1ID, N'' AS GRUPA1, "
        MyQuery = MyQuery & " LEFT(Konto,3) AS GRUPA2ID, N'' AS GRUPA2, "
        MyQuery = MyQuery & " Konto AS DETAILID, "
        If CurrentUser.Language = "English" Then
            MyQuery = MyQuery & " KontoEng AS DETAIL, "
        Else
            MyQuery = MyQuery & " KontoLoc AS DETAIL, "
        End If
        MyQuery = MyQuery & " 0.00 AS IZV_CUR, 0.00 AS IZV_CUM, "
        MyQuery = MyQuery & " 0.00 AS BUD_CUR, 0.00 AS BUD_CUM "
        MyQuery = MyQuery & " FROM dbo.tblKonta "
        '-----------------------------------
        CMD = New SqlClient.SqlCommand(MyQuery, AppGetDB)
        CMD.CommandType = CommandType.Text
        Dim TempDataAdapter As New SqlClient.SqlDataAdapter(CMD)
        TempDataAdapter.Fill(DTMaster)
        TempDataAdapter.Dispose()
        CMD.Dispose()
        '---------------------------------
        DTMaster.Tables(0).PrimaryKey = New DataColumn() {DTMaster.Tables(0).Columns("DETAILID")}
        Dim CurRowA As DataRow
        For Itemas = 0 To DTMaster.Tables(0).Rows.Count - 1
            ' A group label becomes "code - name" when an account with exactly the prefix code
            ' exists. Otherwise it is the bare code, so "4" becomes "4 - " plus that account's
            ' name only if account "4" is present.
            CurRowA = DTMaster.Tables(0).Rows.Find(DTMaster.Tables(0).Rows(Itemas)("GRUPA1ID"))
            If CurRowA IsNot Nothing Then
                DTMaster.Tables(0).Rows(Itemas)("GRUPA1") = DTMaster.Tables(0).Rows(Itemas)("GRUPA1ID") & " - " & CurRowA("DETAIL")
            Else
                DTMaster.Tables(0).Rows(Itemas)("GRUPA1") = DTMaster.Tables(0).Rows(Itemas)("GRUPA1ID")
            End If
            CurRowA = DTMaster.Tables(0).Rows.Find(DTMaster.Tables(0).Rows(Itemas)("GRUPA2ID"))
            If CurRowA IsNot Nothing Then
                DTMaster.Tables(0).Rows(Itemas)("GRUPA2") = DTMaster.Tables(0).Rows(Itemas)("GRUPA2ID") & " - " & CurRowA("DETAIL")
            Else
                DTMaster.Tables(0).Rows(Itemas)("GRUPA2") = DTMaster.Tables(0).Rows(Itemas)("GRUPA2ID")
            End If
        Next
        '----------------------------
        Me.Text = "Actual..."
        '----------------------------
        MyQuery = "SELECT KONTO, SUM(dbo.VratiKurs_fn(@Valuta, DATDOK, CASE WHEN DATDOK BETWEEN @OdDat AND @DoDat THEN POTRAZUJE ELSE 0 END))  "
        MyQuery = MyQuery & " AS IZV_CUR, SUM(dbo.VratiKurs_fn(@Valuta, DATDOK, POTRAZUJE)) AS IZV_CUM "
        MyQuery = MyQuery & " FROM dbo.tblGkMaster "
        MyQuery = MyQuery & " WHERE (" & GetDDDN() & " <= @DoDat) "
        MyQuery = MyQuery & " GROUP BY KONTO "
        '-----------------------------------
        CMD = New SqlClient.SqlCommand(MyQuery, AppGetDB)
        CMD.CommandType = CommandType.Text

        PARAM = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        PARAM.Value = Me.txtOdDat.Text
        CMD.Parameters.Add(PARAM)

        PARAM = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        PARAM.Value = Me.txtDoDat.Text
        CMD.Parameters.Add(PARAM)

        PARAM = New SqlClient.SqlParameter("@VALUTA", SqlDbType.NVarChar, 4)
        PARAM.Value = Valuta
        CMD.Parameters.Add(PARAM)

        Dim TempDataAdapterA As New SqlClient.SqlDataAdapter(CMD)
        TempDataAdapterA.Fill(DTActual)
        TempDataAdapterA.Dispose()
        CMD.Dispose()
        '=================================================================
        For Itemas = 0 To DTMaster.Tables(0).Rows.Count - 1
            For IzvorLoop = 0 To DTActual.Rows.Count - 1
                If DTMaster.Tables(0).Rows(Itemas)("DETAILID") = DTActual.Rows(IzvorLoop)("Konto") Then
                    DTMaster.Tables(0).Rows(Itemas)("IZV_CUR") = DTActual.Rows(IzvorLoop)("IZV_CUR")
                    DTMaster.Tables(0).Rows(Itemas)("IZV_CUM") = DTActual.Rows(IzvorLoop)("IZV_CUM")
                End If
            Next
        Next

        DTActual.Dispose()

        '-----------------------------Budget CUR
        Me.Text = "Budget Master..."
        ' The accounts layout of DTTarget is built only now, after the master, and
        ' VratiBudgetKonta depends on it.
        PripremiMasterKonta()
        Me.Text = "Budget Calculate..."
        For Itemas = 0 To DTMaster.Tables(0).Rows.Count - 1
            ' Each account is a single master row, so there is no BROJ split. The cumulative
            ' figure again starts at 1 January 1990.
            DTMaster.Tables(0).Rows(Itemas)("BUD_CUR") = VratiBudgetKonta(Me.txtOdDat.Text, Me.txtDoDat.Text, DTMaster.Tables(0).Rows(Itemas)("DETAILID"), Valuta)
            DTMaster.Tables(0).Rows(Itemas)("BUD_CUM") = VratiBudgetKonta("01-01-1990", Me.txtDoDat.Text, DTMaster.Tables(0).Rows(Itemas)("DETAILID"), Valuta)
        Next

        Me.Text = "Delete Temp..."
        ' The backward removal of all-zero rows also drops accounts that have neither budget nor
        ' postings.
        For Itemas = DTMaster.Tables(0).Rows.Count - 1 To 0 Step -1
            If DTMaster.Tables(0).Rows(Itemas)("BUD_CUR") = 0 And DTMaster.Tables(0).Rows(Itemas)("BUD_CUM") = 0 And DTMaster.Tables(0).Rows(Itemas)("IZV_CUR") = 0 And DTMaster.Tables(0).Rows(Itemas)("IZV_CUM") = 0 Then
                DTMaster.Tables(0).Rows.RemoveAt(Itemas)
            End If
        Next
        '-----------------------------Budget CUM
        Me.Text = "Report..."
        ' Unlike the project modes, no project names are passed, since this report is grouped by
        ' account prefix.
        OpenReport("BudgetIzvrsenjeKonta", DTMaster, Me.txtOdDat.Text, Me.txtDoDat.Text, Me.cboValuta.Text, Grupa)
        DTMaster.Dispose()

        Me.Text = LoadRes(718)
    End Sub
    Private Sub PripremiMasterKonta()
        Dim curRow As DataRow
        Dim MyQuery As String
        Dim CMD As SqlClient.SqlCommand
        Dim Itemas As Integer

        ' Schema and rows are reset because this mode needs GRUPA1ID, GRUPA2ID and DETAILID
        ' columns in place of the project keys.
        DTSource.Rows.Clear()
        DTSource.Columns.Clear()
        DTTarget.Rows.Clear()
        DTTarget.Columns.Clear()

        '------------------------------------------------------------------
        MyQuery = "SELECT LEFT(Konto,1) AS GRUPA1ID, LEFT(Konto,3) AS GRUPA2ID, Konto AS DETAILID, CAST('01-01-00' AS Datetime) AS OdDat, CAST('01-01-00' AS Datetime) AS DoDat, 0.00 AS KM "
        ' Schema-only query; the alias list mirrors the master's group columns so each quarter row
        ' carries its account prefixes.
        MyQuery = MyQuery & "FROM dbo.tblKontaBudget  WHERE 'A'='B'"
        CMD = New SqlClient.SqlCommand(MyQuery, AppGetDB)
        CMD.CommandType = CommandType.Text
        Dim TempAdapter As New SqlClient.SqlDataAdapter(CMD)

        TempAdapter.Fill(DTTarget)
        TempAdapter.Dispose()
        CMD.Dispose()
        '------------------------------------------------------------------
        MyQuery = "SELECT * FROM dbo.tblKontaBudget"
        CMD = New SqlClient.SqlCommand(MyQuery, AppGetDB)
        CMD.CommandType = CommandType.Text
        Dim TempAdapterA As New SqlClient.SqlDataAdapter(CMD)

        TempAdapterA.Fill(DTSource)
        TempAdapterA.Dispose()
        CMD.Dispose()
        '-----------------------------------
        For Itemas = 0 To DTSource.Rows.Count - 1
            curRow = DTTarget.NewRow
            curRow("GRUPA1ID") = Strings.Left(DTSource.Rows(Itemas)("Konto"), 1)
            curRow("GRUPA2ID") = Strings.Left(DTSource.Rows(Itemas)("Konto"), 3)
            curRow("DETAILID") = DTSource.Rows(Itemas)("Konto")
            '-----------------------Q1
            curRow("OdDat") = New Date(CInt(DTSource.Rows(Itemas)("Godina")), 1, 1)
            curRow("DoDat") = New Date(CInt(DTSource.Rows(Itemas)("Godina")), 3, 31)
            curRow("KM") = DTSource.Rows(Itemas)("Q1")
            DTTarget.Rows.Add(curRow)
            '-----------------------Q2
            curRow = DTTarget.NewRow
            curRow("GRUPA1ID") = Strings.Left(DTSource.Rows(Itemas)("Konto"), 1)
            curRow("GRUPA2ID") = Strings.Left(DTSource.Rows(Itemas)("Konto"), 3)
            curRow("DETAILID") = DTSource.Rows(Itemas)("Konto")
            curRow("OdDat") = New Date(CInt(DTSource.Rows(Itemas)("Godina")), 4, 1)
            curRow("DoDat") = New Date(CInt(DTSource.Rows(Itemas)("Godina")), 6, 30)
            curRow("KM") = DTSource.Rows(Itemas)("Q2")
            DTTarget.Rows.Add(curRow)
            '-----------------------Q3
            curRow = DTTarget.NewRow
            curRow("GRUPA1ID") = Strings.Left(DTSource.Rows(Itemas)("Konto"), 1)
            curRow("GRUPA2ID") = Strings.Left(DTSource.Rows(Itemas)("Konto"), 3)
            curRow("DETAILID") = DTSource.Rows(Itemas)("Konto")
            curRow("OdDat") = New Date(CInt(DTSource.Rows(Itemas)("Godina")), 7, 1)
            curRow("DoDat") = New Date(CInt(DTSource.Rows(Itemas)("Godina")), 9, 30)
            curRow("KM") = DTSource.Rows(Itemas)("Q3")
            DTTarget.Rows.Add(curRow)
            '-----------------------Q4
            curRow = DTTarget.NewRow
            curRow("GRUPA1ID") = Strings.Left(DTSource.Rows(Itemas)("Konto"), 1)
            curRow("GRUPA2ID") = Strings.Left(DTSource.Rows(Itemas)("Konto"), 3)
            curRow("DETAILID") = DTSource.Rows(Itemas)("Konto")
            curRow("OdDat") = New Date(CInt(DTSource.Rows(Itemas)("Godina")), 10, 1)
            curRow("DoDat") = New Date(CInt(DTSource.Rows(Itemas)("Godina")), 12, 31)
            curRow("KM") = DTSource.Rows(Itemas)("Q4")
            DTTarget.Rows.Add(curRow)

        Next
    End Sub
    ''' <summary>
    ''' Same yyyymm quarter window, conversion and proration as the other Vrati functions, matched
    ''' on DETAILID alone and with no division by a row count. With OdDat 1 Apr 2023 and DoDat 30
    ''' Jun 2023 the window is 202304–202306. Only the Q2 2023 row qualifies, and it is taken at
    ''' ratio 1.
    ''' </summary>
    Friend Function VratiBudgetKonta(ByVal OdDat As Date, ByVal DoDat As Date, ByVal Konto As String, ByVal Valuta As String) As Double
        Dim Itemas As Integer
        Dim BUDGET As Double = 0
        Dim BUDGETU As Double = 0
        Dim PocetniDatum As Integer = 0
        Dim KrajniDatum As Integer = 0
        Dim BrojacDatum As Integer = 0

        Select Case OdDat.Month
            Case 1, 2, 3
                PocetniDatum = 1
            Case 4, 5, 6
                PocetniDatum = 4
            Case 7, 8, 9
                PocetniDatum = 7
            Case 10, 11, 12
                PocetniDatum = 10
        End Select
        PocetniDatum = OdDat.Year * 100 + PocetniDatum
        '-----------------------------
        KrajniDatum = 0
        Select Case DoDat.Month
            Case 1, 2, 3
                KrajniDatum = 3
            Case 4, 5, 6
                KrajniDatum = 6
            Case 7, 8, 9
                KrajniDatum = 9
            Case 10, 11, 12
                KrajniDatum = 12
        End Select
        KrajniDatum = DoDat.Year * 100 + KrajniDatum
        '-----------------------------
        BrojacDatum = 0
        For Itemas = 0 To DTTarget.Rows.Count - 1
            If DTTarget.Rows(Itemas)("DETAILID") = Konto Then
                Dim BrojacOdDatum As Integer = CInt(DTTarget.Rows(Itemas)("OdDat").Year * 100 + DTTarget.Rows(Itemas)("OdDat").Month)
                BrojacDatum = CInt(DTTarget.Rows(Itemas)("DoDat").Year * 100 + DTTarget.Rows(Itemas)("DoDat").Month)
                If BrojacOdDatum >= PocetniDatum And BrojacDatum <= KrajniDatum Then
                    If Valuta <> "XXX" Then
                        BUDGETU = GetKurs(Valuta, DoDat, DTTarget.Rows(Itemas)("KM"))
                    Else
                        BUDGETU = DTTarget.Rows(Itemas)("KM")
                    End If
                    ' Proration uses the original, unwidened dates, so a quarter only partly
                    ' covered by the range contributes only its covered share.
                    BUDGETU = NivelirajIznos(OdDat, DoDat, DTTarget.Rows(Itemas)("OdDat"), DTTarget.Rows(Itemas)("DoDat"), BUDGETU)
                    BUDGET = BUDGET + BUDGETU
                End If
            End If
        Next
        Return BUDGET
    End Function

End Class
