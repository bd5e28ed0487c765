' Lets the user pick a project and up to three grouping columns, then prints a report on that
' project's tenders. On load, captions are set from resources, LB is filled with the user's
' projects, and LV1–LV3 are filled with the same column choices for the selected project. Changing
' the project refills those three lists. Print runs in one of two modes, chosen by cbZajedno:
' either one tender query whose SUPER1–SUPER3 columns are filled row by row, or one stored
' procedure call given the chosen IDs. Each mode hands a one-table DataSet to
' modReports.OpenReport. Every query runs on the connection returned by modDatabase.AppGetDB.
Imports System.Data.SqlClient

Public Class UpitnaOstaliForm

    ''' <summary>
    ''' Loaded once when the form is constructed; GetOstaloTender returns it when a text-type value
    ''' is empty or null.
    ''' </summary>
    Private MyNijeDefinirano As String = JeziciStuff.LoadRes(226, -1)


    ''' <summary>
    ''' The order matters: PopulateLV reads LB's selection, so it must run after PopulateLB has
    ''' selected the first project.
    ''' </summary>
    Private Sub UpitnaOstaliForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Resursi()
        Call PopulateLB()
        Call PopulateLV()
    End Sub
    ''' <summary>
    ''' Three ID and name header pairs share one resource caption, suffixed 1, 2 and 3 so the three
    ''' grouping choices can be told apart.
    ''' </summary>
    Private Sub Resursi()
        Me.Text = JeziciStuff.LoadRes(180, -1) & " - " & JeziciStuff.LoadRes(160, -1)
        ' Escape now triggers cmdExit's click, so it plays the exit sound before closing, the same
        ' as clicking the button.
        Me.CancelButton = cmdExit
        cmdPrint.Text = JeziciStuff.LoadRes(44, 0)
        cmdExit.Text = JeziciStuff.LoadRes(22, 0)

        Me.ColumnHeader1.Text = "ID"
        Me.ColumnHeader2.Text = JeziciStuff.LoadRes(53, -1)


        Me.ColumnHeader3.Text = "ID"
        Me.ColumnHeader4.Text = JeziciStuff.LoadRes(313, -1) & " 1"
        Me.ColumnHeader5.Text = "ID"
        Me.ColumnHeader6.Text = JeziciStuff.LoadRes(313, -1) & " 2"
        Me.ColumnHeader7.Text = "ID"
        Me.ColumnHeader8.Text = JeziciStuff.LoadRes(313, -1) & " 3"


        Me.cbZajedno.Text = JeziciStuff.LoadRes(733, -1)
        Me.cbTenderi.Text = JeziciStuff.LoadRes(120, -1)

    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Call modPomocneFunkcije.Sviraj("IZLAZ")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Print always reads LV1.SelectedItems(0) without checking it, so this guard is what keeps
    ''' that from failing; LV2 and LV3 are checked inside Print only when their boxes are ticked.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        If LV1.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Call Print()
    End Sub
    ''' <summary>
    ''' Fills LB through the ProjectsFilter procedure for the current user. Each item's Text is the
    ''' ProjectID, which later queries use, and SubItems(1) is the short name, which Print passes to
    ''' the report.
    ''' </summary>
    Private Sub PopulateLB()
        Dim cmd As SqlCommand
        Dim param As SqlParameter
        Dim reader As SqlDataReader
        Dim item As ListViewItem

        cmd = New SqlCommand("ProjectsFilter", modDatabase.AppGetDB)
        cmd.CommandType = CommandType.StoredProcedure

        param = New SqlParameter("@UserID", SqlDbType.Int)
        param.Value = CurrentUser.UserID
        cmd.Parameters.Add(param)

        ' The command is disposed straight away while the reader stays open until the Close below.
        ' The connection is reused by the next query, and by default it allows only one open
        ' reader at a time.
        reader = cmd.ExecuteReader
        cmd.Dispose()

        LB.Items.Clear()

        Do While reader.Read

            item = New ListViewItem
            item.Text = reader.Item("ProjectID")
            ' NullToPrazno turns a null short name into text, so a project without one still gets
            ' a row.
            item.SubItems.Add(modPomocneFunkcije.NullToPrazno(reader.Item("ProjectShortName")))
            LB.Items.Add(item)

        Loop

        reader.Close()

        ' Selecting the first project gives PopulateLV something to load. With no projects,
        ' nothing is selected and PopulateLV clears the three lists.
        If LB.Items.Count > 0 Then
            LB.Items.Item(0).Selected = True
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds LV1–LV3 with identical contents. There are five fixed entries with negative IDs,
    ''' followed by the selected project's own types with their TipID.
    ''' </summary>
    Private Sub PopulateLV()
        Dim SQL As String = ""
        Dim ProjectID As Integer
        Dim cmd As SqlCommand
        Dim reader As SqlDataReader
        Dim item As ListViewItem

        ' Without a selected project there is nothing to offer, so stale choices from the previous
        ' project are removed.
        If LB.SelectedItems.Count = 0 Then
            Me.LV1.Items.Clear()
            Me.LV2.Items.Clear()
            Me.LV3.Items.Clear()
            Exit Sub
        End If

        ' Text holds the ProjectID written by PopulateLB, so the implicit conversion to Integer
        ' succeeds.
        ProjectID = LB.SelectedItems(0).Text


        SQL = "SELECT TipID, TipNazivEng, TipNazivLoc"
        SQL = SQL & " FROM dbo.tblTipDefinicije"
        SQL = SQL & " WHERE ProjectID=" & ProjectID

        cmd = New SqlCommand(SQL, modDatabase.AppGetDB)
        cmd.CommandType = CommandType.Text
        reader = cmd.ExecuteReader
        cmd.Dispose()

        Me.LV1.Items.Clear()
        Me.LV2.Items.Clear()
        Me.LV3.Items.Clear()

        ' Fixed entries carry a negative ID and a Tag naming a tblTenderi column. Print sends any
        ' negative ID to GetOsnovnoTender with that Tag; for example, choosing -2 looks up the
        ' tender's city through GradID. Clones are added because one ListViewItem cannot belong to
        ' two ListViews.
        item = New ListViewItem
        item.Text = -1
        item.Tag = "PartnerID"
        item.SubItems.Add(JeziciStuff.LoadRes(312, -1)) 'partner
        LV1.Items.Add(item)
        LV2.Items.Add(item.Clone)
        LV3.Items.Add(item.Clone)

        item = New ListViewItem
        item.Text = -2
        item.Tag = "GradID"
        item.SubItems.Add(JeziciStuff.LoadRes(311, -1)) 'grad
        LV1.Items.Add(item)
        LV2.Items.Add(item.Clone)
        LV3.Items.Add(item.Clone)

        item = New ListViewItem
        item.Text = -3
        item.Tag = "TrosakID"
        item.SubItems.Add(JeziciStuff.LoadRes(95, -1)) 'trosak
        LV1.Items.Add(item)
        LV2.Items.Add(item.Clone)
        LV3.Items.Add(item.Clone)

        item = New ListViewItem
        item.Text = -4
        item.Tag = "AktivnostID"
        item.SubItems.Add(JeziciStuff.LoadRes(96, -1)) 'aktivnost
        LV1.Items.Add(item)
        LV2.Items.Add(item.Clone)
        LV3.Items.Add(item.Clone)

        item = New ListViewItem
        item.Text = -5
        item.Tag = "TipUgovorID"
        item.SubItems.Add(JeziciStuff.LoadRes(260, -1)) 'tip ugovora
        LV1.Items.Add(item)
        LV2.Items.Add(item.Clone)
        LV3.Items.Add(item.Clone)


        ' Project-defined types get Tag "TipID" and their real TipID as Text. Print tells them
        ' apart from the fixed entries only by sign, so a TipID must be zero or more to reach
        ' GetOstaloTender.
        Do While reader.Read
            'ovdje nemoj proci osnovne
            item = New ListViewItem
            item.Text = reader.Item("TipID")
            item.Tag = "TipID"
            ' The caption column follows the user's language, matching how Print and the lookup
            ' functions choose ENG or LOC names.
            If CurrentUser.Language = "English" Then
                item.SubItems.Add(modPomocneFunkcije.NullToPrazno(reader.Item("TipNazivEng")))
            Else
                item.SubItems.Add(modPomocneFunkcije.NullToPrazno(reader.Item("TipNazivLoc")))
            End If
            LV1.Items.Add(item)
            LV2.Items.Add(item.Clone)
            LV3.Items.Add(item.Clone)

        Loop

        reader.Close()

        ' After every refill only the first grouping is active; the user must tick cb2 or cb3
        ' again to add more.
        cb1.Checked = True
        cb2.Checked = False
        cb3.Checked = False

        ' Five fixed entries are always added, so each list starts with the partner entry (-1)
        ' selected as its default.
        If LV1.Items.Count > 0 Then
            LV1.Items.Item(0).Selected = True
        End If
        If LV2.Items.Count > 0 Then
            LV2.Items.Item(0).Selected = True
        End If
        If LV3.Items.Count > 0 Then
            LV3.Items.Item(0).Selected = True
        End If

    End Sub
    ''' <summary>
    ''' Runs whenever the project selection changes, including when it is cleared, which empties the
    ''' lists.
    ''' </summary>
    Private Sub LB_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB.SelectedIndexChanged
        Call PopulateLV()

    End Sub

    Private Sub cbZajedno_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbZajedno.CheckedChanged

    End Sub
    ''' <summary>
    ''' The non-combined mode builds one row per tender and fills SUPER1–SUPER3 in code. The
    ''' combined mode lets the Faktura_DALDERIA procedure produce the rows from a list of type IDs.
    ''' </summary>
    Private Sub Print()
        Dim tendersDS As New DataSet
        Dim da As SqlDataAdapter
        Dim cmd As SqlCommand
        Dim param As SqlParameter

        Dim dt As New DataTable
        Dim strSQL As String = ""
        Dim i As Integer

        If cbZajedno.Checked = False Then
            If LB.SelectedItems.Count = 0 Then
                Exit Sub
            End If

            ' The loop below reads SelectedItems(0) of every ticked list, so a ticked list with
            ' nothing selected stops the print instead.
            If cb2.Checked Then
                If LV2.SelectedItems.Count = 0 Then Exit Sub
            End If
            If cb3.Checked Then
                If LV3.SelectedItems.Count = 0 Then Exit Sub
            End If

            Cursor.Current = Cursors.WaitCursor

            ' Contract report: only tenders with a SignedOn date are included. UGOVORENO is
            ' Ugovoreno plus Aneks, which is NULL in SQL if either is NULL. Invoiced and paid
            ' totals come from the two table functions, matched on UgovorID, and become 0 when a
            ' tender has no match. SUPER1–SUPER3 start as a single space and are overwritten
            ' below.
            If cbTenderi.Checked = False Then
                'uzmi sve ugovore s parnterima
                strSQL = strSQL & "SELECT dbo.tblTenderi.TenderID, N' '  AS SUPER1, N' ' AS SUPER2, N' ' AS SUPER3, dbo.tblTenderi.WBCode, dbo.tblTenderi.NazivEng,dbo.tblTenderi.NazivLoc, "
                strSQL = strSQL & "dbo.tblTenderi.Ugovoreno + dbo.tblTenderi.Aneks AS UGOVORENO, ISNULL(Tenderi_Fakture_fn.FAKTURIRANO, 0) AS FAKTURIRANO,  "
                strSQL = strSQL & "ISNULL(Tenderi_Placanja_fn.PLACENO, 0) AS PLACENO "
                strSQL = strSQL & "FROM "
                strSQL = strSQL & "dbo.tblTenderi LEFT OUTER JOIN "
                strSQL = strSQL & "dbo.Tenderi_Placanja_fn() Tenderi_Placanja_fn ON dbo.tblTenderi.TenderID = Tenderi_Placanja_fn.UgovorID LEFT OUTER JOIN "
                strSQL = strSQL & "dbo.Tenderi_Fakture_fn() Tenderi_Fakture_fn ON dbo.tblTenderi.TenderID = Tenderi_Fakture_fn.UgovorID "
                strSQL = strSQL & "WHERE  "
                strSQL = strSQL & "(NOT (dbo.tblTenderi.SignedOn IS NULL)) AND (dbo.tblTenderi.ProjectID = " & LB.SelectedItems(0).Text & ") "
            Else ' izvjjestaj o tenderima
                ' Tender report: all the project's tenders are included whether signed or not.
                ' TenderID stands in for WBCode, and PL_FOND is returned under the FAKTURIRANO
                ' name, so the report reads the same column names in both modes.
                strSQL = "SELECT     dbo.tblTenderi.TenderID, dbo.tblTenderi.TenderID AS WBCode, N' ' AS SUPER1, N' ' AS SUPER2, N' ' AS SUPER3, dbo.tblTenderi.NazivEng, dbo.tblTenderi.NazivLoc,  "
                strSQL = strSQL & "                      dbo.tblTenderi.Ugovoreno + dbo.tblTenderi.Aneks AS UGOVORENO, dbo.tblTenderi.PL_FOND AS FAKTURIRANO,  "
                strSQL = strSQL & "                      ISNULL(Tenderi_Placanja_fn.PLACENO, 0) AS PLACENO "
                strSQL = strSQL & "FROM         dbo.tblTenderi LEFT OUTER JOIN "
                strSQL = strSQL & "                      dbo.Tenderi_Placanja_fn() Tenderi_Placanja_fn ON dbo.tblTenderi.TenderID = Tenderi_Placanja_fn.UgovorID "
                strSQL = strSQL & "WHERE  "
                strSQL = strSQL & "(dbo.tblTenderi.ProjectID = " & LB.SelectedItems(0).Text & ") "
            End If

            cmd = New SqlCommand(strSQL, modDatabase.AppGetDB)
            cmd.CommandType = CommandType.Text

            da = New SqlDataAdapter(cmd)
            da.Fill(dt)
            da.Dispose()

            ' Each active grouping costs one extra query per row; for example, 40 tenders with all
            ' three lists ticked run 120 lookups.
            For i = 0 To dt.Rows.Count - 1
                'super1
                If CInt(LV1.SelectedItems(0).Text) < 0 Then ' uzmi sve ugovore sa partnerima..
                    ' The sign of the selected ID picks the lookup: negative fixed entries pass
                    ' their Tag (a column name), while project types pass their TipID.
                    dt.Rows(i).Item("SUPER1") = GetOsnovnoTender(dt.Rows(i).Item("TenderID"), LV1.SelectedItems(0).Tag)
                Else
                    dt.Rows(i).Item("SUPER1") = GetOstaloTender(dt.Rows(i).Item("TenderID"), LV1.SelectedItems(0).Text)
                End If
                'super2
                If cb2.Checked Then
                    If CInt(LV2.SelectedItems(0).Text) < 0 Then ' uzmi sve ugovore sa partnerima..
                        dt.Rows(i).Item("SUPER2") = GetOsnovnoTender(dt.Rows(i).Item("TenderID"), LV2.SelectedItems(0).Tag)
                    Else
                        dt.Rows(i).Item("SUPER2") = GetOstaloTender(dt.Rows(i).Item("TenderID"), LV2.SelectedItems(0).Text)
                    End If
                End If
                'super3
                If cb3.Checked Then
                    If CInt(LV3.SelectedItems(0).Text) < 0 Then ' uzmi sve ugovore sa partnerima..
                        dt.Rows(i).Item("SUPER3") = GetOsnovnoTender(dt.Rows(i).Item("TenderID"), LV3.SelectedItems(0).Tag)
                    Else
                        dt.Rows(i).Item("SUPER3") = GetOstaloTender(dt.Rows(i).Item("TenderID"), LV3.SelectedItems(0).Text)
                    End If
                End If

                ' The report reads only NazivEng, so for other languages the local name is copied
                ' into it.
                If CurrentUser.Language <> "English" Then
                    'zamjeni da bude ista kolona koju ja ocekujem u izvjestaju
                    dt.Rows(i).Item("NazivEng") = dt.Rows(i).Item("NazivLoc")
                End If

            Next


            tendersDS.Tables.Add(dt)

            ' The project's short name and the cb2, cb3 and cbTenderi flags go to the report along
            ' with the data.
            Call modReports.OpenReport("OstaliReport", tendersDS, LB.SelectedItems(0).SubItems(1).Text, cb2.Checked, cb3.Checked, cbTenderi.Checked, "", "", "", "", "", "", "")
            dt.Dispose()
            tendersDS.Dispose()
        Else
            ' Unlike the other branch, LB's selection is not checked here, yet LB.SelectedItems(0)
            ' is read below.
            If cb2.Checked Then
                If LV2.SelectedItems.Count = 0 Then Exit Sub
            End If
            If cb3.Checked Then
                If LV3.SelectedItems.Count = 0 Then Exit Sub
            End If

            Cursor.Current = Cursors.WaitCursor

            ' Builds a comma-separated ID list in list order; for example, LV1 on -1 and LV2 on 7
            ' with cb3 unticked gives "-1,7". Fixed negative IDs are sent as they are, alongside
            ' TipIDs.
            Dim NizTipova As String = ""

            NizTipova = LV1.SelectedItems(0).Text
            If cb2.Checked = True Then
                NizTipova = NizTipova & "," & LV2.SelectedItems(0).Text
            End If
            If cb3.Checked = True Then
                NizTipova = NizTipova & "," & LV3.SelectedItems(0).Text
            End If

            strSQL = "Faktura_DALDERIA"
            cmd = New SqlCommand(strSQL, modDatabase.AppGetDB)
            cmd.CommandType = CommandType.StoredProcedure

            param = New SqlParameter("@ProjectID", SqlDbType.Int)
            param.Value = LB.SelectedItems(0).Text
            cmd.Parameters.Add(param)

            param = New SqlParameter("@NIZTIPOVA", SqlDbType.NVarChar, 4000)
            param.Value = NizTipova
            cmd.Parameters.Add(param)

            da = New SqlDataAdapter(cmd)
            da.Fill(dt)

            ' TipType uses the same codes as GetOstaloTender: 0 copies Broj into Tekst, 1 keeps
            ' the text with null made empty, and 2 copies Datum. Any other code leaves Tekst
            ' untouched.
            For i = 0 To dt.Rows.Count - 1
                'super1
                Select Case dt.Rows(i).Item("TipType")
                    Case 0
                        dt.Rows(i).Item("Tekst") = dt.Rows(i).Item("Broj")
                    Case 1
                        dt.Rows(i).Item("Tekst") = modPomocneFunkcije.NullToPrazno(dt.Rows(i).Item("Tekst"))
                    Case 2
                        dt.Rows(i).Item("Tekst") = dt.Rows(i).Item("Datum")
                End Select
                ' An empty or null result, such as a type-0 row whose Broj is null, is shown as
                ' "<n/a>" so no cell is left blank.
                If modPomocneFunkcije.NullToPrazno(dt.Rows(i).Item("Tekst")) = "" Then dt.Rows(i).Item("Tekst") = "<n/a>"
            Next

            da.Dispose()

            tendersDS.Tables.Add(dt)

            Call modReports.OpenReport("Faktura_DALDERIA", tendersDS, LB.SelectedItems(0).SubItems(1).Text, "", "", "", "", "", "", "", "", "", "")
            dt.Dispose()
            tendersDS.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Returns the display name behind one fixed tblTenderi column, chosen by Polje from the list
    ''' item's Tag. Costs, activities and contract types use the ENG or LOC name column to match the
    ''' user's language.
    ''' </summary>
    Private Function GetOsnovnoTender(ByVal TenderID As Integer, ByVal Polje As String) As String
        Dim ret As String = ""
        Dim pitanje As String = ""
        Dim cmdOther As SqlCommand
        Dim drOther As SqlDataReader
        If Polje = "PartnerID" Then ' uzmi sve ugovore sa partnerima..
            pitanje = "SELECT dbo.tblPartners.PartnerName "
            pitanje = pitanje & "FROM dbo.tblTenderi INNER JOIN "
            pitanje = pitanje & "dbo.tblPartners ON dbo.tblTenderi.PartnerID = dbo.tblPartners.PartnerID "
            pitanje = pitanje & "WHERE dbo.tblTenderi.TenderID=" & TenderID
        ElseIf Polje = "GradID" Then
            pitanje = "SELECT dbo.tblGradovi.GradNaziv "
            pitanje = pitanje & "FROM dbo.tblTenderi INNER JOIN "
            pitanje = pitanje & "dbo.tblGradovi ON dbo.tblTenderi.GradID = dbo.tblGradovi.GradID "
            pitanje = pitanje & "WHERE dbo.tblTenderi.TenderID=" & TenderID

        ElseIf Polje = "TrosakID" Then
            If CurrentUser.Language = "English" Then
                pitanje = "SELECT dbo.tblTroskovi.TrosakNazivENG "
                pitanje = pitanje & "FROM dbo.tblTenderi INNER JOIN "
                pitanje = pitanje & " dbo.tblTroskovi ON dbo.tblTenderi.TrosakID = dbo.tblTroskovi.TrosakID "
                pitanje = pitanje & "WHERE dbo.tblTenderi.TenderID=" & TenderID
            Else
                pitanje = "SELECT dbo.tblTroskovi.TrosakNazivLOC "
                pitanje = pitanje & "FROM dbo.tblTenderi INNER JOIN "
                pitanje = pitanje & " dbo.tblTroskovi ON dbo.tblTenderi.TrosakID = dbo.tblTroskovi.TrosakID "
                pitanje = pitanje & "WHERE dbo.tblTenderi.TenderID=" & TenderID
            End If

        ElseIf Polje = "AktivnostID" Then
            If CurrentUser.Language = "English" Then
                pitanje = "SELECT dbo.tblAktivnostiSub.SubAktivnostNazivENG "
                pitanje = pitanje & "FROM dbo.tblTenderi INNER JOIN "
                pitanje = pitanje & "dbo.tblAktivnostiSub ON dbo.tblTenderi.AktivnostID = dbo.tblAktivnostiSub.SubActivnostID "
                pitanje = pitanje & "WHERE dbo.tblTenderi.TenderID=" & TenderID
            Else
                pitanje = "SELECT dbo.tblAktivnostiSub.SubAktivnostNazivLOC "
                pitanje = pitanje & "FROM dbo.tblTenderi INNER JOIN "
                pitanje = pitanje & "dbo.tblAktivnostiSub ON dbo.tblTenderi.AktivnostID = dbo.tblAktivnostiSub.SubActivnostID "
                pitanje = pitanje & "WHERE dbo.tblTenderi.TenderID=" & TenderID
            End If

        ElseIf Polje = "TipUgovorID" Then
            If CurrentUser.Language = "English" Then
                pitanje = "SELECT dbo.tblTipUgovora.TipUgovoraNazivEng "
                pitanje = pitanje & "FROM dbo.tblTenderi INNER JOIN "
                pitanje = pitanje & " dbo.tblTipUgovora ON dbo.tblTenderi.TipUgovorID = dbo.tblTipUgovora.TipUgovoraID "
                pitanje = pitanje & "WHERE dbo.tblTenderi.TenderID=" & TenderID
            Else
                pitanje = "SELECT dbo.tblTipUgovora.TipUgovoraNazivLoc "
                pitanje = pitanje & "FROM dbo.tblTenderi INNER JOIN "
                pitanje = pitanje & " dbo.tblTipUgovora ON dbo.tblTenderi.TipUgovorID = dbo.tblTipUgovora.TipUgovoraID "
                pitanje = pitanje & "WHERE dbo.tblTenderi.TenderID=" & TenderID
            End If
        End If

        ' Only one query runs per call; the string built above decides which lookup table is
        ' joined.
        cmdOther = New SqlCommand(pitanje, modDatabase.AppGetDB)
        drOther = cmdOther.ExecuteReader
        cmdOther.Dispose()

        ' If several rows come back, the last one wins. If there is no match, including a tender
        ' whose column is NULL (dropped by the INNER JOIN), the function returns "".
        Do While drOther.Read
            ret = drOther(0)
        Loop

        drOther.Close()

        Return ret

    End Function
    ''' <summary>
    ''' Returns one tender's value for a project-defined type. It joins tblTipPodaci for the value
    ''' and tblTipDefinicije for TipType, which says whether Broj, Tekst or Datum holds it.
    ''' </summary>
    Private Function GetOstaloTender(ByVal TenderID As Integer, ByVal Tip As Integer) As String
        Dim ret As String = ""
        Dim pitanje As String = ""
        Dim cmdOther As SqlCommand
        Dim drOther As SqlDataReader
        Dim Rez As Object

        pitanje = "SELECT dbo.tblTipPodaci.Broj, dbo.tblTipPodaci.Tekst, dbo.tblTipPodaci.Datum, dbo.tblTipDefinicije.TipType "
        pitanje = pitanje & "FROM dbo.tblTenderi INNER JOIN "
        pitanje = pitanje & "dbo.tblTipPodaci ON dbo.tblTenderi.TenderID = dbo.tblTipPodaci.TenderID INNER JOIN "
        pitanje = pitanje & "dbo.tblTipDefinicije ON dbo.tblTipPodaci.TipID = dbo.tblTipDefinicije.TipID "
        pitanje = pitanje & "WHERE dbo.tblTenderi.TenderID=" & TenderID
        pitanje = pitanje & " AND dbo.tblTipPodaci.TipID=" & Tip

        cmdOther = New SqlCommand(pitanje, modDatabase.AppGetDB)
        drOther = cmdOther.ExecuteReader
        cmdOther.Dispose()

        Do While drOther.Read()

            ' Rez is an Object, so the comparisons below with 0, 1 and 2 are resolved at run time
            ' against the database value.
            Rez = drOther("TipType")
            If Rez = 0 Then
                If modPomocneFunkcije.NullToPrazno(drOther("Broj")) = "" Then ' nedefinirano
                    ' A missing number shows as 0 with two decimals. A present one is formatted
                    ' the same way; for example, 1234.5 becomes 1234.50 with the current culture's
                    ' separators.
                    ret = FormatNumber(0, 2)
                Else
                    ret = FormatNumber(drOther("Broj"), 2)
                End If
            ElseIf Rez = 1 Then
                If modPomocneFunkcije.NullToPrazno(drOther("Tekst")) = "" Then ' nedefinirano
                    ' An empty text value shows the resource string loaded into MyNijeDefinirano,
                    ' not a blank.
                    ret = MyNijeDefinirano
                Else
                    ret = modPomocneFunkcije.NullToPrazno(drOther("Tekst"))
                End If
            ElseIf Rez = 2 Then
                ' An empty date stays blank; otherwise the value goes through VB's default
                ' Date-to-String conversion.
                If modPomocneFunkcije.NullToPrazno(drOther("Datum")) = "" Then ' nedefinirano
                    ret = ""
                Else
                    ret = drOther("Datum")
                End If
            End If
        Loop

        ' If no row matches this tender and type, or TipType is not 0, 1 or 2, ret stays "".
        drOther.Close()

        Return ret

    End Function

End Class
