Imports System.Data.SqlClient

''' <summary>
''' Builds an account statement for one ledger account picked in LVKonta and hands it to a report in
''' one of three shapes chosen by radio buttons. Loading fills the account list from tblKonta, eight
''' grouping fields, a currency combo with the home currency at index 0, a project combo with an
''' all-projects entry at index 0, and the period presets, and then fills any blank dates. The up
''' and down buttons reorder the grouping fields, and that order sets the grouping levels when
''' printing. PrintajAccount then builds one of three datasets: ledger lines for the synthetic or
''' analytic report, a single row of opening, period and closing sums for the 1-E statement, or
''' debit and credit totals per counter-account for the breakdown. Each dataset goes to OpenReport
''' together with the account and the period.
''' </summary>
Public Class UpitnaAccountForm

    ''' <summary>
    ''' This field is written and read only inside ReArange.
    ''' </summary>
    Private tmpNoviIndex As Integer = 0

    ''' <summary>
    ''' Defaults runs last and fills only date boxes that are still empty. Adding the presets to
    ''' cboDatum selects none of them, so no preset has filled the dates by the time Defaults runs.
    ''' </summary>
    Private Sub UpitnaAccountForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Resursi()
        PopulateLVKonta()
        PopulateLVGrupe()
        PopulateCBOValuta()
        PopulateCBOProject()
        PopulateCBODatum()
        Defaults()
    End Sub

    Private Sub Resursi()

        Me.CancelButton = cmdExit
        Me.Text = "Account Statement"
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)
        ColumnHeader1.Text = ""
        ColumnHeader2.Text = LoadRes(118, -1)
        ColumnHeader5.Text = LoadRes(71, -1)
        ColumnHeader3.Text = ""
        ' The "(Max 4)" limit matches the four slots, Jezik to Jezik4, that PrintajAccount fills
        ' from the checked grouping fields.
        ColumnHeader4.Text = LoadRes(119, -1) & " (Max 4)"
        lblOdDat.Text = LoadRes(223, -1) & ":"
        lblDoDat.Text = LoadRes(224, -1) & ":"
        lblValuta.Text = LoadRes(240, -1) & ":"


        rbsin.Text = LoadRes(291, -1)
        rbana.Text = LoadRes(292, -1)
        rb1e.Text = "Acc.Statement (1-E)"
        rbbreakdown.Text = "Breakdown (In and Out)"


        re1.Text = LoadRes(553, -1)
        re2.Text = LoadRes(554, -1)
        re3.Text = LoadRes(615, -1)


    End Sub

    ''' <summary>
    ''' Dates that were typed or taken from a preset are left alone. Only a blank box gets a value,
    ''' so calling this again before printing changes nothing once both boxes hold text.
    ''' </summary>
    Private Sub Defaults()
        If txtOdDat.Text = "" Then
            ' "1/1/" reads as 1 January whether the culture puts day or month first.
            ' FormatDateTime then rewrites it in the local short form.
            txtOdDat.Text = "1/1/" & gGodina
            txtOdDat.Text = FormatDateTime(txtOdDat.Text, DateFormat.ShortDate)
        End If
        If txtDoDat.Text = "" Then
            ' Only the short date form is kept, so once CDate parses it for a SmallDateTime
            ' parameter the end date is midnight at the start of today.
            txtDoDat.Text = FormatDateTime(Now(), DateFormat.ShortDate)
        End If
    End Sub

    ''' <summary>
    ''' Each item keeps the account code as its key and both language names, so the print branches
    ''' can read the code and either name from the selected item without going back to the database.
    ''' </summary>
    Private Sub PopulateLVKonta()

        Dim tmpCmd As SqlCommand
        Dim tmpRead As SqlDataReader
        Dim tmpItem As ListViewItem

        Cursor.Current = Cursors.WaitCursor

        ' Only accounts with KontoTypeID above 2 are offered.
        tmpCmd = New SqlCommand("SELECT * FROM dbo.tblKonta WHERE KontoTypeID>2 ORDER BY KONTO", AppGetDB)
        tmpCmd.CommandType = CommandType.Text
        tmpRead = tmpCmd.ExecuteReader
        ' Disposing the command here does not end the reader, which is read to the end below and
        ' closed once the loop finishes.
        tmpCmd.Dispose()

        LVKonta.Items.Clear()
        While tmpRead.Read
            tmpItem = New ListViewItem
            ' Text holds KONTO for the zero-width first column and is the value later sent as
            ' @Konto. SubItems(2) holds the name in the user's language, and SubItems(3), in the
            ' zero-width last column, holds the name in the other language. The report calls take
            ' both by index.
            tmpItem.Text = CStr(tmpRead("KONTO"))
            ' SubItems(1) repeats the code as the visible account-number column, apart from the
            ' hidden key held in Text.
            tmpItem.SubItems.Add(NullToPrazno(tmpRead("KONTO")))
            ' The language must match "English" exactly. Any other value takes KontoLoc as the
            ' shown name and KontoEng as the hidden one.
            If UserStuff.CurrentUser.Language = "English" Then
                tmpItem.SubItems.Add(NullToPrazno(tmpRead("KontoEng")))
            Else
                tmpItem.SubItems.Add(NullToPrazno(tmpRead("KontoLoc")))
            End If
            If UserStuff.CurrentUser.Language = "English" Then
                tmpItem.SubItems.Add(NullToPrazno(tmpRead("KontoLoc")))
            Else
                tmpItem.SubItems.Add(NullToPrazno(tmpRead("KontoEng")))
            End If
            tmpItem.Checked = False
            LVKonta.Items.Add(tmpItem)
        End While
        tmpRead.Close()
        ' Selecting the first account lets Print work without a click. With an empty table nothing
        ' is selected, and PrintajAccount then returns at its first check.
        If LVKonta.Items.Count > 0 Then LVKonta.Items(0).Selected = True

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Each item's Text is a column name of the ledger query and its subitem is the shown label.
    ''' The four items checked by default fill exactly the four Jezik slots, and the other four
    ''' start unchecked.
    ''' </summary>
    Private Sub PopulateLVGrupe()

        Dim tmpItem As ListViewItem

        LVGrupe.Items.Clear()
        tmpItem = New ListViewItem
        tmpItem.Text = "TransNaziv"
        tmpItem.SubItems.Add(LoadRes(94, -1))
        tmpItem.Checked = True
        LVGrupe.Items.Add(tmpItem)
        tmpItem = New ListViewItem
        tmpItem.Text = "Izvor"
        tmpItem.SubItems.Add(LoadRes(93, -1))
        tmpItem.Checked = True
        LVGrupe.Items.Add(tmpItem)
        tmpItem = New ListViewItem
        tmpItem.Text = "Trosak"
        tmpItem.SubItems.Add(LoadRes(95, -1))
        tmpItem.Checked = True
        LVGrupe.Items.Add(tmpItem)
        tmpItem = New ListViewItem
        tmpItem.Text = "Aktivnost"
        tmpItem.SubItems.Add(LoadRes(96, -1))
        tmpItem.Checked = True
        LVGrupe.Items.Add(tmpItem)
        tmpItem = New ListViewItem
        tmpItem.Text = "DatDok"
        tmpItem.SubItems.Add(LoadRes(90, -1))
        tmpItem.Checked = False
        LVGrupe.Items.Add(tmpItem)
        tmpItem = New ListViewItem
        tmpItem.Text = "ProjectShortName"
        tmpItem.SubItems.Add(LoadRes(53, -1))
        tmpItem.Checked = False
        LVGrupe.Items.Add(tmpItem)

        tmpItem = New ListViewItem
        tmpItem.Text = "ObrJed"
        tmpItem.SubItems.Add(LoadRes(538, -1))
        tmpItem.Checked = False
        LVGrupe.Items.Add(tmpItem)

        tmpItem = New ListViewItem
        tmpItem.Text = "Kategorija"
        tmpItem.SubItems.Add(LoadRes(588, -1))
        tmpItem.Checked = False
        LVGrupe.Items.Add(tmpItem)

        If LVGrupe.Items.Count > 0 Then LVGrupe.Items(0).Selected = True

    End Sub

    Private Sub PopulateCBOValuta()

        Dim tmpCBO As clsComboHolder


        cboValuta.Items.Clear()

        Dim CurTable As DataTable
        Dim i As Int16
        CurTable = New DataTable
        ' The empty table created above is replaced by the one GetValute returns. Its ValutaID
        ' column supplies both the ID and the text of every added entry.
        CurTable = GetValute()


        tmpCBO = New clsComboHolder
        ' The home currency must stay at index 0, because every branch of PrintajAccount tests
        ' SelectedIndex = 0 to mean no conversion.
        tmpCBO.ID = MojaFirma.Currency
        tmpCBO.Naziv = "<" & MojaFirma.Currency & ">"
        cboValuta.Items.Add(tmpCBO)

        For i = 0 To CurTable.Rows.Count - 1
            tmpCBO = New clsComboHolder
            tmpCBO.ID = CurTable.Rows(i)("ValutaID")
            tmpCBO.Naziv = CurTable.Rows(i)("ValutaID")
            cboValuta.Items.Add(tmpCBO)
        Next
        CurTable.Dispose()

        ' The home-currency entry added first makes the count at least 1, so index 0 is always
        ' selected after loading.
        If cboValuta.Items.Count > 0 Then cboValuta.SelectedIndex = 0

    End Sub

    Private Sub PopulateCBOProject()

        Dim tmpCmd As SqlCommand
        Dim tmpCBO As clsComboHolder
        Dim tmpRead As SqlDataReader
        Dim tmpPar As SqlParameter

        Cursor.Current = Cursors.WaitCursor

        cboProject.Items.Clear()

        tmpCBO = New clsComboHolder
        ' "%" marks the all-projects entry and must stay at index 0, because the queries test the
        ' index, not the ID.
        tmpCBO.ID = "%"
        tmpCBO.Naziv = LoadRes(183, -1)
        cboProject.Items.Add(tmpCBO)

        tmpCmd = New SqlCommand("ProjectsFilter", AppGetDB)
        tmpCmd.CommandType = CommandType.StoredProcedure

        tmpPar = New SqlParameter("@UserID", SqlDbType.Int)
        tmpPar.Value = gUserID
        tmpCmd.Parameters.Add(tmpPar)

        tmpRead = tmpCmd.ExecuteReader
        tmpCmd.Dispose()

        While tmpRead.Read
            tmpCBO = New clsComboHolder
            tmpCBO.ID = CStr(tmpRead("ProjectID"))
            tmpCBO.Naziv = NullToPrazno(tmpRead("ProjectShortName"))
            cboProject.Items.Add(tmpCBO)
        End While
        tmpRead.Close()

        ' Index 0 always exists because the all-projects entry is added before the reader loop,
        ' even when the procedure returns no rows.
        cboProject.SelectedIndex = 0

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub PopulateCBODatum()

        cboDatum.Items.Clear()

        ' The order of these entries must match the indices DatumiPrijedlog_Vrati expects, because
        ' cboDatum_SelectedIndexChanged passes the combo's SelectedIndex straight to it.
        cboDatum.Items.AddRange(DatumiPrijedlog_CBO)

    End Sub

    Private Sub cboDatum_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDatum.SelectedIndexChanged

        Dim SelectedIndex As Integer = cboDatum.SelectedIndex
        ' Argument 0 of DatumiPrijedlog_Vrati fills the start date and argument 1 fills the end
        ' date.
        txtOdDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(SelectedIndex, 0), DateFormat.ShortDate)
        txtDoDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(SelectedIndex, 1), DateFormat.ShortDate)

        ' Focus moves to Print, so a preset can be chosen and the report run with Enter.
        cmdPrint.Focus()

    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click

        Sviraj("IZLAZ")
        Me.Close()

    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        PrintajAccount()
    End Sub

    Private Sub cmdDown_Click(sender As Object, e As EventArgs) Handles cmdDown.Click

        ReArange(False)

    End Sub

    Private Sub cmdUp_Click(sender As Object, e As EventArgs) Handles cmdUp.Click

        ReArange(True)

    End Sub

    ''' <summary>
    ''' The selected item is removed and reinserted one place up or down. The bounds are kept by
    ''' LVGrupe_SelectedIndexChanged, which disables cmdUp on the first item and cmdDown on the
    ''' last. cmdUp starts disabled because the first item is selected at load.
    ''' </summary>
    Private Sub ReArange(IsUp As Boolean)

        Dim tmpIndex As Integer = 0
        Dim tmpItem As New ListViewItem

        If LVGrupe.SelectedItems.Count > 0 Then

            ' The same ListViewItem object is removed and reinserted, so its checked state goes
            ' with it and only its place in the order changes.
            tmpIndex = LVGrupe.SelectedItems(0).Index
            tmpItem = LVGrupe.SelectedItems(0)

            If IsUp Then
                ' Moving up from index 3 removes the item and puts it back at 2. Moving down uses
                ' index plus 1 after the removal. For example, with A B C D and B selected,
                ' removing B leaves A C D, and inserting at 2 gives A C B D.
                tmpNoviIndex = tmpIndex - 1
                LVGrupe.Items.RemoveAt(tmpIndex)
                LVGrupe.Items.Insert(tmpNoviIndex, tmpItem)
            Else
                tmpNoviIndex = tmpIndex + 1
                LVGrupe.Items.RemoveAt(tmpIndex)
                LVGrupe.Items.Insert(tmpNoviIndex, tmpItem)
            End If
            ' Focus goes back from the button to the list so the moved item keeps the keyboard
            ' focus and can be moved again at once.
            LVGrupe.Focus()
            LVGrupe.SelectedItems(0).Focused = True

        End If


    End Sub

    ''' <summary>
    ''' With nothing selected, both buttons keep their last state.
    ''' </summary>
    Private Sub LVGrupe_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LVGrupe.SelectedIndexChanged

        ' With the eight fixed items, index 0 disables only cmdUp, index 7 disables only cmdDown,
        ' and every index in between enables both buttons.
        If LVGrupe.SelectedItems.Count > 0 Then
            If LVGrupe.SelectedItems(0).Index = 0 Then
                cmdUp.Enabled = False
                cmdDown.Enabled = True
            ElseIf LVGrupe.SelectedItems(0).Index = LVGrupe.Items.Count - 1 Then
                cmdDown.Enabled = False
                cmdUp.Enabled = True
            Else
                cmdUp.Enabled = True
                cmdDown.Enabled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Every branch needs a selected account and dates that CDate can parse. The branches differ
    ''' only in the dataset they build and in the report name and text arguments passed to
    ''' OpenReport.
    ''' </summary>
    Private Sub PrintajAccount()

        If LVKonta.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Dim tmpSQLCmd As SqlCommand
        Dim tmpSQL As String
        Dim tmpDataAdapter As SqlDataAdapter
        Dim tmpDataSet As DataSet
        Dim tmpPar As SqlParameter
        Dim I As Integer
        Dim II As Integer

        ' Blank date boxes are refilled before CDate parses them, so printing with empty dates
        ' runs from 1 January of gGodina to today.
        Defaults()

        tmpDataSet = New DataSet
        Dim tmp1E As Integer
        tmp1E = 0
        Dim tmpBool1 As Boolean = False

        ' For this firm, every period filter below uses DATNALOG instead of DATDOK.
        If MojaFirma.ShortName.Trim = "BRITENEX" Then tmpBool1 = True

        ' rbsin and rbana share one detailed query and differ only in tmp1E. rb1e builds the
        ' summary row. Any other state, including rbbreakdown, falls through to the breakdown.
        If rbsin.Checked Or rbana.Checked Then

            ' With no grouping field checked, nothing is printed and no message is shown.
            If LVKonta.SelectedItems.Count = 0 Or LVGrupe.CheckedItems.Count = 0 Then Exit Sub

            ' tmp1E is passed to the report as "1" for rbana and "0" for rbsin.
            If rbana.Checked Then tmp1E = 1

            Cursor.Current = Cursors.WaitCursor

            ' Jezik starts as the language and is overwritten below by the first grouping value,
            ' so it doubles as grouping slot 1. The aliases are what the report sees: KONTO
            ' carries VNID, KONTOOPIS carries NALOG, NALOG carries the account and DATNALOG
            ' carries its English name.
            tmpSQL = "SELECT @Jezik AS Jezik, dbo.tblGkMaster.ID, dbo.tblGkMaster.VNID AS KONTO, dbo.tblGkMaster.NALOG AS KONTOOPIS, dbo.tblPartners.PartnerName, " & vbNewLine
            tmpSQL &= " dbo.tblProjects.ProjectShortName, dbo.tblGkMaster.DOK, dbo.tblGkMaster.DATDOK, dbo.tblGkMaster.VNID AS VNID, " & vbNewLine
            tmpSQL &= " dbo.tblGkMaster.KONTO AS NALOG, dbo.tblKonta.KontoEng AS DATNALOG, "

            ' re1 takes the amounts as booked. All three options give the amount columns the same
            ' names, DUGUJE and POTRAZUJE, so the report sees one shape whichever option is
            ' chosen.
            If re1.Checked Then
                tmpSQL &= " dbo.tblGkMaster.DUGUJE AS DUGUJE, "
                tmpSQL &= " dbo.tblGkMaster.POTRAZUJE AS POTRAZUJE, " & vbNewLine
            ElseIf re2.Checked Then
                ' The shared amount is percent / 100 * amount, and accounts of KontoTypeID 4 are
                ' always taken at 100. For example, a percent of 40 on a debit of 250 gives 100.
                tmpSQL &= " CASE WHEN dbo.tblKonta.KontoTypeID=4 THEN 100 ELSE dbo.TroskoviProcenat_fn(dbo.tblGkMaster.ProjectID,dbo.tblGkMaster.TrosakID,dbo.tblGkMaster.DATDOK) END / 100 * dbo.tblGkMaster.DUGUJE AS DUGUJE, "
                tmpSQL &= " CASE WHEN dbo.tblKonta.KontoTypeID=4 THEN 100 ELSE dbo.TroskoviProcenat_fn(dbo.tblGkMaster.ProjectID,dbo.tblGkMaster.TrosakID,dbo.tblGkMaster.DATDOK) END / 100 * dbo.tblGkMaster.POTRAZUJE AS POTRAZUJE, " & vbNewLine
            Else 'reverse
                ' The reverse version keeps the complement, 100 minus the percent, and accounts of
                ' KontoTypeID 4 fall to 0. For example, 40 percent on a debit of 250 leaves 150.
                tmpSQL &= " CASE WHEN dbo.tblKonta.KontoTypeID=4 THEN 0 ELSE 100 - dbo.TroskoviProcenat_fn(dbo.tblGkMaster.ProjectID,dbo.tblGkMaster.TrosakID,dbo.tblGkMaster.DATDOK) END / 100 * dbo.tblGkMaster.DUGUJE AS DUGUJE, "
                tmpSQL &= " CASE WHEN dbo.tblKonta.KontoTypeID=4 THEN 0 ELSE 100 - dbo.TroskoviProcenat_fn(dbo.tblGkMaster.ProjectID,dbo.tblGkMaster.TrosakID,dbo.tblGkMaster.DATDOK) END / 100 * dbo.tblGkMaster.POTRAZUJE AS POTRAZUJE, " & vbNewLine
            End If


            tmpSQL &= " CASE WHEN @Jezik = 'English' THEN VNEng ELSE VNLoc END AS VrstaNalogaOpis, " & vbNewLine
            tmpSQL &= " CASE WHEN @Jezik = 'English' THEN tblGKMaster.OpisEng ELSE tblGKMaster.OpisLoc END AS OpisKnjizenja, " & vbNewLine
            ' A transaction of type 3 gives text starting with 3 and a hyphen, followed by its
            ' name in the chosen language. Under SQL Server's default null handling, a TRANS with
            ' no tblTransakcije row makes the whole TransNaziv NULL.
            tmpSQL &= " CAST(dbo.tblGkMaster.TRANS AS nvarchar) " & vbNewLine
            tmpSQL &= " + N'-' + CASE WHEN @Jezik = 'English' THEN TransakcijaNazivEng ELSE TransakcijaNazivLoc END AS TransNaziv, " & vbNewLine
            tmpSQL &= " CASE WHEN @Jezik = 'English' THEN IzvorNazivEng ELSE IzvorNazivLoc END AS Izvor, " & vbNewLine
            tmpSQL &= " dbo.tblTenderi.WBCode + N' ' + CASE WHEN @Jezik = 'English' THEN NazivEng ELSE NazivLoc END AS Ugovor, " & vbNewLine
            tmpSQL &= " CASE WHEN @Jezik = 'English' THEN TrosakNazivEng ELSE TrosakNazivLoc END AS Trosak, " & vbNewLine
            ' Jezik2, Jezik3 and Jezik4 start as empty strings so they exist as writable columns
            ' in the filled table, and the grouping loop writes into them later.
            tmpSQL &= " CASE WHEN @Jezik = 'English' THEN SubAktivnostNazivEng ELSE SubAktivnostNazivLoc END AS Aktivnost, N'' AS Jezik2, N'' AS Jezik3, " & vbNewLine
            tmpSQL &= " N'' AS Jezik4, CASE WHEN @Jezik = 'English' THEN ObrJedEng ELSE ObrJedLoc END AS ObrJed, " & vbNewLine
            tmpSQL &= " CASE WHEN @Jezik = 'English' THEN TrosakGrupaEng ELSE TrosakGrupaLoc END AS Kategorija" & vbNewLine

            ' The RIGHT OUTER JOIN keeps ledger lines that have no cost or cost group. The INNER
            ' JOIN to tblObrJedinice, however, drops any ledger line whose ObrJedID has no match.
            tmpSQL &= " FROM dbo.tblTroskoviGrupe INNER JOIN " & vbNewLine
            tmpSQL &= " dbo.tblTroskovi ON dbo.tblTroskoviGrupe.TrosakGrupaID = dbo.tblTroskovi.TrosakGrupaID RIGHT OUTER JOIN " & vbNewLine
            tmpSQL &= " dbo.tblGkMaster INNER JOIN " & vbNewLine
            tmpSQL &= " dbo.tblObrJedinice ON dbo.tblGkMaster.ObrJedID = dbo.tblObrJedinice.ObrJedID LEFT OUTER JOIN " & vbNewLine
            tmpSQL &= " dbo.tblAktivnostiSub ON dbo.tblGkMaster.AktivnostID = dbo.tblAktivnostiSub.SubActivnostID ON " & vbNewLine
            tmpSQL &= " dbo.tblTroskovi.TrosakID = dbo.tblGkMaster.TrosakID LEFT OUTER JOIN " & vbNewLine
            tmpSQL &= " dbo.tblTenderi ON dbo.tblGkMaster.UgovorID = dbo.tblTenderi.TenderID LEFT OUTER JOIN " & vbNewLine
            tmpSQL &= " dbo.tblIzvori ON dbo.tblGkMaster.IzvorID = dbo.tblIzvori.IzvorID LEFT OUTER JOIN " & vbNewLine
            tmpSQL &= " dbo.tblTransakcije ON dbo.tblGkMaster.TRANS = dbo.tblTransakcije.TransakcijaID LEFT OUTER JOIN " & vbNewLine
            tmpSQL &= " dbo.tblVrsteNaloga ON dbo.tblGkMaster.VNID = dbo.tblVrsteNaloga.VNID LEFT OUTER JOIN " & vbNewLine
            tmpSQL &= " dbo.tblProjects ON dbo.tblGkMaster.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN " & vbNewLine
            tmpSQL &= " dbo.tblPartners ON dbo.tblGkMaster.PartnerID = dbo.tblPartners.PartnerID LEFT OUTER JOIN " & vbNewLine
            ' Because tblKonta is joined outer, a ledger line whose account has no tblKonta row
            ' still appears, with a NULL KontoTypeID. The re2 and re3 CASE expressions then take
            ' their ELSE branch for it.
            tmpSQL &= " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto " & vbNewLine

            ' The project combo plays no part in this query.
            tmpSQL &= " WHERE (dbo.tblGkMaster.KONTO = @Konto) "

            If Not tmpBool1 Then
                ' BETWEEN includes both ends, so lines dated on the start date or on the end date
                ' are both reported.
                tmpSQL &= " AND (dbo.tblGkMaster.DATDOK BETWEEN @OdDat And @DoDat) " & vbNewLine
            Else
                tmpSQL &= " AND (dbo.tblGkMaster.DATNALOG BETWEEN @OdDat And @DoDat) " & vbNewLine
            End If

            ' Lines are ordered by DATDOK, then by the transaction label built the same way as
            ' TransNaziv.
            tmpSQL &= " ORDER BY dbo.tblGkMaster.DATDOK, CAST(dbo.tblGkMaster.TRANS AS nvarchar) " & vbNewLine
            tmpSQL &= " + N'-' + CASE WHEN @Jezik = 'English' THEN TransakcijaNazivEng ELSE TransakcijaNazivLoc END"

            tmpSQLCmd = New SqlCommand(tmpSQL, AppGetDB)
            tmpSQLCmd.CommandType = CommandType.Text

            tmpPar = New SqlParameter("@Jezik", SqlDbType.NVarChar, 16)
            tmpPar.Value = UserStuff.CurrentUser.Language
            tmpSQLCmd.Parameters.Add(tmpPar)

            tmpPar = New SqlParameter("@Konto", SqlDbType.NVarChar, 16)
            tmpPar.Value = LVKonta.SelectedItems(0).Text
            tmpSQLCmd.Parameters.Add(tmpPar)

            tmpPar = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            ' CDate parses with the current culture, so text that is not a date throws before the
            ' query runs.
            tmpPar.Value = CDate(txtOdDat.Text)
            tmpSQLCmd.Parameters.Add(tmpPar)
            tmpPar = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
            tmpPar.Value = CDate(txtDoDat.Text)
            tmpSQLCmd.Parameters.Add(tmpPar)

            tmpDataAdapter = New SqlDataAdapter(tmpSQLCmd)
            ' Fill creates Tables(0) from the query. The loop below writes into its rows in memory
            ' only, and nothing is sent back to the database.
            tmpDataAdapter.Fill(tmpDataSet)
            tmpDataAdapter.Dispose()

            ' The currency ID is read once before the loop, and every row is converted into that
            ' same currency.
            Dim curValuta As String = cboValuta.SelectedItem.ID

            For I = 0 To tmpDataSet.Tables(0).Rows.Count - 1

                ' Index 0 is the home currency added first in PopulateCBOValuta, so amounts are
                ' converted only when another currency is chosen. Each row is converted separately
                ' at the rate for its DatDok.
                If cboValuta.SelectedIndex <> 0 Then
                    tmpDataSet.Tables(0).Rows(I)("Duguje") = GetKurs(curValuta, CDate(tmpDataSet.Tables(0).Rows(I)("DatDok")), CDbl(tmpDataSet.Tables(0).Rows(I)("Duguje")))
                    tmpDataSet.Tables(0).Rows(I)("Potrazuje") = GetKurs(curValuta, CDate(tmpDataSet.Tables(0).Rows(I)("DatDok")), CDbl(tmpDataSet.Tables(0).Rows(I)("Potrazuje")))
                End If

                ' CheckedItems follows the current order of LVGrupe, so moving an item up or down
                ' changes its grouping level. Only the first four checked fields are copied, into
                ' Jezik, Jezik2, Jezik3 and Jezik4. Any further checked field is not copied here,
                ' though the full count is still passed to the report.
                For II = 0 To LVGrupe.CheckedItems.Count - 1
                    ' For example, if only Izvor and DatDok are checked and Izvor stands above
                    ' DatDok, Jezik gets the source name for each row, Jezik2 gets the document
                    ' date, and Jezik3 and Jezik4 stay empty.
                    If (II + 1) = 1 Then
                        ' Each LVGrupe item's Text must name a column of the query above. DataRow
                        ' lookup by name falls back to a case-insensitive match, which is how
                        ' "DatDok" finds DATDOK.
                        tmpDataSet.Tables(0).Rows(I)("Jezik") = tmpDataSet.Tables(0).Rows(I)(LVGrupe.CheckedItems(II).Text)
                    End If
                    If (II + 1) = 2 Then
                        tmpDataSet.Tables(0).Rows(I)("Jezik2") = tmpDataSet.Tables(0).Rows(I)(LVGrupe.CheckedItems(II).Text)
                    End If
                    If (II + 1) = 3 Then
                        tmpDataSet.Tables(0).Rows(I)("Jezik3") = tmpDataSet.Tables(0).Rows(I)(LVGrupe.CheckedItems(II).Text)
                    End If
                    If (II + 1) = 4 Then
                        tmpDataSet.Tables(0).Rows(I)("Jezik4") = tmpDataSet.Tables(0).Rows(I)(LVGrupe.CheckedItems(II).Text)
                    End If
                Next

            Next


            ' The report receives the currency ID, the account, its name in the user's language,
            ' the number of checked grouping fields as text, and tmp1E.
            OpenReport("Account", tmpDataSet, cboValuta.SelectedItem.ID, LVKonta.SelectedItems(0).Text, LVKonta.SelectedItems(0).SubItems(2).Text, CStr(LVGrupe.CheckedItems.Count), CStr(tmp1E), "", "", "", "", "", "")

            tmpDataSet.Dispose()

        ElseIf rb1e.Checked Then
            '1E

            Cursor.Current = Cursors.WaitCursor

            ' The procedure only supplies the row shape handed to the report. Every figure in that
            ' row is filled by the scalar queries below.
            tmpSQL = "AccountStatement_1E_Dummy"

            tmpSQLCmd = New SqlCommand(tmpSQL, AppGetDB)
            tmpSQLCmd.CommandType = CommandType.StoredProcedure

            tmpDataAdapter = New SqlDataAdapter(tmpSQLCmd)
            ' The filled table must contain at least one row, because every figure below is
            ' written into row I.
            tmpDataAdapter.Fill(tmpDataSet)
            tmpDataAdapter.Dispose()


            Dim tmpPro, tmpKon, tmpVal As String

            tmpPro = ""
            ' The project text shown on the report is a fixed label for the all-projects entry, or
            ' the project label followed by the combo text when a single project is chosen.
            If cboProject.SelectedIndex = 0 Then
                tmpPro = LoadRes(821, -1)
            Else
                tmpPro = LoadRes(53, -1) & ": " & cboProject.Text
            End If
            tmpKon = ""
            ' SubItems(3) is the account name in the language the user is not using, and it is
            ' passed to the report as tmpKon.
            tmpKon = LVKonta.SelectedItems(0).SubItems(3).Text

            ' The home currency is sent to VratiKurs_fn as "XXX" rather than its code, and the
            ' breakdown branch does the same.
            If cboValuta.SelectedIndex = 0 Then
                tmpVal = "XXX"
            Else
                tmpVal = cboValuta.SelectedItem.ID
            End If

            ' F1 is the balance, debit minus credit, of everything before the start date.
            tmpSQL = "SELECT SUM(dbo.VratiKurs_fn(@Valuta, DATDOK, DUGUJE - POTRAZUJE)) AS IZNOS "
            tmpSQL &= "FROM dbo.tblGkMaster "
            tmpSQL &= "WHERE (KONTO = @Konto) "

            If Not tmpBool1 Then
                ' A strict less-than keeps lines dated on the start date out of the opening
                ' balance, so they are counted once, in the period sums. With the default start of
                ' 1 January, F1 holds everything booked in earlier years.
                tmpSQL &= " AND (DATDOK < @OdDat) "
            Else
                tmpSQL &= " AND (DATNALOG < @OdDat) "
            End If

            ' The "%" entry at index 0 means all projects. In that case the filter and its
            ' parameter are both left out, so "%" never reaches SQL.
            If cboProject.SelectedIndex <> 0 Then
                tmpSQL &= " AND (ProjectID = @ProjectID) "
            End If

            tmpSQLCmd = New SqlCommand(tmpSQL, AppGetDB)
            tmpSQLCmd.CommandType = CommandType.Text

            tmpPar = New SqlParameter("@Konto", SqlDbType.NVarChar, 16)
            tmpPar.Value = LVKonta.SelectedItems(0).Text
            tmpSQLCmd.Parameters.Add(tmpPar)

            tmpPar = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            tmpPar.Value = CDate(txtOdDat.Text)
            tmpSQLCmd.Parameters.Add(tmpPar)
            tmpPar = New SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
            tmpPar.Value = tmpVal
            tmpSQLCmd.Parameters.Add(tmpPar)

            If cboProject.SelectedIndex <> 0 Then
                tmpSQLCmd.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
            End If

            tmpDataSet.Tables(0).Rows(I)("F1") = NullToNula(tmpSQLCmd.ExecuteScalar())

            tmpSQLCmd.Dispose()

            'F2A
            tmpSQL = "SELECT     SUM(dbo.VratiKurs_fn(@Valuta, DATDOK, DUGUJE)) AS IZNOS "
            ' The three F2 parts sum the converted debits inside the period for transaction types
            ' 1, 3 and 11, one query per type. Each repeats the same account, date and project
            ' filters.
            tmpSQL &= "FROM         dbo.tblGkMaster "
            tmpSQL &= "WHERE     (KONTO = @Konto) "

            If Not tmpBool1 Then
                tmpSQL &= " AND (DATDOK BETWEEN @OdDat AND @DoDat) "
            Else
                tmpSQL &= " AND (DATNALOG BETWEEN @OdDat AND @DoDat) "
            End If

            ' Only this part filters on TRANS = 1. F2B and F2C differ from it only in the type
            ' number.
            tmpSQL &= " AND (TRANS = 1) "

            If cboProject.SelectedIndex <> 0 Then
                tmpSQL &= " AND (ProjectID = @ProjectID) "
            End If

            tmpSQLCmd = New SqlCommand(tmpSQL, AppGetDB)
            tmpSQLCmd.CommandType = CommandType.Text

            tmpPar = New SqlParameter("@Konto", SqlDbType.NVarChar, 16)
            tmpPar.Value = LVKonta.SelectedItems(0).Text
            tmpSQLCmd.Parameters.Add(tmpPar)

            tmpPar = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            tmpPar.Value = CDate(txtOdDat.Text)
            tmpSQLCmd.Parameters.Add(tmpPar)
            tmpPar = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
            tmpPar.Value = CDate(txtDoDat.Text)
            tmpSQLCmd.Parameters.Add(tmpPar)

            tmpPar = New SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
            tmpPar.Value = tmpVal
            tmpSQLCmd.Parameters.Add(tmpPar)

            If cboProject.SelectedIndex <> 0 Then
                tmpSQLCmd.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
            End If

            tmpDataSet.Tables(0).Rows(I)("F2A") = NullToNula(tmpSQLCmd.ExecuteScalar())

            tmpSQLCmd.Dispose()
            'F2B
            tmpSQL = "SELECT     SUM(dbo.VratiKurs_fn(@Valuta, DATDOK, DUGUJE)) AS IZNOS "
            tmpSQL &= "FROM         dbo.tblGkMaster "
            tmpSQL &= "WHERE     (KONTO = @Konto) "
            If Not tmpBool1 Then
                tmpSQL &= " AND (DATDOK BETWEEN @OdDat AND @DoDat) "
            Else
                tmpSQL &= " AND (DATNALOG BETWEEN @OdDat AND @DoDat) "
            End If
            tmpSQL &= " AND (TRANS = 3) "

            If cboProject.SelectedIndex <> 0 Then
                tmpSQL &= " AND (ProjectID = @ProjectID) "
            End If

            tmpSQLCmd = New SqlCommand(tmpSQL, AppGetDB)
            tmpSQLCmd.CommandType = CommandType.Text

            tmpPar = New SqlParameter("@Konto", SqlDbType.NVarChar, 16)
            tmpPar.Value = LVKonta.SelectedItems(0).Text
            tmpSQLCmd.Parameters.Add(tmpPar)

            tmpPar = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            tmpPar.Value = CDate(txtOdDat.Text)
            tmpSQLCmd.Parameters.Add(tmpPar)
            tmpPar = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
            tmpPar.Value = CDate(txtDoDat.Text)
            tmpSQLCmd.Parameters.Add(tmpPar)

            tmpPar = New SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
            tmpPar.Value = tmpVal
            tmpSQLCmd.Parameters.Add(tmpPar)

            If cboProject.SelectedIndex <> 0 Then
                tmpSQLCmd.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
            End If

            tmpDataSet.Tables(0).Rows(I)("F2B") = NullToNula(tmpSQLCmd.ExecuteScalar())

            tmpSQLCmd.Dispose()
            'F2C
            tmpSQL = "SELECT     SUM(dbo.VratiKurs_fn(@Valuta, DATDOK, DUGUJE)) AS IZNOS "
            tmpSQL &= "FROM         dbo.tblGkMaster "
            tmpSQL &= "WHERE     (KONTO = @Konto) "
            If Not tmpBool1 Then
                tmpSQL &= " AND (DATDOK BETWEEN @OdDat AND @DoDat) "
            Else
                tmpSQL &= " AND (DATNALOG BETWEEN @OdDat AND @DoDat) "
            End If
            tmpSQL &= " AND (TRANS = 11) "

            If cboProject.SelectedIndex <> 0 Then
                tmpSQL &= " AND (ProjectID = @ProjectID) "
            End If

            tmpSQLCmd = New SqlCommand(tmpSQL, AppGetDB)
            tmpSQLCmd.CommandType = CommandType.Text

            tmpPar = New SqlParameter("@Konto", SqlDbType.NVarChar, 16)
            tmpPar.Value = LVKonta.SelectedItems(0).Text
            tmpSQLCmd.Parameters.Add(tmpPar)

            tmpPar = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            tmpPar.Value = CDate(txtOdDat.Text)
            tmpSQLCmd.Parameters.Add(tmpPar)
            tmpPar = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
            tmpPar.Value = CDate(txtDoDat.Text)
            tmpSQLCmd.Parameters.Add(tmpPar)

            tmpPar = New SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
            tmpPar.Value = tmpVal
            tmpSQLCmd.Parameters.Add(tmpPar)

            If cboProject.SelectedIndex <> 0 Then
                tmpSQLCmd.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
            End If

            tmpDataSet.Tables(0).Rows(I)("F2C") = NullToNula(tmpSQLCmd.ExecuteScalar())

            ' F2 adds its three parts and F3 adds F1 to F2. For example, an opening balance of 500
            ' with parts of 100, 50 and 0 gives F2 = 150 and F3 = 650.
            tmpSQLCmd.Dispose()
            'F2
            tmpDataSet.Tables(0).Rows(I)("F2") = tmpDataSet.Tables(0).Rows(I)("F2A") + tmpDataSet.Tables(0).Rows(I)("F2B") + tmpDataSet.Tables(0).Rows(I)("F2C")
            'F3
            tmpDataSet.Tables(0).Rows(I)("F3") = tmpDataSet.Tables(0).Rows(I)("F1") + tmpDataSet.Tables(0).Rows(I)("F2")
            'F4A
            tmpSQL = "SELECT     SUM(dbo.VratiKurs_fn(@Valuta, DATDOK, POTRAZUJE)) AS IZNOS "
            ' The three F4 parts sum the converted credits inside the period for transaction types
            ' 5, 7 and 55, built the same way as the F2 parts but from POTRAZUJE.
            tmpSQL &= "FROM         dbo.tblGkMaster "
            tmpSQL &= "WHERE     (KONTO = @Konto) "
            If Not tmpBool1 Then
                tmpSQL &= " AND (DATDOK BETWEEN @OdDat AND @DoDat) "
            Else
                tmpSQL &= " AND (DATNALOG BETWEEN @OdDat AND @DoDat) "
            End If
            tmpSQL &= " AND (TRANS = 5) "

            If cboProject.SelectedIndex <> 0 Then
                tmpSQL &= " AND (ProjectID = @ProjectID) "
            End If

            tmpSQLCmd = New SqlCommand(tmpSQL, AppGetDB)
            tmpSQLCmd.CommandType = CommandType.Text

            tmpPar = New SqlParameter("@Konto", SqlDbType.NVarChar, 16)
            tmpPar.Value = LVKonta.SelectedItems(0).Text
            tmpSQLCmd.Parameters.Add(tmpPar)

            tmpPar = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            tmpPar.Value = CDate(txtOdDat.Text)
            tmpSQLCmd.Parameters.Add(tmpPar)
            tmpPar = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
            tmpPar.Value = CDate(txtDoDat.Text)
            tmpSQLCmd.Parameters.Add(tmpPar)

            tmpPar = New SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
            tmpPar.Value = tmpVal
            tmpSQLCmd.Parameters.Add(tmpPar)

            If cboProject.SelectedIndex <> 0 Then
                tmpSQLCmd.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
            End If

            tmpDataSet.Tables(0).Rows(I)("F4A") = NullToNula(tmpSQLCmd.ExecuteScalar())

            tmpSQLCmd.Dispose()
            'F4B
            tmpSQL = "SELECT     SUM(dbo.VratiKurs_fn(@Valuta, DATDOK, POTRAZUJE)) AS IZNOS "
            tmpSQL &= "FROM         dbo.tblGkMaster "
            tmpSQL &= "WHERE     (KONTO = @Konto) "
            If Not tmpBool1 Then
                tmpSQL &= " AND (DATDOK BETWEEN @OdDat AND @DoDat) "
            Else
                tmpSQL &= " AND (DATNALOG BETWEEN @OdDat AND @DoDat) "
            End If
            tmpSQL &= " AND (TRANS = 7) "

            If cboProject.SelectedIndex <> 0 Then
                tmpSQL &= " AND (ProjectID = @ProjectID) "
            End If

            tmpSQLCmd = New SqlCommand(tmpSQL, AppGetDB)
            tmpSQLCmd.CommandType = CommandType.Text

            tmpPar = New SqlParameter("@Konto", SqlDbType.NVarChar, 16)
            tmpPar.Value = LVKonta.SelectedItems(0).Text
            tmpSQLCmd.Parameters.Add(tmpPar)

            tmpPar = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            tmpPar.Value = CDate(txtOdDat.Text)
            tmpSQLCmd.Parameters.Add(tmpPar)
            tmpPar = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
            tmpPar.Value = CDate(txtDoDat.Text)
            tmpSQLCmd.Parameters.Add(tmpPar)

            tmpPar = New SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
            tmpPar.Value = tmpVal
            tmpSQLCmd.Parameters.Add(tmpPar)

            If cboProject.SelectedIndex <> 0 Then
                tmpSQLCmd.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
            End If

            tmpDataSet.Tables(0).Rows(I)("F4B") = NullToNula(tmpSQLCmd.ExecuteScalar())

            tmpSQLCmd.Dispose()
            'F4C
            tmpSQL = "SELECT     SUM(dbo.VratiKurs_fn(@Valuta, DATDOK, POTRAZUJE)) AS IZNOS "
            tmpSQL &= "FROM         dbo.tblGkMaster "
            tmpSQL &= "WHERE     (KONTO = @Konto) "
            If Not tmpBool1 Then
                tmpSQL &= " AND (DATDOK BETWEEN @OdDat AND @DoDat) "
            Else
                tmpSQL &= " AND (DATNALOG BETWEEN @OdDat AND @DoDat) "
            End If
            tmpSQL &= " AND (TRANS = 55) "

            If cboProject.SelectedIndex <> 0 Then
                tmpSQL &= " AND (ProjectID = @ProjectID) "
            End If

            tmpSQLCmd = New SqlCommand(tmpSQL, AppGetDB)
            tmpSQLCmd.CommandType = CommandType.Text

            tmpPar = New SqlParameter("@Konto", SqlDbType.NVarChar, 16)
            tmpPar.Value = LVKonta.SelectedItems(0).Text
            tmpSQLCmd.Parameters.Add(tmpPar)

            tmpPar = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            tmpPar.Value = CDate(txtOdDat.Text)
            tmpSQLCmd.Parameters.Add(tmpPar)
            tmpPar = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
            tmpPar.Value = CDate(txtDoDat.Text)
            tmpSQLCmd.Parameters.Add(tmpPar)

            tmpPar = New SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
            tmpPar.Value = tmpVal
            tmpSQLCmd.Parameters.Add(tmpPar)

            If cboProject.SelectedIndex <> 0 Then
                tmpSQLCmd.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
            End If

            tmpDataSet.Tables(0).Rows(I)("F4C") = NullToNula(tmpSQLCmd.ExecuteScalar())

            ' F4 is the sum of F4A, F4B and F4C. For example, credits of 40, 20 and 0 give 60.
            tmpSQLCmd.Dispose()
            'F4
            tmpDataSet.Tables(0).Rows(I)("F4") = tmpDataSet.Tables(0).Rows(I)("F4A") + tmpDataSet.Tables(0).Rows(I)("F4B") + tmpDataSet.Tables(0).Rows(I)("F4C")
            'F5
            tmpSQL = "SELECT SUM(dbo.VratiKurs_fn(@Valuta, DATDOK, DUGUJE - POTRAZUJE)) AS IZNOS "
            tmpSQL &= "FROM dbo.tblGkMaster "
            ' F5 is the closing balance: debit minus credit over every line up to and including
            ' the end date, whatever its transaction type. It is queried on its own rather than
            ' derived from F3 and F4. For example, a balance of 500 before the period, plus 150
            ' debits and 60 credits inside it, gives 590.
            tmpSQL &= "WHERE (KONTO = @Konto) AND (" & If(tmpBool1, "DATNALOG", "DATDOK") & " <= @DoDat) "
            If cboProject.SelectedIndex <> 0 Then
                tmpSQL &= " AND (ProjectID = @ProjectID) "
            End If

            tmpSQLCmd = New SqlCommand(tmpSQL, AppGetDB)
            tmpSQLCmd.CommandType = CommandType.Text

            tmpPar = New SqlParameter("@Konto", SqlDbType.NVarChar, 16)
            tmpPar.Value = LVKonta.SelectedItems(0).Text
            tmpSQLCmd.Parameters.Add(tmpPar)

            ' Only the end date is bound, because this query has no lower date bound.
            tmpPar = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
            tmpPar.Value = CDate(txtDoDat.Text)
            tmpSQLCmd.Parameters.Add(tmpPar)

            tmpPar = New SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
            tmpPar.Value = tmpVal
            tmpSQLCmd.Parameters.Add(tmpPar)

            If cboProject.SelectedIndex <> 0 Then
                tmpSQLCmd.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
            End If

            tmpDataSet.Tables(0).Rows(I)("F5") = NullToNula(tmpSQLCmd.ExecuteScalar())

            tmpSQLCmd.Dispose()
            'Report
            OpenReport("AccountStatement_1E", tmpDataSet, cboValuta.SelectedItem.ID, LVKonta.SelectedItems(0).Text, LVKonta.SelectedItems(0).SubItems(2).Text, txtOdDat.Text, txtDoDat.Text, tmpPro, tmpKon, "", "", "", "")

            tmpDataSet.Dispose()

        Else

            'breakdown
            Cursor.Current = Cursors.WaitCursor

            Dim projekt As String = ""
            ' The project text for this report comes from CheckProjectNazivKonto for the selected
            ' account, and cboProject plays no part in this branch.
            projekt = CheckProjectNazivKonto(LVKonta.SelectedItems(0).Text)
            Dim konto As String = ""
            konto = LVKonta.SelectedItems(0).SubItems(3).Text
            Dim valuta As String
            If cboValuta.SelectedIndex = 0 Then
                valuta = "XXX"
            Else
                valuta = cboValuta.SelectedItem.ID
            End If

            ' Lines are grouped by counter-account. DUG sums the type 3 debits and POT the type 7
            ' credits, both converted. PartnerID is fixed at 0 and PartnerName carries the English
            ' account name, and these are the column names handed to the breakdown report.
            tmpSQL = "SELECT 0 AS PartnerID, dbo.tblGkMaster.PROTUKONTO AS KONTO, dbo.tblKonta.KontoEng AS PartnerName, dbo.tblKonta.KontoLoc, " & vbNewLine
            ' For example, a counter-account with two type 3 lines of 100 and 50 and one type 7
            ' line of 30 gives DUG = 150 and POT = 30 in one output row. Lines of any other type
            ' add 0 to both sums.
            tmpSQL &= " SUM(CASE WHEN TRANS = 3 THEN dbo.VratiKurs_fn(@Valuta, dbo.tblGkMaster.DATDOK, dbo.tblGkMaster.DUGUJE) ELSE 0 END) AS DUG, " & vbNewLine
            tmpSQL &= " SUM(CASE WHEN TRANS = 7 THEN dbo.VratiKurs_fn(@Valuta, dbo.tblGkMaster.DATDOK, dbo.tblGkMaster.POTRAZUJE) ELSE 0 END) AS POT" & vbNewLine

            tmpSQL &= " FROM dbo.tblGkMaster LEFT OUTER JOIN " & vbNewLine
            ' The join is outer, so a counter-account with no tblKonta row still gets its own
            ' group, with NULL names.
            tmpSQL &= " dbo.tblKonta ON dbo.tblGkMaster.PROTUKONTO = dbo.tblKonta.Konto " & vbNewLine

            If Not tmpBool1 Then
                tmpSQL &= " WHERE (dbo.tblGkMaster.DATDOK BETWEEN @OdDat AND @DoDat) " & vbNewLine
            Else
                tmpSQL &= " WHERE (dbo.tblGkMaster.DATNALOG BETWEEN @OdDat AND @DoDat) " & vbNewLine
            End If

            ' The parentheses keep the account condition applied to both transaction types.
            ' Without them, TRANS = 3 rows of every account in the period would pass.
            tmpSQL &= " AND (dbo.tblGkMaster.TRANS = 3 OR " & vbNewLine
            tmpSQL &= " dbo.tblGkMaster.TRANS = 7) AND (dbo.tblGkMaster.KONTO = @Konto) " & vbNewLine
            ' KontoEng and KontoLoc must be in the GROUP BY because they are selected without an
            ' aggregate. Each counter-account has one tblKonta row, so this still yields one row
            ' per counter-account.
            tmpSQL &= " GROUP BY dbo.tblGkMaster.PROTUKONTO, dbo.tblKonta.KontoEng, dbo.tblKonta.KontoLoc" & vbNewLine

            tmpSQLCmd = New SqlCommand(tmpSQL, AppGetDB)
            tmpSQLCmd.CommandType = CommandType.Text

            tmpPar = New SqlParameter("@Konto", SqlDbType.NVarChar, 16)
            tmpPar.Value = LVKonta.SelectedItems(0).Text
            tmpSQLCmd.Parameters.Add(tmpPar)

            tmpPar = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            tmpPar.Value = CDate(txtOdDat.Text)
            tmpSQLCmd.Parameters.Add(tmpPar)
            tmpPar = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
            tmpPar.Value = CDate(txtDoDat.Text)
            tmpSQLCmd.Parameters.Add(tmpPar)

            tmpPar = New SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
            tmpPar.Value = valuta
            tmpSQLCmd.Parameters.Add(tmpPar)

            tmpDataAdapter = New SqlDataAdapter(tmpSQLCmd)
            ' The grouped rows go to the report unchanged, with no further work on them here.
            tmpDataAdapter.Fill(tmpDataSet)
            tmpDataAdapter.Dispose()
            tmpSQLCmd.Dispose()

            ' konto is the account name in the other language, taken from the hidden column.
            OpenReport("AccountStatement_BreakDown", tmpDataSet, cboValuta.SelectedItem.ID, LVKonta.SelectedItems(0).Text, LVKonta.SelectedItems(0).SubItems(2).Text, txtOdDat.Text, txtDoDat.Text, projekt, konto, "", "", "", "")

            tmpDataSet.Dispose()

        End If

    End Sub

End Class
