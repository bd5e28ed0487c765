' Builds statement-of-expenditure and summary reports for a chosen project, set of funding
' sources, date range and currency. On load the form fills the project and currency combos and the
' source list. Choosing a project checks the sources that belong to it and loads its loan number.
' The print button requires at least one checked source, saves the application number and lets
' Printaj run one report routine picked by the radio buttons. Each routine reads the form's
' controls directly, queries the ledger table tblGkMaster through AppGetDB with inline SQL or
' stored procedures, reshapes the rows, and hands them to OpenReport or, for the totals, to
' MyNotePad. The project entry with ID "%" stands for all projects: it is matched through LIKE, or
' the project filter is left out of the query.
Imports System.Data.SqlClient
Public Class IFADSOEForm

    ''' <summary>
    ''' Order matters. Setting the project selection inside PopulateCBOProject fires
    ''' cboProject_SelectedIndexChanged, which loads the loan number and applies source checks. The
    ''' checks only reach items already in LVIzvori, and PopulateLVIzvori clears and refills that
    ''' list afterwards, so CheckirajIzvore runs again once the list is filled.
    ''' </summary>
    Private Sub IFADSOEForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()

        PopulateCBOProject()
        PopulateCBOValuta()
        PopulateLVIzvori()
        CheckirajIzvore()

        DefaultDates()

        '16.04.2012
        txtApplicationNo.Text = AppNo_Get()

    End Sub
    ''' <summary>
    ''' Sets the window title and makes Esc act as cmdExit through CancelButton. The other captions
    ''' come from LoadRes by resource number. The application and loan labels are fixed English
    ''' text, and the first list column gets a blank header.
    ''' </summary>
    Private Sub Resursi()
        Me.Text = "SOE/Summry Sheet"
        Me.CancelButton = cmdExit

        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)

        lblProject.Text = LoadRes(53, -1) & ":"
        lblOdDat.Text = LoadRes(223, -1) & ":"
        lblDoDat.Text = LoadRes(224, -1) & ":"

        lblApplicationNo.Text = "Application No.:"
        lblLoanNo.Text = "Loan No.:"
        lblValuta.Text = LoadRes(240, -1) & ":"

        ColumnHeader7.Text = " "
        ColumnHeader8.Text = LoadRes(93, -1)
    End Sub
    Private Sub DefaultDates()
        ' The range defaults to 1 January of the current year through today, both as short dates.
        ' Every print routine writes the same defaults back into a box left empty. Day and month
        ' are both 1, so the "1/1/year" string gives the same date whatever day-month order the
        ' culture uses.
        txtOdDat.Text = FormatDateTime("1/1/" & Year(Now), DateFormat.ShortDate)
        txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)
    End Sub
    Private Sub PopulateCBOProject()
        Cursor.Current = Cursors.WaitCursor

        cboProject.Items.Clear()

        Dim myHolder As New clsComboHolder

        ' Index 0 is the all-projects entry. Its ID "%" matches every project wherever the ID is
        ' used with LIKE (GetMinMaxDate, DALDERIA_Total). The inline SOE queries leave out their
        ' project filter when index 0 is chosen instead. It never matches in LoadPrimaryLoanNo,
        ' which compares with =.
        myHolder.ID = "%"
        myHolder.Naziv = LoadRes(183, -1)
        cboProject.Items.Add(myHolder)

        Dim mySQL As String

        mySQL = "SELECT * FROM dbo.tblProjects ORDER BY ProjectShortName"
        Dim myCommand As New SqlCommand(mySQL, AppGetDB)
        myCommand.CommandType = CommandType.Text
        Dim myReader As SqlDataReader = myCommand.ExecuteReader
        myCommand.Dispose()

        While myReader.Read
            myHolder = New clsComboHolder
            myHolder.ID = myReader("ProjectID")
            myHolder.Naziv = NullToPrazno(myReader("ProjectShortName"))
            cboProject.Items.Add(myHolder)
        End While
        myReader.Close()

        ' With at least one project, the first real project (index 1) starts selected rather than
        ' all projects; with none, the all-projects entry is used. After Clear the index is -1, so
        ' either assignment fires cboProject_SelectedIndexChanged before the source list exists.
        If cboProject.Items.Count > 1 Then
            cboProject.SelectedIndex = 1
        ElseIf cboProject.Items.Count > 0 Then
            cboProject.SelectedIndex = 0
        End If

        Cursor.Current = Cursors.Default
    End Sub
    Private Sub PopulateLVIzvori()
        Cursor.Current = Cursors.WaitCursor

        Dim mySQL As String

        mySQL = "SELECT * FROM dbo.tblIzvori ORDER BY IzvorID"
        Dim myCommand As New SqlCommand(mySQL, AppGetDB)
        myCommand.CommandType = CommandType.Text
        Dim myReader As SqlDataReader = myCommand.ExecuteReader
        myCommand.Dispose()

        LVIzvori.Items.Clear()

        While myReader.Read
            Dim MyItems As New ListViewItem()

            ' The item text is the source ID, which the print routines join into their
            ' comma-separated source list. Tag keeps the owning ProjectID so CheckirajIzvore can
            ' compare it with the selected project.
            MyItems.Text = myReader("IzvorID")
            ' The name column shows the English name only when Language is exactly "English"; any
            ' other value shows the local name.
            If CurrentUser.Language = "English" Then
                MyItems.SubItems.Add(NullToPrazno(myReader("IzvorNazivEng")))
            Else
                MyItems.SubItems.Add(NullToPrazno(myReader("IzvorNazivLoc")))
            End If
            MyItems.Tag = myReader("ProjectID")

            LVIzvori.Items.Add(MyItems)
        End While
        myReader.Close()

        ' Highlighting the first row does not include it in a report; only the Checked state
        ' decides which sources are used.
        If LVIzvori.Items.Count > 0 Then LVIzvori.Items(0).Selected = True

        Cursor.Current = Cursors.Default
    End Sub

    Private Sub PopulateCBOValuta()
        Dim myHolder As clsComboHolder
        Dim PomTable As New DataTable

        cboValuta.Items.Clear()

        PomTable = GetValute()

        Dim i As Int16

        ' The first entry is the company's own currency, shown in angle brackets. The print
        ' routines never send its ID: they send "XXX" whenever index 0 is selected. The rest come
        ' from GetValute, one entry per ValutaID, with the ID also shown as the name.
        myHolder = New clsComboHolder
        myHolder.ID = MojaFirma.Currency
        myHolder.Naziv = "<" & MojaFirma.Currency & ">"
        cboValuta.Items.Add(myHolder)

        For i = 0 To PomTable.Rows.Count - 1
            myHolder = New clsComboHolder
            myHolder.ID = PomTable.Rows(i).Item("ValutaID")
            myHolder.Naziv = PomTable.Rows(i).Item("ValutaID")
            cboValuta.Items.Add(myHolder)
        Next
        PomTable.Dispose()

        ' The company entry was just added, so the condition always holds and the company currency
        ' starts selected.
        If cboValuta.Items.Count > 0 Then cboValuta.SelectedIndex = 0
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' Every report needs at least one checked source. Without one, a local-language warning is
        ' shown, and nothing is saved or printed.
        If LVIzvori.CheckedItems.Count = 0 Then
            MsgBox("Niste selektirali niti jedan Izvor!", MsgBoxStyle.Exclamation, "UPOZORENJE")
            Exit Sub
        End If

        '16.04.2012
        AppNo_Set(txtApplicationNo.Text)

        ' AppNo_Set has already stored the application number at this point, even when no report
        ' radio button is checked or the chosen report fails.
        Printaj()
    End Sub
    ''' <summary>
    ''' Runs on every project change, including the one PopulateCBOProject triggers during load.
    ''' Sources are re-checked first, then the loan number is read.
    ''' </summary>
    Private Sub cboProject_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProject.SelectedIndexChanged
        CheckirajIzvore()
        LoadPrimaryLoanNo()
    End Sub
    ''' <summary>
    ''' Index 0 checks every source. Any other project checks exactly the sources whose Tag equals
    ''' the selected ID and unchecks the rest, so any checks the user set by hand are overwritten on
    ''' each project change. For example, a source tagged 3 stays checked when project 3 is chosen
    ''' and is cleared for project 4.
    ''' </summary>
    Private Sub CheckirajIzvore()
        Dim i As Integer

        If cboProject.SelectedIndex = 0 Then
            For i = 0 To LVIzvori.Items.Count - 1
                LVIzvori.Items(i).Checked = True
            Next
        Else
            For i = 0 To LVIzvori.Items.Count - 1
                If LVIzvori.Items(i).Tag = cboProject.SelectedItem.ID Then
                    LVIzvori.Items(i).Checked = True
                Else
                    LVIzvori.Items(i).Checked = False
                End If
            Next
        End If
    End Sub
    Private Sub LoadPrimaryLoanNo()
        ' Stops when the combo is empty. The selected ID is compared as text with the cast
        ' ProjectID using =, so the "%" entry finds no row.
        If cboProject.Items.Count = 0 Then Exit Sub

        Dim mySQL As String

        mySQL = "SELECT PrimaryLoanNo FROM dbo.tblProjects WHERE CAST(ProjectID as nvarchar)=@ProjectID"
        Dim myCommand As New SqlCommand(mySQL, AppGetDB)
        myCommand.CommandType = CommandType.Text

        Dim myParam As New SqlParameter("@ProjectID", SqlDbType.NVarChar)
        myParam.Value = CStr(cboProject.SelectedItem.ID)
        myCommand.Parameters.Add(myParam)

        Dim myReader As SqlDataReader = myCommand.ExecuteReader
        myCommand.Dispose()

        ' The loan box changes only when a non-empty PrimaryLoanNo is read. Otherwise it keeps the
        ' previous project's number or whatever the user typed.
        While myReader.Read
            If NullToPrazno(myReader("PrimaryLoanNo")) <> "" Then
                txtLoanNo.Text = NullToPrazno(myReader("PrimaryLoanNo"))
            End If
        End While
        myReader.Close()
    End Sub

    Private Sub Printaj()
        ' Runs the report of the first checked radio button in this order; when none is checked,
        ' nothing runs. rbSOW and rbSOW2 share OPEC_SOW, the second with byCat set to True.
        If rbSS2_B.Checked = True Then
            'Statement of Expenditures + pdv-in + t.g.
            DALDERIA_SS2_B()
        ElseIf rbSS2_B_Sin.Checked = True Then
            DALDERIA_SS2_B_SIN()
        ElseIf rbSS1_B.Checked = True Then
            'DALDERIA Summary Sheet 1
            DALDERIA_SS1_B()
        ElseIf rbTotal.Checked = True Then
            DALDERIA_Total()
        ElseIf rbSOW.Checked = True Then
            OPEC_SOW()
        ElseIf rbSOW2.Checked = True Then
            OPEC_SOW(True)
        End If
    End Sub
    Private Sub DALDERIA_SS2_B()
        Dim strSQLTroskovi As String

        Dim myTrosakCommand As SqlCommand
        Dim TrosakDataParam As SqlParameter

        Dim TrosakTable As New DataSet

        Dim SelectedIzvori As String = ""

        Dim i As Integer = 0

        Cursor.Current = Cursors.WaitCursor

        '---------
        If txtOdDat.Text = "" Then
            ' Blank dates get the DefaultDates values and are written back into the boxes, because
            ' the query parameters, GetCum and the report all read the text boxes afterwards.
            txtOdDat.Text = "1/1/" & Year(Now)
            txtOdDat.Text = FormatDateTime(txtOdDat.Text, DateFormat.ShortDate)
        End If
        If txtDoDat.Text = "" Then
            txtDoDat.Text = Now
            txtDoDat.Text = FormatDateTime(txtDoDat.Text, DateFormat.ShortDate)
        End If
        '--------

        For i = 0 To LVIzvori.CheckedItems.Count - 1
            If i = 0 Then
                ' Each checked item's text goes through CInt, so only whole numbers enter the IN
                ' list written into the SQL text. For example "07" becomes 7, and text that is not
                ' a number throws before any query runs.
                SelectedIzvori = CStr(CInt(LVIzvori.CheckedItems(i).Text))
            Else
                SelectedIzvori = SelectedIzvori & "," & CStr(CInt(LVIzvori.CheckedItems(i).Text))
            End If
        Next
        ' With no checked sources the list stays empty and the routine only restores the cursor.
        If SelectedIzvori = "" Then
            Cursor.Current = Cursors.Default
            Exit Sub
        End If

        Dim Valuta As String = ""

        ' Index 0, the company currency, goes to dbo.VratiKurs_fn as "XXX". Any other entry sends
        ' its ValutaID.
        If cboValuta.SelectedIndex = 0 Then
            Valuta = "XXX"
        Else
            Valuta = cboValuta.SelectedItem.ID
        End If

        strSQLTroskovi = ""
        ' F3A, F3B, F6 and MySort are placeholders that the loop below fills. F4 and F5 both start
        ' as POTRAZUJE, F7 is a constant, and F8 is POTRAZUJE run through dbo.VratiKurs_fn with
        ' the chosen currency. Posto comes from dbo.TroskoviProcenat_fn for the row's project,
        ' cost and document date.
        strSQLTroskovi = strSQLTroskovi & " SELECT dbo.tblTroskoviGrupe.TrosakGrupaEng AS GRUPA, dbo.tblGkMaster.OPISENG AS OPIS, 0.00 AS F3A, 0.00 AS F3B, dbo.tblGkMaster.POTRAZUJE AS F4,  " & vbCrLf
        strSQLTroskovi = strSQLTroskovi & " dbo.tblGkMaster.POTRAZUJE AS F5, N'' AS F6, 1.95583 AS F7, dbo.VratiKurs_fn(@Valuta, dbo.tblGkMaster.DATDOK, dbo.tblGkMaster.POTRAZUJE)  " & vbCrLf
        strSQLTroskovi = strSQLTroskovi & " AS F8, dbo.tblGkMaster.VNID + N'-' + CAST(dbo.tblGkMaster.NALOG AS nvarchar) AS F9, CAST(dbo.tblGkMaster.IzvorID AS nvarchar) AS Expr1,  " & vbCrLf
        strSQLTroskovi = strSQLTroskovi & " dbo.tblAktivnostiSub.SubActivnostID, dbo.tblAktivnostiSub.AktivnostID, dbo.tblTroskovi.TrosakID, dbo.tblTroskovi.TrosakGrupaID,  " & vbCrLf
        strSQLTroskovi = strSQLTroskovi & " dbo.tblGkMaster.ProjectID, dbo.tblGkMaster.IzvorID, dbo.TroskoviProcenat_fn(dbo.tblGkMaster.ProjectID, dbo.tblGkMaster.TrosakID,  " & vbCrLf
        strSQLTroskovi = strSQLTroskovi & " dbo.tblGkMaster.DATDOK) AS Posto, dbo.tblAktivnostiSub.SubAktivnostNazivENG, dbo.tblGkMaster.DATDOK, 1 AS RecNo, N'' AS MySort,  " & vbCrLf
        strSQLTroskovi = strSQLTroskovi & " dbo.tblGkMaster.DOK,  dbo.tblPartners.PartnerName " & vbCrLf
        strSQLTroskovi = strSQLTroskovi & " FROM dbo.tblGkMaster INNER JOIN " & vbCrLf
        strSQLTroskovi = strSQLTroskovi & " dbo.tblTroskovi ON dbo.tblGkMaster.TrosakID = dbo.tblTroskovi.TrosakID INNER JOIN " & vbCrLf
        strSQLTroskovi = strSQLTroskovi & " dbo.tblTroskoviGrupe ON dbo.tblTroskovi.TrosakGrupaID = dbo.tblTroskoviGrupe.TrosakGrupaID INNER JOIN " & vbCrLf
        strSQLTroskovi = strSQLTroskovi & " dbo.tblAktivnostiSub ON dbo.tblGkMaster.AktivnostID = dbo.tblAktivnostiSub.SubActivnostID INNER JOIN " & vbCrLf
        strSQLTroskovi = strSQLTroskovi & " dbo.tblAktivnosti ON dbo.tblAktivnostiSub.AktivnostID = dbo.tblAktivnosti.AktivnostID INNER JOIN " & vbCrLf
        strSQLTroskovi = strSQLTroskovi & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto INNER JOIN " & vbCrLf
        strSQLTroskovi = strSQLTroskovi & " dbo.tblPartners ON dbo.tblPartners.PartnerID=dbo.tblGkMaster.PartnerID "
        ' Rows are kept only when all of these hold: account type 3 or 4, TRANS 5 or 55, non-zero
        ' POTRAZUJE, a checked source, a date inside the range, and SOE equal to 0.
        strSQLTroskovi = strSQLTroskovi & " WHERE (dbo.tblKonta.KontoTypeID = 3 OR " & vbCrLf
        strSQLTroskovi = strSQLTroskovi & " dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.TRANS = 5 OR " & vbCrLf
        strSQLTroskovi = strSQLTroskovi & " dbo.tblGkMaster.TRANS = 55) AND (dbo.tblGkMaster.POTRAZUJE <> 0)  AND  " & vbCrLf
        strSQLTroskovi = strSQLTroskovi & " dbo.tblGkMaster.IzvorID IN (" & SelectedIzvori & ") AND (dbo.tblGkMaster.DATDOK BETWEEN @OdDat AND @DoDat)   " & vbCrLf
        strSQLTroskovi = strSQLTroskovi & " AND (dbo.tblGkMaster.SOE = 0) " & vbCrLf

        ' The project condition is added only for a real project. @ProjectID is still bound below
        ' on every run, and the text does not reference it when all projects are chosen.
        If cboProject.SelectedIndex > 0 Then
            strSQLTroskovi = strSQLTroskovi & " AND (dbo.tblGkMaster.ProjectID = @ProjectID) "
        End If

        myTrosakCommand = New SqlCommand(strSQLTroskovi, AppGetDB)
        myTrosakCommand.CommandType = CommandType.Text
        myTrosakCommand.CommandTimeout = gCommandTimeOut

        TrosakDataParam = New SqlParameter("@ProjectID", SqlDbType.NVarChar, 16)
        TrosakDataParam.Value = cboProject.SelectedItem.ID
        myTrosakCommand.Parameters.Add(TrosakDataParam)

        TrosakDataParam = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        TrosakDataParam.Value = txtOdDat.Text
        myTrosakCommand.Parameters.Add(TrosakDataParam)

        TrosakDataParam = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        TrosakDataParam.Value = txtDoDat.Text
        myTrosakCommand.Parameters.Add(TrosakDataParam)

        TrosakDataParam = New SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
        TrosakDataParam.Value = Valuta
        myTrosakCommand.Parameters.Add(TrosakDataParam)

        '-------------------------------------------------------------------

        Dim myTrosakAdapter As New SqlDataAdapter(myTrosakCommand)
        ' Fill puts the rows into the DataSet's first table, which the loop and OpenReport then
        ' use as Tables(0).
        myTrosakAdapter.Fill(TrosakTable)
        myTrosakAdapter.Dispose()
        myTrosakCommand.Dispose()

        ' For each row, F3A and F3B come from GetCum: the amounts booked before the period start
        ' for the same project, source, cost group and sub-activity. F3A is summed with "XXX" and
        ' F3B with the chosen currency. Each row therefore costs two more queries.
        For i = 0 To TrosakTable.Tables(0).Rows.Count - 1
            'F3A
            TrosakTable.Tables(0).Rows(i).Item("F3A") = GetCum(TrosakTable.Tables(0).Rows(i).Item("ProjectID"), _
                                                               TrosakTable.Tables(0).Rows(i).Item("IzvorID"), _
                                                               TrosakTable.Tables(0).Rows(i).Item("TrosakGrupaID"), _
                                                               TrosakTable.Tables(0).Rows(i).Item("SubActivnostID"), CDate(txtOdDat.Text), _
                                                               "XXX")

            'F3B
            TrosakTable.Tables(0).Rows(i).Item("F3B") = GetCum(TrosakTable.Tables(0).Rows(i).Item("ProjectID"), _
                                                               TrosakTable.Tables(0).Rows(i).Item("IzvorID"), _
                                                               TrosakTable.Tables(0).Rows(i).Item("TrosakGrupaID"), _
                                                               TrosakTable.Tables(0).Rows(i).Item("SubActivnostID"), CDate(txtOdDat.Text), _
                                                               Valuta)

            'F4
            If TrosakTable.Tables(0).Rows(i).Item("Posto") <> 0 Then
                ' When Posto is non-zero, F4 grosses F5 up by that percentage. For example, F5 500
                ' at Posto 80 gives 500 / 0.8 = 625. At zero, F4 keeps the POTRAZUJE it was
                ' selected with.
                TrosakTable.Tables(0).Rows(i).Item("F4") = TrosakTable.Tables(0).Rows(i).Item("F5") / (TrosakTable.Tables(0).Rows(i).Item("Posto") / 100)
            End If

            'F6
            TrosakTable.Tables(0).Rows(i).Item("F6") = FormatDateTime(TrosakTable.Tables(0).Rows(i).Item("DATDOK"), DateFormat.ShortDate)

            ' MySort takes the plain ledger description before OPIS is extended below, so sorting
            ' ignores the sub-activity and partner appended later.
            TrosakTable.Tables(0).Rows(i).Item("MySort") = TrosakTable.Tables(0).Rows(i).Item("OPIS")

            'F9
            TrosakTable.Tables(0).Rows(i).Item("F9") = TrosakTable.Tables(0).Rows(i).Item("F9") & "/" & TrosakTable.Tables(0).Rows(i).Item("DOK") _
                                                    & " (" & FormatNumber(TrosakTable.Tables(0).Rows(i).Item("Posto"), 2) & "%)"

            ' F9 above now reads voucher, number, document and percentage; for example VNID A,
            ' NALOG 12, DOK 77 and Posto 75 give "A-12/77 (75.00%)". OPIS then gains the
            ' sub-activity name and the partner, separated by commas.
            TrosakTable.Tables(0).Rows(i).Item("OPIS") = TrosakTable.Tables(0).Rows(i).Item("OPIS") & ", " & TrosakTable.Tables(0).Rows(i).Item("SubAktivnostNazivENG") _
                                                        & ", " & TrosakTable.Tables(0).Rows(i).Item("PartnerName")
        Next

        ' The report gets the DataSet plus the dates as typed, the project name and ID, the
        ' application and loan numbers and the currency text. The last four arguments are empty
        ' strings.
        OpenReport("DALDERIA_SS2_B", TrosakTable, txtOdDat.Text, txtDoDat.Text, cboProject.Text, txtApplicationNo.Text, txtLoanNo.Text, cboProject.SelectedItem.ID, cboValuta.Text, "", "", "", "")

        TrosakTable.Dispose()
    End Sub
    ''' <summary>
    ''' Sums POTRAZUJE, run through dbo.VratiKurs_fn in the given currency, over ledger rows that
    ''' match one project, source, cost group and sub-activity and are dated strictly before Datum.
    ''' It uses the same account-type and TRANS tests as the reports, with no SOE test. A sum over
    ''' no rows comes back as NULL and is turned into 0 by NullToNula.
    ''' </summary>
    Private Function GetCum(ByVal Projekat As Integer, ByVal Izvor As Integer, ByVal Kat As Integer, ByVal Akt As Integer, ByVal Datum As Date, Optional ByVal Valuta As String = "XXX") As Object
        Dim CumCommand As SqlCommand
        Dim DataParam As SqlParameter

        Dim MySQL As String

        GetCum = 0

        MySQL = "SELECT SUM(dbo.VratiKurs_fn(@Valuta, dbo.tblGkMaster.DATDOK,dbo.tblGkMaster.POTRAZUJE)) AS IZNOS "
        MySQL = MySQL & "FROM dbo.tblGkMaster INNER JOIN "
        MySQL = MySQL & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto INNER JOIN "
        MySQL = MySQL & " dbo.tblTroskovi ON dbo.tblGkMaster.TrosakID = dbo.tblTroskovi.TrosakID "
        MySQL = MySQL & "WHERE (dbo.tblKonta.KontoTypeID = 3 OR "
        MySQL = MySQL & " dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.TRANS = 5 OR "
        MySQL = MySQL & " dbo.tblGkMaster.TRANS = 55) AND "

        ' Projekat, Izvor, Kat and Akt are Integer, so only digits and a sign can reach the SQL text
        ' here.
        MySQL = MySQL & " (dbo.tblGkMaster.ProjectID = " & Projekat & ") AND "
        MySQL = MySQL & " (dbo.tblGkMaster.IzvorID = " & Izvor & ") AND "
        MySQL = MySQL & " (dbo.tblTroskovi.TrosakGrupaID = " & Kat & ") AND  "
        ' The ledger's AktivnostID is compared with the sub-activity ID, the same pairing as the
        ' join tblGkMaster.AktivnostID = SubActivnostID in the report query.
        MySQL = MySQL & " (dbo.tblGkMaster.AktivnostID = " & Akt & ") AND  "
        ' The bound is strict, so a row dated on the period start counts inside the period, not in
        ' this opening sum.
        MySQL = MySQL & " (dbo.tblGkMaster.DatDok<@Datum) "

        CumCommand = New SqlCommand(MySQL, AppGetDB)
        CumCommand.CommandType = CommandType.Text

        DataParam = New SqlParameter("@Datum", SqlDbType.SmallDateTime)
        DataParam.Value = Datum
        CumCommand.Parameters.Add(DataParam)

        DataParam = New SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
        DataParam.Value = Valuta
        CumCommand.Parameters.Add(DataParam)

        GetCum = NullToNula(CumCommand.ExecuteScalar)
        CumCommand.Dispose()
    End Function
    Private Sub DALDERIA_SS2_B_SIN()
        Dim ProcedureName As String

        Dim mySQLCommand As SqlCommand
        Dim Parametar As SqlParameter

        Dim DatasetDS As New DataSet

        Dim SelectedIzvori As String = ""

        Dim tmpDatatable As New DataTable
        Dim FinalTable As New DataTable
        Dim myDataHelper As New DataSetHelper

        Dim i As Integer = 0

        Cursor.Current = Cursors.WaitCursor

        '---------
        If txtOdDat.Text = "" Then
            txtOdDat.Text = "1/1/" & Year(Now)
            txtOdDat.Text = FormatDateTime(txtOdDat.Text, DateFormat.ShortDate)
        End If
        If txtDoDat.Text = "" Then
            txtDoDat.Text = Now
            txtDoDat.Text = FormatDateTime(txtDoDat.Text, DateFormat.ShortDate)
        End If
        '--------

        For i = 0 To LVIzvori.CheckedItems.Count - 1
            If i = 0 Then
                ' This list is only ever sent as a parameter: to both procedures and later to
                ' GetMinMaxDate.
                SelectedIzvori = LVIzvori.CheckedItems(i).Text
            Else
                SelectedIzvori = SelectedIzvori & "," & LVIzvori.CheckedItems(i).Text
            End If
        Next
        If SelectedIzvori = "" Then
            Cursor.Current = Cursors.Default
            Exit Sub
        End If

        ' Two procedures fill one table. DALDERIA_SS2_B_Sin_pre receives the project, the start
        ' date and the sources. DALDERIA_SS2_B_Sin also receives the end date.
        ProcedureName = "DALDERIA_SS2_B_Sin_pre"

        mySQLCommand = New SqlCommand(ProcedureName, AppGetDB)
        mySQLCommand.CommandType = CommandType.StoredProcedure
        mySQLCommand.CommandTimeout = gCommandTimeOut

        Parametar = New SqlParameter("@ProjectID", SqlDbType.NVarChar, 16)
        Parametar.Value = cboProject.SelectedItem.ID
        mySQLCommand.Parameters.Add(Parametar)

        Parametar = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        Parametar.Value = txtOdDat.Text
        mySQLCommand.Parameters.Add(Parametar)

        ' NizIzvora here is the raw comma-joined item text, not passed through CInt as in
        ' DALDERIA_SS2_B.
        Parametar = New SqlParameter("NizIzvora", SqlDbType.NVarChar, 4000)
        Parametar.Value = SelectedIzvori
        mySQLCommand.Parameters.Add(Parametar)

        Dim myDataAdapter As SqlDataAdapter = New SqlDataAdapter(mySQLCommand)
        myDataAdapter.Fill(tmpDatatable)

        myDataAdapter.Dispose()
        mySQLCommand.Dispose()

        ProcedureName = "DALDERIA_SS2_B_Sin"

        mySQLCommand = New SqlCommand(ProcedureName, AppGetDB)
        mySQLCommand.CommandType = CommandType.StoredProcedure
        mySQLCommand.CommandTimeout = gCommandTimeOut

        Parametar = New SqlParameter("@ProjectID", SqlDbType.NVarChar, 16)
        Parametar.Value = cboProject.SelectedItem.ID
        mySQLCommand.Parameters.Add(Parametar)

        Parametar = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        Parametar.Value = txtOdDat.Text
        mySQLCommand.Parameters.Add(Parametar)

        Parametar = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        Parametar.Value = txtDoDat.Text
        mySQLCommand.Parameters.Add(Parametar)

        Parametar = New SqlParameter("NizIzvora", SqlDbType.NVarChar, 4000)
        Parametar.Value = SelectedIzvori
        mySQLCommand.Parameters.Add(Parametar)

        myDataAdapter = New SqlDataAdapter(mySQLCommand)
        ' This second Fill appends to the rows DALDERIA_SS2_B_Sin_pre already put in tmpDatatable, so
        ' the table holds the opening rows followed by the period rows, and the loop below treats
        ' both sets alike.
        myDataAdapter.Fill(tmpDatatable)

        myDataAdapter.Dispose()
        mySQLCommand.Dispose()

        ' F3B is recomputed for every row from F3A, replacing whatever value the procedures
        ' returned.
        For i = 0 To tmpDatatable.Rows.Count - 1
            'F3
            If tmpDatatable.Rows(i).Item("F3A") = 0 Then
                tmpDatatable.Rows(i).Item("F3B") = 0
            Else
                ' F3B is F3A divided by 1.95583 and rounded to two places, the same divisor
                ' DALDERIA_Total uses to turn BAM into EUR. For example, F3A 1955.83 gives F3B
                ' 1000.00.
                tmpDatatable.Rows(i).Item("F3B") = FormatNumber(tmpDatatable.Rows(i).Item("F3A") / 1.95583, 2)
            End If

            'F4
            If tmpDatatable.Rows(i).Item("Posto") <> 0 Then
                ' Same gross-up as in DALDERIA_SS2_B. Rows with Posto 0 keep the F4 the procedure
                ' returned.
                tmpDatatable.Rows(i).Item("F4") = tmpDatatable.Rows(i).Item("F5") / (tmpDatatable.Rows(i).Item("Posto") / 100)
            End If

        Next

        ' Rows with equal RecNo, GRUPA, OPIS, F6, F9, MySort, SubActivnostID, TrosakGrupaID and
        ' Posto collapse into one, with F3A, F3B, F4, F5, F7 and F8 summed. Posto is part of the
        ' key, so the same line at two percentages stays split.
        FinalTable = myDataHelper.SelectGroupByInto("Destination", tmpDatatable, _
                                               "RecNo,GRUPA,OPIS,SUM(F3A) F3A,SUM(F3B) F3B, SUM(F4) F4," & _
                                               " SUM(F5) F5,F6,SUM(F7) F7,SUM(F8) F8,F9,MySort,SubActivnostID,TrosakGrupaID,Posto", "", _
                                               "RecNo,GRUPA,OPIS,F6,F9,MySort,SubActivnostID,TrosakGrupaID,Posto")

        For i = 0 To FinalTable.Rows.Count - 1
            ' A group whose summed F4 is zero is labelled "upto" the start date and sorted with
            ' prefix 0. Other groups get prefix 1 and their first and last document dates from
            ' GetMinMaxDate. For example, OPIS "Fuel" yields sort keys "0 Fuel" and "1 Fuel", so
            ' the opening line comes first.
            If FinalTable.Rows(i).Item("F4") = 0 Then
                FinalTable.Rows(i).Item("F6") = "upto " & FormatDateTime(txtOdDat.Text, DateFormat.ShortDate)
                FinalTable.Rows(i).Item("MySort") = "0 " & FinalTable.Rows(i).Item("OPIS")
            Else
                FinalTable.Rows(i).Item("F6") = GetMinMaxDate(cboProject.SelectedItem.ID, FinalTable.Rows(i).Item("SubActivnostID"), FinalTable.Rows(i).Item("TrosakGrupaID"), txtOdDat.Text, txtDoDat.Text, SelectedIzvori)
                FinalTable.Rows(i).Item("MySort") = "1 " & FinalTable.Rows(i).Item("OPIS")
            End If
        Next

        DatasetDS.Tables.Add(FinalTable)

        ' The report gets the grouped table inside its own DataSet, with the same header arguments
        ' as DALDERIA_SS2_B.
        OpenReport("DALDERIA_SS2_B_Sin", DatasetDS, txtOdDat.Text, txtDoDat.Text, cboProject.Text, txtApplicationNo.Text, txtLoanNo.Text, cboProject.SelectedItem.ID, cboValuta.Text, "", "", "", "")

        tmpDatatable.Dispose()
        FinalTable.Dispose()
        DatasetDS.Dispose()
    End Sub
    ''' <summary>
    ''' Finds the earliest and latest DATDOK in the period for one project pattern, source list,
    ''' cost group and sub-activity. It runs two TOP 1 queries with the same filter, one sorted
    ''' ascending and one descending. The result is "min-max" when the two differ, a single date
    ''' when they are equal, and empty when the first finds nothing.
    ''' </summary>
    Private Function GetMinMaxDate(ByVal ProjectID As String, ByVal AktivnostID As Integer, ByVal TrosakGrupaID As Integer, ByVal OdDat As Date, ByVal DoDat As Date, ByVal NizIzvora As String) As String
        GetMinMaxDate = ""

        Dim MySQL As String
        Dim myCommand As SqlCommand
        Dim myParam As SqlParameter

        Dim MinDate As String = ""
        Dim MaxDate As String = ""

        MySQL = "SELECT TOP 1 dbo.tblGkMaster.DATDOK AS MM "
        MySQL = MySQL & "FROM dbo.tblGkMaster INNER JOIN "
        MySQL = MySQL & " dbo.tblTroskovi ON dbo.tblGkMaster.TrosakID = dbo.tblTroskovi.TrosakID INNER JOIN "
        MySQL = MySQL & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        MySQL = MySQL & " WHERE (dbo.tblKonta.KontoTypeID = 3 OR "
        MySQL = MySQL & " dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.TRANS = 5 OR "
        ' @ProjectID is compared with LIKE, so the "%" all-projects ID matches any project here.
        MySQL = MySQL & " dbo.tblGkMaster.TRANS = 55) AND (dbo.tblGkMaster.POTRAZUJE <> 0) AND (CAST(dbo.tblGkMaster.ProjectID AS nvarchar) LIKE @ProjectID) AND  "
        ' The list and each ID are both wrapped in commas so only whole IDs match. For example,
        ' list "1,12" becomes ",1,12,": source 12 matches "%,12,%", while source 2 does not match
        ' "%,2,%".
        MySQL = MySQL & " (N',' + @NizIzvora + N',' LIKE N'%,' + CAST(dbo.tblGkMaster.IzvorID AS nvarchar) + N',%') AND (dbo.tblTroskovi.TrosakGrupaID = @TrosakGrupaID) AND  "
        MySQL = MySQL & " (dbo.tblGkMaster.AktivnostID = @AktivnostID) AND (dbo.tblGkMaster.DATDOK BETWEEN @OdDat AND @DoDat) "
        MySQL = MySQL & " ORDER BY dbo.tblGkMaster.DATDOK "

        myCommand = New SqlCommand(MySQL, AppGetDB)
        myCommand.CommandType = CommandType.Text

        myParam = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        myParam.Value = OdDat
        myCommand.Parameters.Add(myParam)

        myParam = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        myParam.Value = DoDat
        myCommand.Parameters.Add(myParam)

        myParam = New SqlParameter("@ProjectID", SqlDbType.NVarChar, 16)
        myParam.Value = ProjectID
        myCommand.Parameters.Add(myParam)

        myParam = New SqlParameter("NizIzvora", SqlDbType.NVarChar, 4000)
        myParam.Value = NizIzvora
        myCommand.Parameters.Add(myParam)

        myParam = New SqlParameter("TrosakGrupaID", SqlDbType.Int)
        myParam.Value = TrosakGrupaID
        myCommand.Parameters.Add(myParam)

        myParam = New SqlParameter("AktivnostID", SqlDbType.Int)
        myParam.Value = AktivnostID
        myCommand.Parameters.Add(myParam)

        MinDate = NullToPrazno(myCommand.ExecuteScalar)

        myCommand.Dispose()

        '----------------
        MySQL = "SELECT TOP 1 dbo.tblGkMaster.DATDOK AS MM "
        MySQL = MySQL & "FROM dbo.tblGkMaster INNER JOIN "
        MySQL = MySQL & " dbo.tblTroskovi ON dbo.tblGkMaster.TrosakID = dbo.tblTroskovi.TrosakID INNER JOIN "
        MySQL = MySQL & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        MySQL = MySQL & " WHERE (dbo.tblKonta.KontoTypeID = 3 OR "
        MySQL = MySQL & " dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.TRANS = 5 OR "
        MySQL = MySQL & " dbo.tblGkMaster.TRANS = 55) AND (dbo.tblGkMaster.POTRAZUJE <> 0) AND (CAST(dbo.tblGkMaster.ProjectID AS nvarchar) LIKE @ProjectID) AND  "
        MySQL = MySQL & " (N',' + @NizIzvora + N',' LIKE N'%,' + CAST(dbo.tblGkMaster.IzvorID AS nvarchar) + N',%') AND (dbo.tblTroskovi.TrosakGrupaID = @TrosakGrupaID) AND  "
        MySQL = MySQL & " (dbo.tblGkMaster.AktivnostID = @AktivnostID) AND (dbo.tblGkMaster.DATDOK BETWEEN @OdDat AND @DoDat) "
        MySQL = MySQL & " ORDER BY dbo.tblGkMaster.DATDOK DESC "

        myCommand = New SqlCommand(MySQL, AppGetDB)
        myCommand.CommandType = CommandType.Text

        myParam = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        myParam.Value = OdDat
        myCommand.Parameters.Add(myParam)

        myParam = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        myParam.Value = DoDat
        myCommand.Parameters.Add(myParam)

        myParam = New SqlParameter("@ProjectID", SqlDbType.NVarChar, 16)
        myParam.Value = ProjectID
        myCommand.Parameters.Add(myParam)

        myParam = New SqlParameter("NizIzvora", SqlDbType.NVarChar, 4000)
        myParam.Value = NizIzvora
        myCommand.Parameters.Add(myParam)

        myParam = New SqlParameter("TrosakGrupaID", SqlDbType.Int)
        myParam.Value = TrosakGrupaID
        myCommand.Parameters.Add(myParam)

        myParam = New SqlParameter("AktivnostID", SqlDbType.Int)
        myParam.Value = AktivnostID
        myCommand.Parameters.Add(myParam)

        MaxDate = NullToPrazno(myCommand.ExecuteScalar)
        myCommand.Dispose()

        ' MaxDate is only looked at when MinDate was found. One matching date returns that date
        ' alone; rows on two different days return both, joined by a hyphen.
        If MinDate <> "" Then
            If MinDate <> MaxDate Then
                GetMinMaxDate = MinDate & "-" & MaxDate
            Else
                GetMinMaxDate = MinDate
            End If
        End If
    End Function
    Private Sub DALDERIA_Total()
        Dim strSQLTroskovi As String

        Dim myTrosakCommand As SqlCommand
        Dim TrosakDataParam As SqlParameter

        Dim TrosakTable As New DataSet

        Dim SelectedIzvori As String = ""

        Dim i As Integer = 0

        Cursor.Current = Cursors.WaitCursor

        Dim PrintTextTemp As String = ""

        Dim DodajSum As Double = 0

        '---------
        If txtOdDat.Text = "" Then
            txtOdDat.Text = "1/1/" & Year(Now)
            txtOdDat.Text = FormatDateTime(txtOdDat.Text, DateFormat.ShortDate)
        End If
        If txtDoDat.Text = "" Then
            txtDoDat.Text = Now
            txtDoDat.Text = FormatDateTime(txtDoDat.Text, DateFormat.ShortDate)
        End If
        '--------

        For i = 0 To LVIzvori.CheckedItems.Count - 1
            If i = 0 Then
                SelectedIzvori = CStr(CInt(LVIzvori.CheckedItems(i).Text))
            Else
                SelectedIzvori = SelectedIzvori & "," & CStr(CInt(LVIzvori.CheckedItems(i).Text))
            End If
        Next
        If SelectedIzvori = "" Then
            Cursor.Current = Cursors.Default
            Exit Sub
        End If

        strSQLTroskovi = ""
        ' Totals per cost group and project. BAM sums POTRAZUJE, EUR sums each amount divided by
        ' 1.95583, and KURS carries that constant. The project test sits in HAVING with LIKE, so
        ' "%" yields one row per group per project, and groups whose sum is zero are dropped.
        strSQLTroskovi = strSQLTroskovi & "SELECT dbo.tblTroskoviGrupe.TrosakGrupaEng AS GRUPA, SUM(dbo.tblGkMaster.POTRAZUJE) AS BAM, 1.95583 AS KURS,  "
        strSQLTroskovi = strSQLTroskovi & " SUM(dbo.tblGkMaster.POTRAZUJE / 1.95583) AS EUR, dbo.tblGkMaster.ProjectID "
        strSQLTroskovi = strSQLTroskovi & " FROM dbo.tblGkMaster INNER JOIN "
        strSQLTroskovi = strSQLTroskovi & " dbo.tblTroskovi ON dbo.tblGkMaster.TrosakID = dbo.tblTroskovi.TrosakID INNER JOIN "
        strSQLTroskovi = strSQLTroskovi & " dbo.tblTroskoviGrupe ON dbo.tblTroskovi.TrosakGrupaID = dbo.tblTroskoviGrupe.TrosakGrupaID INNER JOIN "
        strSQLTroskovi = strSQLTroskovi & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        strSQLTroskovi = strSQLTroskovi & " WHERE (dbo.tblKonta.KontoTypeID = 3 OR "
        strSQLTroskovi = strSQLTroskovi & " dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.TRANS = 5 OR "
        strSQLTroskovi = strSQLTroskovi & " dbo.tblGkMaster.TRANS = 55) AND (dbo.tblGkMaster.DATDOK BETWEEN @OdDat AND @DoDat) "
        ' The source list is written into the text as CInt-checked numbers, the same way as in
        ' DALDERIA_SS2_B.
        strSQLTroskovi = strSQLTroskovi & " AND (dbo.tblGkMaster.IzvorID IN (" & SelectedIzvori & ")) "
        strSQLTroskovi = strSQLTroskovi & " GROUP BY dbo.tblTroskoviGrupe.TrosakGrupaEng, dbo.tblGkMaster.ProjectID "
        strSQLTroskovi = strSQLTroskovi & " HAVING (CAST(dbo.tblGkMaster.ProjectID AS nvarchar) LIKE @ProjectID) AND (SUM(dbo.tblGkMaster.POTRAZUJE) <> 0) "

        myTrosakCommand = New SqlCommand(strSQLTroskovi, AppGetDB)
        myTrosakCommand.CommandType = CommandType.Text
        myTrosakCommand.CommandTimeout = gCommandTimeOut

        TrosakDataParam = New SqlParameter("@ProjectID", SqlDbType.NVarChar, 16)
        TrosakDataParam.Value = cboProject.SelectedItem.ID
        myTrosakCommand.Parameters.Add(TrosakDataParam)

        TrosakDataParam = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        TrosakDataParam.Value = txtOdDat.Text
        myTrosakCommand.Parameters.Add(TrosakDataParam)

        TrosakDataParam = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        TrosakDataParam.Value = txtDoDat.Text
        myTrosakCommand.Parameters.Add(TrosakDataParam)

        TrosakDataParam = New SqlParameter("NizIzvora", SqlDbType.NVarChar, 4000)
        TrosakDataParam.Value = SelectedIzvori
        myTrosakCommand.Parameters.Add(TrosakDataParam)

        Dim myTrosakAdapter As New SqlDataAdapter(myTrosakCommand)
        myTrosakAdapter.Fill(TrosakTable)
        myTrosakAdapter.Dispose()
        myTrosakCommand.Dispose()

        For i = 0 To TrosakTable.Tables(0).Rows.Count - 1
            ' Each result row adds one text line: the group name, then its EUR sum to two places.
            PrintTextTemp = PrintTextTemp & TrosakTable.Tables(0).Rows(i).Item("GRUPA") & " EUR " _
                            & FormatNumber(TrosakTable.Tables(0).Rows(i).Item("EUR"), 2) & vbCrLf
            ' The running total is rounded to two places before each addition, while the current
            ' row's EUR is added unrounded. For example, 10.004 then 5.004 give 10.004 first, then
            ' 10.00 + 5.004 = 15.004, which the total line prints as 15.00.
            DodajSum = FormatNumber(DodajSum, 2) + TrosakTable.Tables(0).Rows(i).Item("EUR")
        Next

        PrintTextTemp = PrintTextTemp & "-------------------------------------------------" & vbCrLf

        PrintTextTemp = PrintTextTemp & "TOTAL EUR: " & FormatNumber(DodajSum, 2) & vbCrLf

        ' The finished text, group lines, a dash rule and the total, goes to MyNotePad instead of
        ' a report.
        MyNotePad(PrintTextTemp)
    End Sub
    ''' <summary>
    ''' Summary sheet from the DALDERIA_SS1_B procedure. No currency is passed to the report.
    ''' </summary>
    Private Sub DALDERIA_SS1_B()
        Dim ProcedureName As String

        Dim mySQLCommand As SqlCommand
        Dim Parametar As SqlParameter

        Dim DatasetDS As New DataSet

        Dim SelectedIzvori As String = ""

        Dim i As Integer = 0

        Cursor.Current = Cursors.WaitCursor

        '---------
        If txtOdDat.Text = "" Then
            txtOdDat.Text = "1/1/" & Year(Now)
            txtOdDat.Text = FormatDateTime(txtOdDat.Text, DateFormat.ShortDate)
        End If
        If txtDoDat.Text = "" Then
            txtDoDat.Text = Now
            txtDoDat.Text = FormatDateTime(txtDoDat.Text, DateFormat.ShortDate)
        End If
        '--------

        For i = 0 To LVIzvori.CheckedItems.Count - 1
            If i = 0 Then
                SelectedIzvori = LVIzvori.CheckedItems(i).Text
            Else
                SelectedIzvori = SelectedIzvori & "," & LVIzvori.CheckedItems(i).Text
            End If
        Next
        If SelectedIzvori = "" Then
            Cursor.Current = Cursors.Default
            Exit Sub
        End If

        ' A single procedure returns the rows. It receives the project ID (including "%"), the
        ' dates as typed and the raw comma-joined source text.
        ProcedureName = "DALDERIA_SS1_B"

        mySQLCommand = New SqlCommand(ProcedureName, AppGetDB)
        mySQLCommand.CommandType = CommandType.StoredProcedure
        mySQLCommand.CommandTimeout = gCommandTimeOut

        Parametar = New SqlParameter("@ProjectID", SqlDbType.NVarChar, 16)
        Parametar.Value = cboProject.SelectedItem.ID
        mySQLCommand.Parameters.Add(Parametar)

        Parametar = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        Parametar.Value = txtOdDat.Text
        mySQLCommand.Parameters.Add(Parametar)

        Parametar = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        Parametar.Value = txtDoDat.Text
        mySQLCommand.Parameters.Add(Parametar)

        Parametar = New SqlParameter("NizIzvora", SqlDbType.NVarChar, 4000)
        Parametar.Value = SelectedIzvori
        mySQLCommand.Parameters.Add(Parametar)

        Dim myDataAdapter As SqlDataAdapter = New SqlDataAdapter(mySQLCommand)
        myDataAdapter.Fill(DatasetDS)

        myDataAdapter.Dispose()
        mySQLCommand.Dispose()

        ' F7 is rebuilt as the country name and REF separated by " / ", with a missing country
        ' shown as empty text. F3 gains the document number and, in parentheses, its short date.
        For i = 0 To DatasetDS.Tables(0).Rows.Count - 1
            DatasetDS.Tables(0).Rows(i).Item("F7") = NullToPrazno(DatasetDS.Tables(0).Rows(i).Item("DrzavaNaziv")) _
             & " / " & DatasetDS.Tables(0).Rows(i).Item("REF")
            'F3
            DatasetDS.Tables(0).Rows(i).Item("F3") = DatasetDS.Tables(0).Rows(i).Item("F3") & " / " _
                        & DatasetDS.Tables(0).Rows(i).Item("DOK") & " (" _
                        & FormatDateTime(DatasetDS.Tables(0).Rows(i).Item("DATDOK"), DateFormat.ShortDate) & ")"
        Next

        OpenReport("DALDERIA_SS1_B", DatasetDS, txtOdDat.Text, txtDoDat.Text, cboProject.Text, txtApplicationNo.Text, txtLoanNo.Text, cboProject.SelectedItem.ID, "", "", "", "", "")

        DatasetDS.Dispose()
    End Sub
    ''' <summary>
    ''' byCat False takes GRUPA from the activity name and puts voucher and number into S10. byCat
    ''' True takes GRUPA from the cost-group name and puts a BAM amount into S10.
    ''' </summary>
    Private Sub OPEC_SOW(Optional ByVal byCat As Boolean = False)
        Dim strSQLTroskovi As String

        Dim myTrosakCommand As SqlCommand
        Dim TrosakDataParam As SqlParameter

        Dim TrosakTable As New DataSet

        Dim SelectedIzvori As String = ""

        Dim i As Integer = 0

        Dim Valuta As String = ""

        Cursor.Current = Cursors.WaitCursor

        '---------
        If txtOdDat.Text = "" Then
            txtOdDat.Text = "1/1/" & Year(Now)
            txtOdDat.Text = FormatDateTime(txtOdDat.Text, DateFormat.ShortDate)
        End If
        If txtDoDat.Text = "" Then
            txtDoDat.Text = Now
            txtDoDat.Text = FormatDateTime(txtDoDat.Text, DateFormat.ShortDate)
        End If
        '--------

        For i = 0 To LVIzvori.CheckedItems.Count - 1
            If i = 0 Then
                SelectedIzvori = CStr(CInt(LVIzvori.CheckedItems(i).Text))
            Else
                SelectedIzvori = SelectedIzvori & "," & CStr(CInt(LVIzvori.CheckedItems(i).Text))
            End If
        Next
        If SelectedIzvori = "" Then
            Cursor.Current = Cursors.Default
            Exit Sub
        End If

        If cboValuta.SelectedIndex = 0 Then
            Valuta = "XXX"
        Else
            Valuta = cboValuta.SelectedItem.ID
        End If

        strSQLTroskovi = ""
        strSQLTroskovi = strSQLTroskovi & "SELECT "

        If Not byCat Then
            strSQLTroskovi = strSQLTroskovi & " dbo.tblAktivnosti.AktivnostNazivENG AS GRUPA, "
        Else
            strSQLTroskovi = strSQLTroskovi & " dbo.tblTroskoviGrupe.TrosakgrupaENG AS GRUPA, "
        End If

        strSQLTroskovi = strSQLTroskovi & " dbo.tblGkMaster.OPISENG AS OPIS, dbo.tblGkMaster.POTRAZUJE AS F4,  " & vbCrLf
        strSQLTroskovi = strSQLTroskovi & " dbo.tblGkMaster.POTRAZUJE AS F5, N'' AS F6, 1.95583 AS F7, dbo.VratiKurs_fn(@Valuta, dbo.tblGkMaster.DATDOK, dbo.tblGkMaster.POTRAZUJE)  " & vbCrLf
        strSQLTroskovi = strSQLTroskovi & " AS F8, dbo.tblAktivnostiSub.SubAktivnostNazivENG AS F9, CAST(dbo.tblGkMaster.IzvorID AS nvarchar) AS Expr1,  " & vbCrLf
        strSQLTroskovi = strSQLTroskovi & " dbo.tblAktivnostiSub.SubActivnostID, dbo.tblAktivnostiSub.AktivnostID, dbo.tblTroskovi.TrosakID, dbo.tblTroskovi.TrosakGrupaID,  " & vbCrLf
        strSQLTroskovi = strSQLTroskovi & " dbo.tblGkMaster.ProjectID, dbo.tblGkMaster.IzvorID, dbo.TroskoviProcenat_fn(dbo.tblGkMaster.ProjectID, dbo.tblGkMaster.TrosakID,  " & vbCrLf
        strSQLTroskovi = strSQLTroskovi & " dbo.tblGkMaster.DATDOK) AS Posto, dbo.tblAktivnostiSub.SubAktivnostNazivENG, dbo.tblGkMaster.DATDOK, 1 AS RecNo, N'' AS MySort,  " & vbCrLf
        ' WBCode and SignedOn come from tblTenderi, and the partner columns from tblPartners,
        ' through left joins. Rows with no contract or partner are still kept, with nulls in those
        ' columns. S5, S6 and S10 start empty and are filled in the loop.
        strSQLTroskovi = strSQLTroskovi & " dbo.tblGkMaster.DOK, dbo.tblAktivnosti.AktivnostNazivENG, dbo.tblTenderi.WBCode, dbo.tblTenderi.SignedOn, " & vbCrLf
        strSQLTroskovi = strSQLTroskovi & " '' AS S5, '' AS S6, dbo.tblTroskovi.TrosakNazivENG AS S9, '' AS S10, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerAddress, "
        strSQLTroskovi = strSQLTroskovi & " dbo.tblGkMaster.VNID, dbo.tblGkMaster.NALOG, dbo.tblGkMaster.DATNALOG "
        strSQLTroskovi = strSQLTroskovi & " FROM dbo.tblGkMaster INNER JOIN " & vbCrLf
        strSQLTroskovi = strSQLTroskovi & " dbo.tblTroskovi ON dbo.tblGkMaster.TrosakID = dbo.tblTroskovi.TrosakID INNER JOIN " & vbCrLf
        strSQLTroskovi = strSQLTroskovi & " dbo.tblTroskoviGrupe ON dbo.tblTroskovi.TrosakGrupaID = dbo.tblTroskoviGrupe.TrosakGrupaID INNER JOIN " & vbCrLf
        strSQLTroskovi = strSQLTroskovi & " dbo.tblAktivnostiSub ON dbo.tblGkMaster.AktivnostID = dbo.tblAktivnostiSub.SubActivnostID INNER JOIN " & vbCrLf
        strSQLTroskovi = strSQLTroskovi & " dbo.tblAktivnosti ON dbo.tblAktivnostiSub.AktivnostID = dbo.tblAktivnosti.AktivnostID INNER JOIN " & vbCrLf
        strSQLTroskovi = strSQLTroskovi & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto " & vbCrLf
        strSQLTroskovi = strSQLTroskovi & " LEFT OUTER JOIN dbo.tblTenderi ON dbo.tblGkMaster.UgovorID = dbo.tblTenderi.TenderID "
        strSQLTroskovi = strSQLTroskovi & " LEFT OUTER JOIN dbo.tblPartners ON dbo.tblGkMaster.PartnerID = dbo.tblPartners.PartnerID "
        strSQLTroskovi = strSQLTroskovi & " WHERE (dbo.tblKonta.KontoTypeID = 3 OR " & vbCrLf
        strSQLTroskovi = strSQLTroskovi & " dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.TRANS = 5 OR " & vbCrLf
        strSQLTroskovi = strSQLTroskovi & " dbo.tblGkMaster.TRANS = 55) AND (dbo.tblGkMaster.POTRAZUJE <> 0)  AND  " & vbCrLf
        ' This query has no SOE test, unlike the one in DALDERIA_SS2_B. The project condition
        ' follows the same rule as there.
        strSQLTroskovi = strSQLTroskovi & " dbo.tblGkMaster.IzvorID IN (" & SelectedIzvori & ") AND (dbo.tblGkMaster.DATDOK BETWEEN @OdDat AND @DoDat)   "

        If cboProject.SelectedIndex > 0 Then
            strSQLTroskovi = strSQLTroskovi & " AND (dbo.tblGkMaster.ProjectID = @ProjectID) "
        End If

        myTrosakCommand = New SqlCommand(strSQLTroskovi, AppGetDB)
        myTrosakCommand.CommandType = CommandType.Text
        myTrosakCommand.CommandTimeout = gCommandTimeOut

        TrosakDataParam = New SqlParameter("@ProjectID", SqlDbType.NVarChar, 16)
        TrosakDataParam.Value = cboProject.SelectedItem.ID
        myTrosakCommand.Parameters.Add(TrosakDataParam)

        TrosakDataParam = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        TrosakDataParam.Value = txtOdDat.Text
        myTrosakCommand.Parameters.Add(TrosakDataParam)

        TrosakDataParam = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        TrosakDataParam.Value = txtDoDat.Text
        myTrosakCommand.Parameters.Add(TrosakDataParam)

        TrosakDataParam = New SqlParameter("NizIzvora", SqlDbType.NVarChar, 4000)
        TrosakDataParam.Value = SelectedIzvori
        myTrosakCommand.Parameters.Add(TrosakDataParam)

        TrosakDataParam = New SqlParameter("Valuta", SqlDbType.NVarChar, 4)
        TrosakDataParam.Value = Valuta
        myTrosakCommand.Parameters.Add(TrosakDataParam)

        Dim myTrosakAdapter As New SqlDataAdapter(myTrosakCommand)
        myTrosakAdapter.Fill(TrosakTable)
        myTrosakAdapter.Dispose()
        myTrosakCommand.Dispose()

        ' Here F4 is grossed up from F8, the amount already converted to the chosen currency,
        ' whereas DALDERIA_SS2_B grosses up the unconverted F5. For example, F8 300 at Posto 75 gives
        ' F4 400.
        For i = 0 To TrosakTable.Tables(0).Rows.Count - 1
            'F4
            TrosakTable.Tables(0).Rows(i).Item("F4") = TrosakTable.Tables(0).Rows(i).Item("F8") / (TrosakTable.Tables(0).Rows(i).Item("Posto") / 100)

            'F6
            TrosakTable.Tables(0).Rows(i).Item("F6") = FormatDateTime(TrosakTable.Tables(0).Rows(i).Item("DATDOK"), DateFormat.ShortDate)
            ' F6 and MySort both hold the short document date as text, so the sort key is that
            ' text rather than a date value.
            TrosakTable.Tables(0).Rows(i).Item("MySort") = FormatDateTime(TrosakTable.Tables(0).Rows(i).Item("DATDOK"), DateFormat.ShortDate)

            ' S5 shows the tender code and signing date when the row has a WBCode. Otherwise it
            ' shows the document number and document date.
            If NullToPrazno(TrosakTable.Tables(0).Rows(i).Item("WBCODE")) = "" Then
                TrosakTable.Tables(0).Rows(i).Item("S5") = NullToPrazno(TrosakTable.Tables(0).Rows(i).Item("DOK")) & " " & FormatDateTime(TrosakTable.Tables(0).Rows(i).Item("DATDOK"), DateFormat.ShortDate)
            Else
                TrosakTable.Tables(0).Rows(i).Item("S5") = NullToPrazno(TrosakTable.Tables(0).Rows(i).Item("WBCODE")) & " " & FormatDateTime(TrosakTable.Tables(0).Rows(i).Item("SIGNEDON"), DateFormat.ShortDate)
            End If

            TrosakTable.Tables(0).Rows(i).Item("S6") = NullToPrazno(TrosakTable.Tables(0).Rows(i).Item("PartnerName")) & " " & NullToPrazno(TrosakTable.Tables(0).Rows(i).Item("PartnerAddress"))

            ' In the category layout S10 turns F4 back into BAM. For example, F4 400 gives 400 ×
            ' 1.95583 = 782.332, shown as "BAM 782.33".
            If Not byCat Then
                TrosakTable.Tables(0).Rows(i).Item("S10") = NullToPrazno(TrosakTable.Tables(0).Rows(i).Item("VNID")) & " - " & NullToPrazno(TrosakTable.Tables(0).Rows(i).Item("NALOG"))
            Else
                TrosakTable.Tables(0).Rows(i).Item("S10") = "BAM " & FormatNumber(TrosakTable.Tables(0).Rows(i).Item("F4") * 1.95583D, 2)
            End If

        Next

        ' AcceptChanges marks every edited row as unchanged before the DataSet goes to the report.
        TrosakTable.AcceptChanges()

        ' byCat goes to the report as lower-case text, "true" or "false", in the extra argument
        ' slot after the currency.
        OpenReport("OPEC_SOW", TrosakTable, txtOdDat.Text, txtDoDat.Text, cboProject.Text, txtApplicationNo.Text, txtLoanNo.Text, cboProject.SelectedItem.ID, cboValuta.Text, byCat.ToString.ToLower, "", "", "")

        TrosakTable.Dispose()
    End Sub

End Class
