' Lists evaluation records (tblEvaluacija joined to projects, cities and partners) in a ListView,
' with a row of filter controls laid over the column headers. Every filter change rebuilds a
' parameterised SQL query and refills the list through PopulateLV. Load runs rights, captions and
' the project combo while MyLoading is True, so events raised during setup do not query, then
' fills once. Rows tied to a tender are drawn bold, and Delete reads that bold font to refuse
' deletion. Modify and Delete stop when MyReadOnly is set, new and edit open the single-record
' form by ID, and Printaj hands the selected or checked IDs to OptionsForm.
Imports CalnoVex.modKonstante
Imports CalnoVex.modPomocneFunkcije
Imports CalnoVex.JeziciStuff
Imports CalnoVex.UserStuff
Imports CalnoVex.modDatabase


Imports System.Data
Imports System.Data.SqlClient

Public Class EvaluacijaForm
    ''' <summary>
    ''' Starts True so that PopulateLV ignores events fired while controls are being filled, such as
    ''' cboProject.SelectedIndex = 0 in PopulateCBOProject. Load clears it just before the first
    ''' real fill.
    ''' </summary>
    Private MyLoading As Boolean = True
    ''' <summary>
    ''' Set only by UserRights. Modify and Delete check it, because double-click, Enter and Delete
    ''' reach them even when the buttons are hidden.
    ''' </summary>
    Friend MyReadOnly As Boolean = False

    ''' <summary>
    ''' Order matters: the combo must hold its items before PopulateLV reads
    ''' cboProject.SelectedIndex. The single explicit PopulateLV after MyLoading = False is the
    ''' first real query.
    ''' </summary>
    Private Sub EvaluacijaForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        MyLoading = True

        UserRights()
        Resursi()
        PopulateCBOProject()

        MyLoading = False
        PopulateLV()

        ' The sorter is created only after the first fill, so that fill's closing reassignment
        ' sets Nothing, and this line attaches the sorter. Later fills detach and reattach it.
        lvwColumnSorter = New ListViewColumnSorter
        LV.ListViewItemSorter = lvwColumnSorter
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        PostaviVelicinuForme()
    End Sub

    ''' <summary>
    ''' Sizes the form from the screen's working area, then gives any spare list width to the
    ''' columns. Example: if LV is 1200 px wide, w = 1200 - 838 = 362. Spread over 11 columns that
    ''' is 32.9, which the Integer w rounds to 33 extra pixels each. Nothing is added when 100 px or
    ''' less is left over.
    ''' </summary>
    Private Sub PostaviVelicinuForme()
        Width = Screen.PrimaryScreen.WorkingArea.Width - 40
        Height = Screen.PrimaryScreen.WorkingArea.Height - 100
        StartPosition = FormStartPosition.CenterScreen

        Dim I, w As Integer

        w = LV.Width - 738 - 40 - 60

        If w > 100 Then
            w = w / LV.Columns.Count
            For I = 0 To LV.Columns.Count - 1
                LV.Columns(I).Width = LV.Columns(I).Width + w
            Next
        End If

        ' Each filter sits at the sum of the widths of the columns to its left plus 12, sized to
        ' its own column. The positions are computed once here, after the widening above.
        cboProject.Location = New Point(ColumnHeader1.Width + 12, 12)
        cboProject.Size = New Size(ColumnHeader2.Width, 21)

        txtRBR.Location = New Point(ColumnHeader1.Width + ColumnHeader2.Width + 12, 12)
        txtRBR.Size = New Size(ColumnHeader3.Width, 21)

        txtProtokol.Location = New Point(ColumnHeader1.Width + ColumnHeader2.Width + ColumnHeader3.Width + 12, 12)
        txtProtokol.Size = New Size(ColumnHeader4.Width, 21)

        txtNaziv.Location = New Point(ColumnHeader1.Width + ColumnHeader2.Width + ColumnHeader3.Width + ColumnHeader4.Width + 12, 12)
        txtNaziv.Size = New Size(ColumnHeader5.Width, 21)

        txtPartner.Location = New Point(ColumnHeader1.Width + ColumnHeader2.Width + ColumnHeader3.Width + ColumnHeader4.Width + ColumnHeader5.Width + 12, 12)
        txtPartner.Size = New Size(ColumnHeader6.Width, 21)

        txtGrad.Location = New Point(ColumnHeader1.Width + ColumnHeader2.Width + ColumnHeader3.Width + ColumnHeader4.Width + ColumnHeader5.Width + ColumnHeader6.Width + 12, 12)
        txtGrad.Size = New Size(ColumnHeader7.Width, 21)

        ' txtRegija skips ColumnHeader8, so the rank column has no filter. txtMetodologija
        ' likewise skips ColumnHeader10 and sits over ColumnHeader11.
        txtRegija.Location = New Point(ColumnHeader1.Width + ColumnHeader2.Width + ColumnHeader3.Width + ColumnHeader4.Width + ColumnHeader5.Width + ColumnHeader6.Width + ColumnHeader7.Width + ColumnHeader8.Width + 12, 12)
        txtRegija.Size = New Size(ColumnHeader9.Width, 21)

        txtMetodologija.Location = New Point(ColumnHeader1.Width + ColumnHeader2.Width + ColumnHeader3.Width + ColumnHeader4.Width + ColumnHeader5.Width + ColumnHeader6.Width + ColumnHeader7.Width + ColumnHeader8.Width + ColumnHeader9.Width + ColumnHeader10.Width + 12, 12)
        txtMetodologija.Size = New Size(ColumnHeader11.Width, 21)
    End Sub

    ''' <summary>
    ''' Sets the captions, some from LoadRes by index. CancelButton makes Esc behave like clicking
    ''' cmdExit.
    ''' </summary>
    Private Sub Resursi()
        Text = "Evaluacije"

        CancelButton = cmdExit

        cmdNew.Text = LoadRes(41, 0)
        cmdModify.Text = LoadRes(42, 0)
        cmdExit.Text = LoadRes(22, 0)
        cmdPrint.Text = "Otvori"

        ColumnHeader1.Text = "ID"
        ColumnHeader2.Text = LoadRes(53, -1) 'Projekt
        ColumnHeader3.Text = "Program-RBr"
        ColumnHeader4.Text = "Protokol"
        ColumnHeader5.Text = LoadRes(71, -1) 'Broj ID
        ColumnHeader6.Text = "Partner"
        ColumnHeader7.Text = "Grad"
        ColumnHeader8.Text = "Rang"
        ColumnHeader9.Text = "Regija"
        cbPreseseni.Text = "Prenešeni u tehničku bazu"
    End Sub

    ''' <summary>
    ''' Hiding the buttons alone is not enough, since the list's keyboard and double-click handlers
    ''' call Modify and Delete directly. MyReadOnly closes that path.
    ''' </summary>
    Private Sub UserRights()
        If CurrentUser.EV = 1 Then 'readonly acces
            cmdNew.Visible = False
            cmdModify.Visible = False
            MyReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the whole list from the database on each call. The sorter is detached while rows
    ''' are added so that items are not re-sorted one by one.
    ''' </summary>
    Friend Sub PopulateLV()
        If MyLoading Then Exit Sub

        Cursor.Current = Cursors.WaitCursor

        LV.BeginUpdate()
        LV.Items.Clear()
        LV.ListViewItemSorter = Nothing

        Dim c, CommandString As String

        CommandString = ""
        CommandString = "SELECT dbo.tblEvaluacija.EvID, dbo.tblEvaluacija.TenderID, dbo.tblEvaluacija.ProjectID, dbo.tblProjects.ProjectShortName, dbo.tblEvaluacija.RedniBroj, dbo.tblEvaluacija.BrojProtokola, dbo.tblEvaluacija.Naziv,  " _
                        & " dbo.tblPartners.PartnerName, dbo.tblGradovi.GradNaziv, " _
                        & " CASE WHEN dbo.tblEvaluacija.METODOLOGIJA=0 THEN dbo.tblEvaluacija.TT ELSE dbo.tblEvaluacija.N_UKUPNO END AS TT, " _
                        & " dbo.tblGradovi.Regija, " _
                        & " ISNULL(dbo.tblEvaluacija.PRE_13,'') AS RBR16, " _
                        & " ISNULL(dbo.tblEvaluacija.DOD,0) AS DOD, " _
                        & " CASE WHEN dbo.tblEvaluacija.METODOLOGIJA=0 THEN 'Stara' ELSE 'Nova' END AS METODOLOGIJA, " _
                        & " dbo.tblEvaluacija.N_PRE_16, dbo.tblEvaluacija.N_MIN_04, dbo.tblEvaluacija.N_KOM_UKUPNO, dbo.tblEvaluacija.N_UKUPNO " _
                        & " FROM dbo.tblEvaluacija INNER JOIN " _
                        & " dbo.tblProjects ON dbo.tblEvaluacija.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN " _
                        & " dbo.tblGradovi ON dbo.tblEvaluacija.LokacijaID = dbo.tblGradovi.GradID LEFT OUTER JOIN " _
                        & " dbo.tblPartners ON dbo.tblEvaluacija.PartnerID = dbo.tblPartners.PartnerID "


        ' Index 0 is the blank "all projects" entry. Both branches open a WHERE clause so that
        ' every later filter can be appended with AND. With the box checked, only rows with a
        ' nonzero TenderID pass; NULL counts as 0.
        If cboProject.SelectedIndex = 0 Then
            If cbPreseseni.Checked Then
                CommandString = CommandString & " WHERE ISNULL(dbo.tblEvaluacija.TenderID,0)<>0 "
            Else
                CommandString = CommandString & " WHERE ISNULL(dbo.tblEvaluacija.TenderID,0)<>-99999 "
            End If
        Else
            ' The ID comes from the clsComboHolder that PopulateCBOProject filled from ProjectID.
            ' The "%" entry is never used here, because index 0 takes the other branch.
            CommandString = CommandString & " WHERE dbo.tblEvaluacija.ProjectID=" & cboProject.SelectedItem.ID & " "
            If cbPreseseni.Checked Then
                CommandString = CommandString & " AND ISNULL(dbo.tblEvaluacija.TenderID,0)<>0 "
            End If
        End If

        ' RBR is a prefix match, and the other text filters match anywhere in the value. ISNULL
        ' makes NULL columns compare as an empty string. Each placeholder must be added as a
        ' parameter under the same condition further down, or the query fails on an undeclared
        ' name.
        If txtRBR.Text <> "" Then
            CommandString = CommandString & " AND ISNULL(dbo.tblEvaluacija.RedniBroj,N'') LIKE @RBR + '%' "
        End If

        If txtProtokol.Text <> "" Then
            CommandString = CommandString & " AND ISNULL(dbo.tblEvaluacija.BrojProtokola,N'') LIKE '%' + @Protokol + '%' "
        End If

        If txtNaziv.Text <> "" Then
            CommandString = CommandString & " AND ISNULL(dbo.tblEvaluacija.Naziv,N'') LIKE '%' + @Naziv + '%' "
        End If

        If txtPartner.Text <> "" Then
            CommandString = CommandString & " AND ISNULL(dbo.tblPartners.PartnerName,N'') LIKE '%' + @Partner + '%' "
        End If

        If txtGrad.Text <> "" Then
            CommandString = CommandString & " AND ISNULL(dbo.tblGradovi.GradNaziv,N'') LIKE '%' + @Grad + '%' "
        End If

        If txtRegija.Text <> "" Then
            CommandString = CommandString & " AND ISNULL(dbo.tblGradovi.Regija,N'') LIKE '%' + @Regija + '%' "
        End If

        If txtMetodologija.Text <> "" Then
            ' Matches the displayed label rather than the stored number: typing "St" keeps
            ' METODOLOGIJA = 0 rows, and "Nova" keeps every other value.
            CommandString = CommandString & " AND CASE WHEN dbo.tblEvaluacija.METODOLOGIJA=0 THEN 'Stara' ELSE 'Nova' END LIKE '%' + @Metodologija + '%' "
        End If

        ' Always appended, so the list only shows projects where the current user has an
        ' AccessLevel above 0 in tblUsersProjects.
        CommandString = CommandString & " AND dbo.tblEvaluacija.ProjectID IN "
        CommandString = CommandString & " (SELECT ProjectID FROM tblUsersProjects WHERE AccessLevel>0 AND UserID=" & gUserID & ") "

        Dim cmd1 As SqlCommand = New SqlCommand(CommandString, AppGetDB)
        cmd1.CommandType = CommandType.Text

        If txtRBR.Text <> "" Then cmd1.Parameters.AddWithValue("@RBR", txtRBR.Text)
        If txtProtokol.Text <> "" Then cmd1.Parameters.AddWithValue("@Protokol", txtProtokol.Text)
        If txtNaziv.Text <> "" Then cmd1.Parameters.AddWithValue("@Naziv", txtNaziv.Text)
        If txtPartner.Text <> "" Then cmd1.Parameters.AddWithValue("@Partner", txtPartner.Text)
        If txtGrad.Text <> "" Then cmd1.Parameters.AddWithValue("@Grad", txtGrad.Text)
        If txtRegija.Text <> "" Then cmd1.Parameters.AddWithValue("@Regija", txtRegija.Text)
        If txtMetodologija.Text <> "" Then cmd1.Parameters.AddWithValue("@Metodologija", txtMetodologija.Text)

        ' The command is disposed right after ExecuteReader, while the reader stays open until it
        ' is closed after the loop.
        Dim reader1 As SqlDataReader = cmd1.ExecuteReader()
        cmd1.Dispose()
        cmd1 = Nothing

        While reader1.Read()
            With reader1
                Dim itmx As ListViewItem = New ListViewItem
                ' Subitems are added in column order: 0 ID, 1 project, 2 program number, 3
                ' protocol, 4 name, 5 partner, 6 city, 7 TT, 8 region, 9 summary, 10 methodology.
                ' Delete and Printaj depend on column 0 holding EvID.
                itmx.Text = CStr(reader1("EvID"))
                itmx.SubItems.Add(NullToPrazno(reader1("ProjectShortName")))
                itmx.SubItems.Add(NullToPrazno(reader1("RedniBroj")))
                itmx.SubItems.Add(NullToPrazno(reader1("BrojProtokola")))
                itmx.SubItems.Add(NullToPrazno(reader1("Naziv")))
                itmx.SubItems.Add(NullToPrazno(reader1("PartnerName")))
                itmx.SubItems.Add(NullToPrazno(reader1("GradNaziv")))
                ' The "Broj" tag marks column 7 as numeric. LV_ColumnClick reads it from the first
                ' row to choose how the sorter compares values.
                itmx.SubItems.Add(FormatNumber(NullToNula(reader1("TT")), 2)).Tag = "Broj"
                itmx.SubItems.Add(NullToPrazno(reader1("Regija")))
                ' Column 9 summarises the score. Old methodology gives getRBR16(PRE_13) plus "/Da"
                ' when DOD is 0, else "/Ne". New methodology gives N_PRE_16/N_MIN_04, then NE
                ' below 49 on N_KOM_UKUPNO, then NE at 70 or less on N_UKUPNO. For example, values
                ' 5, 3, 49 and 70 give "5/3/DA/NE".
                If reader1("METODOLOGIJA") = "Stara" Then
                    If reader1("DOD") = 0 Then
                        itmx.SubItems.Add(getRBR16(reader1("RBR16")) & "/Da")
                    Else
                        itmx.SubItems.Add(getRBR16(reader1("RBR16")) & "/Ne")
                    End If
                Else
                    c = NullToPrazno(reader1("N_PRE_16")) & "/" & NullToPrazno(reader1("N_MIN_04"))
                    If NullToNula(reader1("N_KOM_UKUPNO")) < 49 Then
                        c = c & "/NE"
                    Else
                        c = c & "/DA"
                    End If

                    If NullToNula(reader1("N_UKUPNO")) <= 70 Then
                        c = c & "/NE"
                    Else
                        c = c & "/DA"
                    End If

                    itmx.SubItems.Add(c)

                End If

                itmx.SubItems.Add(reader1("METODOLOGIJA"))

                ' The bold font carries state: Delete treats a bold row as attached to a tender.
                ' Changing this styling changes which rows can be deleted.
                If NullToNula(reader1("TenderID")) <> 0 Then
                    itmx.Font = New Font("Tahoma", 8, FontStyle.Bold)

                Else
                    itmx.Font = New Font("Tahoma", 8, FontStyle.Regular)
                End If


                ' Keeps the "select all" box in effect after a refill, since new items are created
                ' unchecked.
                If cbSelect.Checked = True Then itmx.Checked = True

                LV.Items.Add(itmx)
            End With
        End While
        reader1.Close()

        ' Selecting the first row gives Modify and Printaj a default target.
        If LV.Items.Count > 0 Then LV.Items(0).Selected = True

        Cursor.Current = Cursors.Default
        LV.EndUpdate()

        LV.ListViewItemSorter = lvwColumnSorter

    End Sub

    ''' <summary>
    ''' Fills the project filter. The first entry has a blank name and means all projects;
    ''' PopulateLV recognises it by index, not by its "%" ID. The other entries come from the
    ''' ProjectsFilter stored procedure for the current user. The final SelectedIndex = 0 raises
    ''' SelectedIndexChanged, which does nothing while MyLoading is True.
    ''' </summary>
    Private Sub PopulateCBOProject()
        cboProject.Items.Clear()

        Dim itmX As New clsComboHolder
        itmX.ID = "%"
        itmX.Naziv = ""
        cboProject.Items.Add(itmX)

        Dim reader As SqlDataReader
        Dim cmd As SqlCommand = New SqlCommand("ProjectsFilter", AppGetDB)
        Dim prm1 As SqlParameter

        cmd.CommandType = CommandType.StoredProcedure


        prm1 = New SqlParameter("@UserID", SqlDbType.Int)
        prm1.Value = CurrentUser.UserID
        cmd.Parameters.Add(prm1)

        reader = cmd.ExecuteReader()
        cmd.Dispose()
        cmd = Nothing
        While reader.Read()
            itmX = New clsComboHolder
            itmX.ID = CStr(reader("ProjectID"))
            itmX.Naziv = NullToPrazno(reader("ProjectShortName"))
            cboProject.Items.Add(itmX)
        End While
        reader.Close()

        cboProject.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Every filter handler requeries immediately, so typing runs one query per keystroke.
    ''' </summary>
    Private Sub cboProject_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProject.SelectedIndexChanged
        PopulateLV()
    End Sub

    Private Sub txtRBR_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRBR.TextChanged
        PopulateLV()
    End Sub

    Private Sub txtProtokol_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtProtokol.TextChanged
        PopulateLV()
    End Sub

    Private Sub txtNaziv_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNaziv.TextChanged
        PopulateLV()
    End Sub

    Private Sub txtPartner_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPartner.TextChanged
        PopulateLV()
    End Sub

    Private Sub txtGrad_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGrad.TextChanged
        PopulateLV()
    End Sub

    Private Sub txtRegija_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRegija.TextChanged
        PopulateLV()
    End Sub

    Private Sub txtMetodologija_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMetodologija.TextChanged
        PopulateLV()
    End Sub

    ''' <summary>
    ''' Closes any open single-record form first, ignoring errors, and opens it again with MyID = -1
    ''' for a new record.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        Try
            EvaluacijaSingleForm.Close()
        Catch ex As Exception
        End Try

        EvaluacijaSingleForm.Owner = Me
        EvaluacijaSingleForm.MyID = -1
        EvaluacijaSingleForm.Show()
        EvaluacijaSingleForm.BringToFront()
    End Sub

    Private Sub cmdModify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Close()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Printaj()
    End Sub

    Private lvwColumnSorter As ListViewColumnSorter
    ''' <summary>
    ''' Column 0 always sorts numerically. Other columns take their type from the first row's tag,
    ''' which is "" except on column 7. Clicking the current sort column reverses its direction;
    ''' clicking another column sorts it ascending.
    ''' </summary>
    Private Sub LV_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LV.ColumnClick
        If LV.Items.Count = 0 Then Exit Sub

        If e.Column = 0 Then
            lvwColumnSorter.SetType = "Broj"
        Else
            lvwColumnSorter.SetType = CStr(LV.Items(0).SubItems(e.Column).Tag)
        End If

        ' Determine if clicked column is already the column that is being sorted.
        If (e.Column = lvwColumnSorter.SortColumn) Then
            ' Reverse the current sort direction for this column.
            If (lvwColumnSorter.Order = Windows.Forms.SortOrder.Descending) Then
                lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending
            Else
                lvwColumnSorter.Order = Windows.Forms.SortOrder.Descending
            End If
        Else
            ' Set the column number that is to be sorted; default to ascending.
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending
        End If

        ' Perform the sort with these new sort options.
        LV.Sort()

        If LV.Items.Count > 0 Then
            LV.Items(0).Selected = True
            LV.Items(0).EnsureVisible()
        End If

    End Sub


    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Modify()
    End Sub

    ''' <summary>
    ''' Enter edits and Delete removes the selected row. Both are ignored when nothing is selected.
    ''' </summary>
    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        If LV.SelectedItems.Count = 0 Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            Modify()
        ElseIf e.KeyCode = Keys.Delete Then
            Delete()
        End If

    End Sub

    ''' <summary>
    ''' Reopens the single-record form on the selected row's EvID from column 0. Any open instance
    ''' is closed first so the new MyID takes effect.
    ''' </summary>
    Private Sub Modify()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly = True Then Exit Sub
        Try
            EvaluacijaSingleForm.Close()
        Catch ex As Exception
        End Try

        EvaluacijaSingleForm.Owner = Me
        EvaluacijaSingleForm.MyID = CInt(LV.SelectedItems(0).Text)
        EvaluacijaSingleForm.Show()
        EvaluacijaSingleForm.BringToFront()
    End Sub

    Private Sub Delete()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly = True Then Exit Sub
        Dim cmd As SqlCommand
        Dim CommandString As String

        'ako je vezan na neki tender nije ga dozvoljeno izbrisati
        If LV.SelectedItems(0).Font.Bold = True Then
            MsgBox("Ova Evaluacija je već pridružena Tenderu")
            Exit Sub
        End If

        CommandString = ""
        ' The prompt shows the protocol number from column 3. ShowYesNo leaves the answer in
        ' gYesNo, where nonzero means confirmed.
        ShowYesNo(LoadRes(58, -1), LV.SelectedItems(0).SubItems(3).Text, LoadRes(17, -1)) '$0 $1?
        If gYesNo <> 0 Then
            ' Rows in tblEvaluacijaListovi for this EvID are removed before the evaluation itself.
            ' The two statements run as separate commands, and the list is refreshed afterwards.
            CommandString = "DELETE FROM dbo.tblEvaluacijaListovi WHERE EVID=" & LV.SelectedItems(0).Text
            cmd = New SqlCommand(CommandString, AppGetDB)
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()
            cmd.Dispose()
            cmd = Nothing

            CommandString = "DELETE FROM dbo.tblEvaluacija WHERE EVID=" & LV.SelectedItems(0).Text
            cmd = New SqlCommand(CommandString, AppGetDB)
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()
            cmd.Dispose()
            cmd = Nothing


            PopulateLV()
        End If
    End Sub

    ''' <summary>
    ''' Builds the ID list for OptionsForm. With no rows checked it sends the selected ID; with one,
    ''' that row's ID; with several, a comma-joined list such as "12,15,20". A selected row is
    ''' required even when rows are checked, because its ID is also passed to SetPosiljalac.
    ''' </summary>
    Private Sub Printaj()
        Dim MyPrint As String
        Dim i As Integer

        If LV.SelectedItems.Count = 0 Then Exit Sub
        Try
            OptionsForm.Close()
        Catch ex As Exception
        End Try

        MyPrint = ""
        If LV.CheckedItems.Count = 0 Then
            MyPrint = LV.SelectedItems(0).Text
        ElseIf LV.CheckedItems.Count = 1 Then
            MyPrint = LV.CheckedItems(0).Text
        Else
            For i = 0 To LV.CheckedItems.Count - 1
                If MyPrint = "" Then
                    MyPrint = LV.CheckedItems(i).Text
                Else
                    MyPrint = MyPrint & "," & LV.CheckedItems(i).Text
                End If
            Next
        End If

        OptionsForm.Owner = Me
        OptionsForm.SetPosiljalac("EvaluacijaSingle", LV.SelectedItems(0).Text)

        OptionsForm.MyPrijenos = MyPrint

        OptionsForm.Show()
        OptionsForm.BringToFront()

    End Sub

    Private Sub cbPreseseni_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbPreseseni.CheckedChanged
        PopulateLV()
    End Sub

    ''' <summary>
    ''' Checks or unchecks every current row. PopulateLV reads the same box so that rows loaded
    ''' later match.
    ''' </summary>
    Private Sub cbSelect_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbSelect.CheckedChanged
        Dim i As Integer
        For i = 0 To LV.Items.Count - 1
            LV.Items(i).Checked = cbSelect.Checked
        Next
    End Sub
End Class
