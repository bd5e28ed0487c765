' Lists the current user's time entries and lets the user add, edit, delete and print them,
' reading and writing SQL Server data through the connection returned by AppGetDB. On load,
' captions are set, then the project and work-type combos are filled, then the entry list and the
' activity list. Lock switches the form between browse mode (LV shown) and edit mode (PN shown),
' and cmdPrint and cmdExit change role with it: Print becomes Save, and closing becomes leaving
' edit mode. lblCode carries the ID of the entry being edited, with "-1" marking a new one, and
' Save uses it to pick the insert or update procedure.
Imports System.Data.SqlClient

Public Class EvidencijaForm
    ''' <summary>
    ''' The order matters: PopulateLVAAktivnost filters on cboProject, so the project combo must be
    ''' filled before the activity list is built.
    ''' </summary>
    Private Sub EvidencijaForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Resursi()
        Call PopulateCBOProject()
        Call PopulateCBOVrstaRada()
        Call PopulateLV()
        Call PopulateLVAAktivnost()
    End Sub

    Private Sub OvaForma_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case (Keys.F1) : Call CallHelp(0, Me)
        End Select
    End Sub

    ''' <summary>
    ''' Headers 1–7 line up with the seven columns PopulateLV fills (ID, Dan value, date, project,
    ''' activity, hours, work type). Headers 8–11 line up with the four columns PopulateLVAAktivnost
    ''' fills, and the blank header sits over the activity ID.
    ''' </summary>
    Private Sub Resursi()
        Me.Text = LoadRes(373)
        ' With cmdExit as CancelButton, Escape runs cmdExit_Click. In edit mode that leaves edit
        ' mode without saving; in browse mode it closes the form.
        Me.CancelButton = cmdExit

        ColumnHeader1.Text = "ID"
        ColumnHeader2.Text = LoadRes(376)
        ColumnHeader3.Text = LoadRes(90)
        ColumnHeader4.Text = LoadRes(53)


        ColumnHeader5.Text = LoadRes(96)
        ColumnHeader6.Text = LoadRes(377)
        ColumnHeader7.Text = LoadRes(378)

        ColumnHeader8.Text = ""
        ColumnHeader9.Text = LoadRes(53)
        ColumnHeader10.Text = LoadRes(96) & " (Local)"
        ColumnHeader11.Text = LoadRes(96) & " (English)"

        cmdNew.Text = LoadRes(41, BabelFiles.Buttons)
        cmdModify.Text = LoadRes(42, BabelFiles.Buttons)
        cmdDelete.Text = LoadRes(43, BabelFiles.Buttons)
        cmdPrint.Text = LoadRes(44, BabelFiles.Buttons)
        cmdExit.Text = LoadRes(22, BabelFiles.Buttons)

        lblProject.Text = LoadRes(53) & ":"
        lblVrstaRada.Text = LoadRes(378) & ":"
        lblDatum.Text = LoadRes(90) & ":"
        lblAktivnost.Text = LoadRes(96) & ":"
        lblSati.Text = LoadRes(377) & ":"
        lblNapomena.Text = LoadRes(167) & ":"

        cbGrupe.Text = LoadRes(386)
    End Sub

    ''' <summary>
    ''' Rebuilds the grouped entry list in three passes. Day groups come first, tagged "T|date", for
    ''' the current year and month. Month groups come next, tagged "M|year|month". Finally every
    ''' entry is loaded and attached to the first group whose tag matches it. Because day groups are
    ''' added first, an entry in the current month lands in its day group rather than in a month
    ''' group.
    ''' </summary>
    Private Sub PopulateLV()
        Cursor.Current = Cursors.WaitCursor

        ' Groups are cleared before they are rebuilt. The items are cleared further down, after
        ' both group queries have run.
        LV.Groups.Clear()

        Dim cmd1 As SqlCommand
        Dim p1 As SqlParameter
        Dim dr1 As SqlDataReader
        Dim Itm As ListViewItem

        Dim Grp As ListViewGroup

        Dim sKljuc As String = ""
        Dim varrkljuca() As String

        'Korekcija Pocetka
        cmd1 = New SqlCommand("EvidencijaLVGrupe1", AppGetDB())
        cmd1.CommandType = CommandType.StoredProcedure

        p1 = New SqlParameter("@ZaposleniID", SqlDbType.Int)
        p1.Value = gUserID : cmd1.Parameters.Add(p1)

        p1 = New SqlParameter("@Godina", SqlDbType.Int)
        p1.Value = Year(Now()) : cmd1.Parameters.Add(p1)

        p1 = New SqlParameter("@Mjesec", SqlDbType.Int)
        p1.Value = Month(Now) : cmd1.Parameters.Add(p1)

        dr1 = cmd1.ExecuteReader()
        ' Disposing the command does not close the reader. Each reader is closed explicitly after
        ' its loop, before the next command is executed.
        cmd1.Dispose()

        While dr1.Read
            ' The group header is the Dan value, the date and the total hours in parentheses, for
            ' example "<Dan>, <date> (8)".
            sKljuc = Dan(dr1("DATUM")) & ", " & dr1("DATUM") & " (" & dr1("UkSati") & ")"
            Grp = New ListViewGroup(sKljuc, HorizontalAlignment.Left)
            Grp.Tag = "T|" & dr1("DATUM")
            LV.Groups.Add(Grp)
        End While

        dr1.Close()

        cmd1 = New SqlCommand("EvidencijaLVGrupe2", AppGetDB())
        cmd1.CommandType = CommandType.StoredProcedure

        p1 = New SqlParameter("@ZaposleniID", SqlDbType.Int)
        p1.Value = gUserID : cmd1.Parameters.Add(p1)

        p1 = New SqlParameter("@TekGodina", SqlDbType.Int)
        ' Year and month are packed into one integer as year*100+month. The month fills the last
        ' two digits (month 7 gives ...07), so numeric order matches calendar order.
        p1.Value = Year(Now()) * 100 + Month(Now) : cmd1.Parameters.Add(p1)

        dr1 = cmd1.ExecuteReader()
        cmd1.Dispose()

        While dr1.Read
            sKljuc = Mjesec(dr1("Mjesec")) & ", " & dr1("Godina") & " (" & dr1("UkSati") & ")"
            Grp = New ListViewGroup(sKljuc, HorizontalAlignment.Left)
            Grp.Tag = "M|" & dr1("Godina") & "|" & dr1("Mjesec")
            LV.Groups.Add(Grp)
        End While

        dr1.Close()


        cmd1 = New SqlCommand("EvidencijaLV", AppGetDB())
        cmd1.CommandType = CommandType.StoredProcedure

        p1 = New SqlParameter("@ZaposleniID", SqlDbType.Int)
        p1.Value = gUserID : cmd1.Parameters.Add(p1)

        dr1 = cmd1.ExecuteReader()
        cmd1.Dispose()

        LV.Items.Clear()
        While dr1.Read
            Itm = New ListViewItem
            Itm.Text = dr1("ID")
            Itm.SubItems.Add(Dan(dr1("Datum")))
            Itm.SubItems.Add(NullToPrazno(dr1("Datum")))
            Itm.SubItems.Add(NullToPrazno(dr1("ProjectShortName")))

            ' Both branches add the same three columns in the same order. Only the
            ' language-specific source columns differ, so the headers stay correct either way.
            Select Case CurrentUser.Language
                Case "English"
                    Itm.SubItems.Add(NullToPrazno(dr1("SubAktivnostNazivEng")))
                    Itm.SubItems.Add(NullToNula(dr1("Sati")))
                    Itm.SubItems.Add(NullToPrazno(dr1("VrstaEng")))
                Case Else
                    Itm.SubItems.Add(NullToPrazno(dr1("SubAktivnostNazivLoc")))
                    Itm.SubItems.Add(NullToNula(dr1("Sati")))
                    Itm.SubItems.Add(NullToPrazno(dr1("VrstaLoc")))
            End Select

            ' For a "T" tag, the stored date text is compared with the entry's date. Any other tag
            ' is split into three parts, and the year and month are compared with those of the
            ' entry's date. VB converts between string and number, so "7" matches Month = 7. An
            ' entry matching no group is added without one.
            For Each Grp In LV.Groups
                varrkljuca = Grp.Tag.ToString.Split("|")
                Select Case varrkljuca(0) : Case "T"
                        If varrkljuca(1) = dr1("DATUM") Then
                            Itm.Group = Grp : Exit For
                        End If

                    Case Else
                        If varrkljuca(1) = Year(dr1("Datum")) And varrkljuca(2) = Month(dr1("Datum")) Then
                            Itm.Group = Grp : Exit For
                        End If

                End Select

            Next

            LV.Items.Add(Itm)
        End While


        dr1.Close()

        ' Selecting the first row gives Modify, Delete and Print a target straight after loading.
        If LV.Items.Count > 0 Then
            LV.Items(0).Selected = True
        End If


        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Builds a lookup keyed by the text of the second column of each entry, with one new group per
    ''' distinct value. Contains skips repeated keys, so duplicates do not throw. The groups are
    ''' created but not added to LV here.
    ''' </summary>
    Private Function CreateGroupsTable() As Collections.Hashtable
        'creates a table with all complete names to allow fast search for proper group
        Cursor.Current = Cursors.WaitCursor

        Dim Result As New Collections.Hashtable
        Dim GroupName As String
        For Each Itm As ListViewItem In LV.Items
            GroupName = Itm.SubItems(1).Text
            GroupName = GroupName
            If Not Result.Contains(GroupName) Then 'If you want the collection to contain unique items use the Contains() Method Of The hashtable ' before adding each key
                Result.Add(GroupName, New ListViewGroup(GroupName, HorizontalAlignment.Left))
            End If
        Next

        Cursor.Current = Cursors.Default

        Return Result
    End Function

    ''' <summary>
    ''' Fills cboProject with clsComboHolder objects (ID and Naziv), ordered by ProjectID. Setting
    ''' SelectedIndex to 0 raises cboProject_SelectedIndexChanged when the index actually changes,
    ''' and that handler rebuilds the activity list.
    ''' </summary>
    Private Sub PopulateCBOProject()
        Cursor.Current = Cursors.WaitCursor

        Dim drTempRead As SqlDataReader

        Dim cmdTempRead As SqlCommand = New SqlCommand("SELECT * FROM tblProjects ORDER BY ProjectID", AppGetDB)
        cmdTempRead.CommandType = CommandType.Text
        drTempRead = cmdTempRead.ExecuteReader()
        cmdTempRead.Dispose()

        cboProject.Items.Clear()

        While drTempRead.Read
            Dim ctlTemp As New clsComboHolder
            ctlTemp.ID = drTempRead("ProjectID")
            ctlTemp.Naziv = NullToPrazno(drTempRead("ProjectShortName"))
            cboProject.Items.Add(ctlTemp)
        End While

        drTempRead.Close()

        If cboProject.Items.Count > 0 Then cboProject.SelectedIndex = 0

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Fills cboVrstaRada the same way as the project combo. The display name comes from the
    ''' English or the local column, depending on the current user's language.
    ''' </summary>
    Private Sub PopulateCBOVrstaRada()
        Cursor.Current = Cursors.WaitCursor

        Dim drTempRead As SqlDataReader

        Dim cmdTempRead As SqlCommand = New SqlCommand("SELECT * FROM dbo.tblEvidencijaVrstaRada ORDER BY VrstaRadaID", AppGetDB)
        cmdTempRead.CommandType = CommandType.Text
        drTempRead = cmdTempRead.ExecuteReader()
        cmdTempRead.Dispose()

        cboVrstaRada.Items.Clear()

        While drTempRead.Read
            Dim ctlTemp As New clsComboHolder
            ctlTemp.ID = drTempRead("VrstaRadaID")

            Select Case UserStuff.CurrentUser.Language
                Case "English"
                    ctlTemp.Naziv = NullToPrazno(drTempRead("VrstaEng"))
                Case Else
                    ctlTemp.Naziv = NullToPrazno(drTempRead("VrstaLoc"))
            End Select


            cboVrstaRada.Items.Add(ctlTemp)
        End While

        drTempRead.Close()

        If cboVrstaRada.Items.Count > 0 Then cboVrstaRada.SelectedIndex = 0


        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Lists sub-activities joined to their project, filtered to the selected project whenever the
    ''' project combo has text. Each row's Tag holds Pasivan (0 when null), which Save checks before
    ''' storing an entry. If any rows were loaded, it then preselects the lowest-ID sub-activity of
    ''' the project stored on the user's tblUsers row. That project can differ from the one chosen
    ''' in the combo, and if its sub-activity is not in the list, nothing gets preselected.
    ''' </summary>
    Private Sub PopulateLVAAktivnost()
        Dim iIndex As Integer = 0
        Dim sCmd As String

        Cursor.Current = Cursors.WaitCursor

        Dim drTempRead As SqlDataReader

        Dim ProjectID As Integer = 0

        Dim SubAkttivnostID As Integer = 0

        sCmd = "SELECT     dbo.tblProjects.ProjectShortName, dbo.tblAktivnostiSub.ProjectID, dbo.tblAktivnostiSub.SubActivnostID, dbo.tblAktivnostiSub.SubAktivnostNazivENG, "
        sCmd = sCmd & "                      dbo.tblAktivnostiSub.SubAktivnostNazivLOC, dbo.tblAktivnostiSub.Pasivan "
        sCmd = sCmd & "FROM         dbo.tblAktivnostiSub INNER JOIN "
        sCmd = sCmd & "                      dbo.tblProjects ON dbo.tblAktivnostiSub.ProjectID = dbo.tblProjects.ProjectID "

        ' The WHERE clause and the @ProjectID parameter depend on the same condition, so a
        ' parameter is added only when the query uses it.
        If cboProject.Text <> "" Then
            sCmd = sCmd & "WHERE dbo.tblAktivnostiSub.ProjectID=@ProjectID "
        End If

        sCmd = sCmd & "ORDER BY dbo.tblProjects.ProjectShortName "

        Dim cmdTempRead As SqlCommand = New SqlCommand(sCmd, AppGetDB)
        cmdTempRead.CommandType = CommandType.Text
        If cboProject.Text <> "" Then cmdTempRead.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
        drTempRead = cmdTempRead.ExecuteReader()

        cmdTempRead.Dispose()

        LVA.Items.Clear()

        While drTempRead.Read
            Dim itmTemp As New ListViewItem

            itmTemp.Text = drTempRead("SubActivnostID")
            itmTemp.SubItems.Add(NullToPrazno(drTempRead("ProjectShortName")))
            itmTemp.SubItems.Add(NullToPrazno(drTempRead("SubAktivnostNazivLOC")))
            itmTemp.SubItems.Add(NullToPrazno(drTempRead("SubAktivnostNazivENG")))

            itmTemp.Tag = NullToNula(drTempRead("Pasivan"))

            LVA.Items.Add(itmTemp)
        End While

        drTempRead.Close()

        If LVA.Items.Count > 0 Then
            sCmd = "SELECT ProjectID FROM dbo.tblUsers WHERE UserID=@UserID"


            Dim cmdTempRead2 As SqlCommand = New SqlCommand(sCmd, AppGetDB)
            cmdTempRead2.CommandType = CommandType.Text
            cmdTempRead2.Parameters.AddWithValue("@UserID", gUserID)
            drTempRead = cmdTempRead2.ExecuteReader()
            cmdTempRead2.Dispose()

            ' If several rows came back, the last one wins. If the user has no row, ProjectID
            ' stays 0.
            While drTempRead.Read
                ProjectID = NullToNula(drTempRead("ProjectID"))
            End While

            drTempRead.Close()

            sCmd = "SELECT TOP 1 SubActivnostID FROM dbo.tblAktivnostiSub WHERE ProjectID=@ProjectID ORDER BY SubActivnostID"

            Dim cmdTempRead3 As SqlCommand = New SqlCommand(sCmd, AppGetDB)
            cmdTempRead3.CommandType = CommandType.Text
            cmdTempRead3.Parameters.AddWithValue("@ProjectID", ProjectID)
            drTempRead = cmdTempRead3.ExecuteReader()
            cmdTempRead3.Dispose()

            While drTempRead.Read
                SubAkttivnostID = NullToNula(drTempRead("SubActivnostID"))
            End While

            drTempRead.Close()


            ' The item text is a string and SubAkttivnostID is an integer. VB converts between
            ' them for the comparison, and the loop stops at the first match.
            Do Until iIndex > LVA.Items.Count - 1
                If LVA.Items(iIndex).Text = SubAkttivnostID Then
                    LVA.Items(iIndex).Selected = True
                    LVA.Items(iIndex).Focused = True
                    LVA.Items(iIndex).EnsureVisible()
                    Exit Do
                End If
                iIndex += 1
            Loop

        End If

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Ulaz True enters edit mode: LV is hidden, PN is shown at (12,12), and New, Modify and Delete
    ''' are hidden. cmdPrint and cmdExit get the captions for their edit-mode roles. False restores
    ''' browse mode.
    ''' </summary>
    Private Sub Lock(ByVal Ulaz As Boolean)
        If Ulaz = False Then
            PN.Visible = False
            LV.Visible = True
            cmdNew.Visible = True
            cmdModify.Visible = True
            cmdDelete.Visible = True
            cmdPrint.Text = LoadRes(44, BabelFiles.Buttons)
            cmdExit.Text = LoadRes(22, BabelFiles.Buttons)

            cbGrupe.Visible = True
        Else
            LV.Visible = False
            PN.Location = New Point(12, 12)
            PN.Visible = True

            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
            cmdPrint.Text = LoadRes(55, BabelFiles.Buttons)
            cmdExit.Text = LoadRes(45, BabelFiles.Buttons)

            cbGrupe.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Resets the input fields before a new or loaded entry. Hours default to 8, formatted with no
    ''' decimals. The combo index changes can raise SelectedIndexChanged on the project combo.
    ''' </summary>
    Private Sub ClearFields()
        cboVrstaRada.SelectedIndex = 0
        cboProject.SelectedIndex = 0

        txtDatum.Text = ""
        txtDan.Text = ""
        txtNapomena.Text = ""

        Me.txtSati.Text = FormatNumber(8, 0)
    End Sub

    ''' <summary>
    ''' Loads the selected entry by ID into a DataTable and copies it into the edit fields. The
    ''' combos are matched by stored ID, and the activity is matched by AktivnostID. Returns after
    ''' the reset, with fields left cleared, when nothing is selected.
    ''' </summary>
    Private Sub LoadFields()
        Dim cmd As SqlCommand

        Dim dTable As DataTable
        Dim da As SqlDataAdapter

        Dim i1 As Integer
        Dim i2 As Integer


        ClearFields()

        If LV.SelectedItems.Count = 0 Then Return

        cmd = New SqlCommand("SELECT * FROM dbo.tblEvidencija WHERE ID=@ID", AppGetDB)
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@ID", LV.SelectedItems(0).Text)

        da = New SqlDataAdapter(cmd)
        dTable = New DataTable
        da.Fill(dTable)
        cmd.Dispose()
        da.Dispose()

        For i1 = 0 To dTable.Rows.Count - 1
            lblCode.Text = dTable.Rows(i2).Item("ID")
            txtDatum.Text = NullToPrazno(dTable.Rows(i1).Item("Datum"))
            txtDan.Text = Dan(dTable.Rows(i1).Item("Datum"))
            txtNapomena.Text = NullToPrazno(dTable.Rows(i1).Item("Napomena"))
            txtSati.Text = NullToNula(dTable.Rows(i1).Item("Sati"))

            For i2 = 0 To cboVrstaRada.Items.Count - 1
                If cboVrstaRada.Items(i2).ID = NullToNula(dTable.Rows(i1).Item("VrstaRadaID")) Then cboVrstaRada.SelectedIndex = i2 : Exit For
            Next

            For i2 = 0 To cboProject.Items.Count - 1
                If cboProject.Items(i2).ID = NullToNula(dTable.Rows(i1).Item("ProjectID")) Then cboProject.SelectedIndex = i2 : Exit For
            Next

            ' Called explicitly because SelectedIndexChanged does not fire when the stored project
            ' is already the selected one. The activity list then always reflects the entry's
            ' project.
            PopulateLVAAktivnost()

            ' Runs after the list is rebuilt, so the saved activity is selected after the default
            ' preselection made by PopulateLVAAktivnost.
            For i2 = 0 To LVA.Items.Count - 1
                If LVA.Items(i2).Text = NullToNula(dTable.Rows(i1).Item("AktivnostID")) Then
                    LVA.Items(i2).Selected = True
                    LVA.Items(i2).Focused = True
                    LVA.Items(i2).EnsureVisible()
                    Exit For
                End If
            Next
        Next

        dTable.Dispose()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Call Delete()
    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Call Modify()
    End Sub

    ''' <summary>
    ''' Edit mode is left without saving anything. Only in browse mode does the form call
    ''' Sviraj("IZLAZ") and close.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If PN.Visible = True Then
            Call Lock(False)

        Else
            Call Sviraj("IZLAZ")
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Refuses to start when there is no project or no activity, because Save requires both.
    ''' lblCode "-1" tells Save to insert a new row, and the date defaults to today in short format.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        If cboProject.Items.Count = 0 OrElse LVA.Items.Count = 0 Then Return

        ClearFields()
        Call Lock(True)
        lblCode.Text = "-1"
        txtDatum.Text = FormatDateTime(Now, DateFormat.ShortDate)
        txtDan.Text = Dan(txtDatum.Text)

        If LVA.SelectedItems.Count > 0 Then LVA.Items(LVA.SelectedItems.Item(0).Index).EnsureVisible()

        ' The activity list is rebuilt after ClearFields reset the project, restoring the default
        ' preselection.
        Call PopulateLVAAktivnost()

        cboProject.Focus()
    End Sub

    ''' <summary>
    ''' In edit mode this button saves; in browse mode it prints the report for the selected entry's
    ''' month.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        If PN.Visible = False Then
            Call Print()
        Else
            Call Save()
        End If
    End Sub

    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Call Modify()
    End Sub

    ''' <summary>
    ''' Return edits the selected entry and Delete removes it, the same actions as the buttons.
    ''' </summary>
    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        If LV.SelectedItems.Count = 0 Then Exit Sub

        Select Case e.KeyCode
            Case Is = Keys.Return : Call Modify()
            Case Is = Keys.Delete : Call Delete()
        End Select
    End Sub

    ''' <summary>
    ''' Asks for confirmation, showing the selected row's second column. A gYesNo of 0 means the
    ''' user declined. The row is then deleted by ID, logged and the list reloaded. The log reads
    ''' the ID from the selection before PopulateLV replaces the items.
    ''' </summary>
    Private Sub Delete()
        Dim cmd As SqlCommand
        Dim sCmd As String

        If LV.SelectedItems.Count = 0 Then Exit Sub

        ShowYesNo(LoadRes(58), LV.SelectedItems(0).SubItems(1).Text, LoadRes(17))
        If gYesNo = 0 Then Exit Sub

        sCmd = "DELETE FROM dbo.tblEvidencija WHERE ID=@ID"

        cmd = New SqlCommand(sCmd, AppGetDB)
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@ID", LV.SelectedItems(0).Text)
        cmd.ExecuteNonQuery()
        cmd.Dispose()

        Call Log("Delete TimeSheet:" & LV.SelectedItems(0).Text)

        Call PopulateLV()
    End Sub
    ''' <summary>
    ''' Edit mode is entered first, then the fields are filled from the selected entry.
    ''' </summary>
    Private Sub Modify()
        If LV.SelectedItems.Count = 0 Then Exit Sub

        Call Lock(True)
        Call LoadFields()

        cboProject.Focus()
    End Sub

    ''' <summary>
    ''' Takes the date from the selected entry's third column and runs EvindecijaReport for that
    ''' date's year and month. In the first result table it fills the Dan, VrstaRada and Aktivnost
    ''' columns from the language-specific sources, then opens EvidencijaReport with the date text
    ''' as the first extra argument.
    ''' </summary>
    Private Sub Print()
        Dim ds As New DataSet

        If LV.SelectedItems.Count = 0 Then Exit Sub

        Dim dtmTemp As Date = CDate(LV.SelectedItems(0).SubItems(2).Text)
        Cursor.Current = Cursors.WaitCursor


        Dim sCmd As String = "EvindecijaReport"
        Dim cmd As SqlCommand = New SqlCommand(sCmd, AppGetDB)
        cmd.CommandType = CommandType.StoredProcedure
        Dim p1 As SqlParameter

        p1 = New SqlParameter("@ZaposleniID", SqlDbType.Int)
        p1.Value = gUserID : cmd.Parameters.Add(p1)

        p1 = New SqlParameter("@Godina", SqlDbType.Int)
        p1.Value = Year(dtmTemp) : cmd.Parameters.Add(p1)

        p1 = New SqlParameter("@Mjesec", SqlDbType.Int)
        p1.Value = Month(dtmTemp) : cmd.Parameters.Add(p1)

        Dim da As SqlDataAdapter = New SqlDataAdapter(cmd)
        da.Fill(ds)
        da.Dispose()

        Dim intBrojac As Integer

        For intBrojac = 0 To ds.Tables(0).Rows.Count - 1
            Select Case CurrentUser.Language
                Case "English"
                    ds.Tables(0).Rows(intBrojac).Item("Dan") = Dan(ds.Tables(0).Rows(intBrojac).Item("Datum"))
                    ds.Tables(0).Rows(intBrojac).Item("VrstaRada") = ds.Tables(0).Rows(intBrojac).Item("VrstaEng")
                    ds.Tables(0).Rows(intBrojac).Item("Aktivnost") = ds.Tables(0).Rows(intBrojac).Item("SubAktivnostNazivEng")
                Case Else
                    ds.Tables(0).Rows(intBrojac).Item("Dan") = Dan(ds.Tables(0).Rows(intBrojac).Item("Datum"))
                    ds.Tables(0).Rows(intBrojac).Item("VrstaRada") = ds.Tables(0).Rows(intBrojac).Item("VrstaLoc")
                    ds.Tables(0).Rows(intBrojac).Item("Aktivnost") = ds.Tables(0).Rows(intBrojac).Item("SubAktivnostNazivLoc")
            End Select
        Next

        OpenReport("EvidencijaReport", ds, CStr(dtmTemp), "", "", "", "", "", "", "", "", "", "")


        ds.Dispose()
    End Sub

    ''' <summary>
    ''' Validates the edit fields, asks for confirmation on zero hours or a passive activity, then
    ''' calls EvidencijaNew or EvidencijaModify. Afterwards it reloads the list, reselects the saved
    ''' row and returns to browse mode.
    ''' </summary>
    Private Sub Save()
        Dim cmd As SqlCommand
        Dim p As SqlParameter
        Dim sCmd As String
        Dim sMsgErr As String
        Dim i1 As Integer

        Dim iTemp As Integer = 0


        'Ako je prazno sa landom upisi 0
        If Me.txtSati.Text = "" Then
            ' Empty hours are stored as 0 so the zero-hours check below and the integer @Sati
            ' parameter both get a number.
            Me.txtSati.Text = 0
        End If

        ' Each missing field adds its label's message through MM. The combined text is shown once
        ' and nothing is saved.
        sMsgErr = "" : If cboProject.Text = "" Then
            sMsgErr = sMsgErr & MM(lblProject.Text)
        End If

        If cboVrstaRada.Text = "" Then
            sMsgErr = sMsgErr & MM(lblVrstaRada.Text)
        End If

        If LVA.SelectedItems.Count = 0 Then
            sMsgErr = sMsgErr & MM(lblAktivnost.Text)
        End If

        If txtDatum.Text = "" Then
            sMsgErr = sMsgErr & MM(lblDatum.Text)
        End If

        If sMsgErr <> "" Then
            MsgBox(MME(sMsgErr)) : Exit Sub
        End If

        If Me.txtSati.Text = 0 Then
            Call ShowYesNo(LoadRes(638), LoadRes(572), "FMS.Sys")
            If gYesNo = 0 Then Exit Sub
        End If

        'Za pasivne aktivnosti korisnik mora potvrditi unos
        If LVA.SelectedItems(0).Tag = "1" Then
            Call ShowYesNo(LoadRes(711), LoadRes(572), "FMS.Sys")
            If gYesNo = 0 Then Exit Sub
        End If

        If lblCode.Text = "-1" Then
            sCmd = "EvidencijaNew"
        Else
            sCmd = "EvidencijaModify"
        End If

        cmd = New SqlCommand(sCmd, AppGetDB)
        cmd.CommandType = CommandType.StoredProcedure

        '@ID,@ZaposleniID, @VrstaRadaID, @Datum, @ProjectID, @AktivnostID, @Sati, @Napomena
        p = New SqlParameter("@ID", SqlDbType.Int)

        ' For a new entry @ID is an output parameter that the procedure fills. For an edit it
        ' carries the existing ID.
        If lblCode.Text = "-1" Then
            p.Direction = ParameterDirection.Output
        Else
            p.Value = lblCode.Text
        End If

        cmd.Parameters.Add(p)

        p = New SqlParameter("@ZaposleniID", SqlDbType.Int)
        p.Value = gUserID
        cmd.Parameters.Add(p)

        p = New SqlParameter("@VrstaRadaID", SqlDbType.NVarChar, 64)
        p.Value = cboVrstaRada.SelectedItem.ID
        cmd.Parameters.Add(p)

        p = New SqlParameter("@Datum", SqlDbType.SmallDateTime)
        p.Value = txtDatum.Text
        cmd.Parameters.Add(p)

        p = New SqlParameter("@ProjectID", SqlDbType.Int)
        p.Value = cboProject.SelectedItem.ID
        cmd.Parameters.Add(p)

        p = New SqlParameter("@AktivnostID", SqlDbType.Int)
        p.Value = LVA.SelectedItems(0).Text
        cmd.Parameters.Add(p)

        p = New SqlParameter("@Sati", SqlDbType.Int)
        p.Value = txtSati.Text
        cmd.Parameters.Add(p)

        p = New SqlParameter("@Napomena", SqlDbType.NVarChar, 64)
        p.Value = txtNapomena.Text
        cmd.Parameters.Add(p)

        cmd.ExecuteNonQuery()

        ' The new ID comes back through the output parameter and is used both for logging and for
        ' reselecting the row.
        If lblCode.Text = "-1" Then
            iTemp = cmd.Parameters("@ID").Value
        Else
            iTemp = lblCode.Text
        End If

        cmd.Dispose()

        Call Log("Save TimeSheet:" & iTemp)


        Call PopulateLV()

        Dim Itm As ListViewItem
        ' PopulateLV selects the first row, so the saved row is found by ID and selected and
        ' scrolled into view.
        For i1 = 0 To LV.Items.Count - 1
            Itm = LV.Items(i1)
            If Itm.Text = iTemp Then
                LV.Items(i1).Selected = True
                LV.Items(i1).Focused = True
                LV.Items(i1).EnsureVisible()
                Exit For
            End If
        Next

        Call Sviraj("STAVKA")

        Call Lock(False)
    End Sub

    ''' <summary>
    ''' Only toggles whether groups are displayed. The group assignments made in PopulateLV stay the
    ''' same.
    ''' </summary>
    Private Sub Cbgrupe_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbGrupe.CheckedChanged
        If cbGrupe.Checked = True Then
            LV.ShowGroups = True
        Else
            LV.ShowGroups = False
        End If
    End Sub


    ''' <summary>
    ''' Keeps the Dan field in step with a typed date, and clears it when the date is empty.
    ''' </summary>
    Private Sub txtDatum_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDatum.Leave
        If txtDatum.Text = "" Then
            txtDan.Text = ""
        Else
            txtDan.Text = Dan(txtDatum.Text)
        End If
    End Sub


    ''' <summary>
    ''' Also fires for programmatic index changes in PopulateCBOProject, ClearFields and LoadFields,
    ''' so the activity list is rebuilt each time the project changes.
    ''' </summary>
    Private Sub cboProject_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProject.SelectedIndexChanged
        Call PopulateLVAAktivnost()
    End Sub

End Class
