Public Class ProtokolForm
    ''' <summary>
    ''' Set only by UserRights; Modify, Delete and Save return early while it is True.
    ''' </summary>
    Private MyReadOnly As Boolean = False     'prava pristupa ovoj formi
    ''' <summary>
    ''' While True, PopulateLV returns at once, so the combo fills during Load cause no query even
    ''' though their SelectedIndexChanged events call PopulateLV. It also keeps PopulateLV from
    ''' reading cboMjesec.SelectedItem while that combo is still empty.
    ''' </summary>
    Private MyNemojPopulate As Boolean = True 'zbog optimalizacije
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    Private Sub ProtokolForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Order matters here: the year combo gets its selection before the month combo has any
        ' items, so list filling stays off until both combos are ready.
        MyNemojPopulate = True
        Resursi()
        UserRights()
        PopulateCBOGodine()
        PopulateCBOMjesec()
        ' Filling is allowed again only once both combos have a selection, and the single
        ' PopulateLV call below builds the first list.
        MyNemojPopulate = False
        PopulateLV()

        txfPredmet.Focus()
    End Sub
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    Private Sub Resursi()
        'Label/Text/ColumnHeader.Text
        Me.Text = JeziciStuff.LoadRes(695, -1)
        ' Escape triggers cmdExit, which cancels edit mode when the panel is shown and closes the
        ' form otherwise.
        Me.CancelButton = cmdExit

        cmdNew.Text = JeziciStuff.LoadRes(41, 0)
        cmdModify.Text = JeziciStuff.LoadRes(42, 0)
        cmdDelete.Text = JeziciStuff.LoadRes(43, 0)
        cmdPrint.Text = JeziciStuff.LoadRes(44, 0)
        cmdExit.Text = JeziciStuff.LoadRes(22, 0)

        ' The first column shows the record ID as the item text under a blank header; later code
        ' reads the ID from Item.Text and the serial number from SubItems(1).
        ColumnHeader1.Text = " "
        ColumnHeader2.Text = JeziciStuff.LoadRes(293, -1) 'r.br
        ColumnHeader3.Text = JeziciStuff.LoadRes(696, -1) 'predmet
        ColumnHeader4.Text = JeziciStuff.LoadRes(697, -1) 'datum pr.
        ColumnHeader5.Text = JeziciStuff.LoadRes(698, -1) 'pošiljalac
        ColumnHeader6.Text = JeziciStuff.LoadRes(366, -1) 'primalac
        ColumnHeader7.Text = JeziciStuff.LoadRes(87, -1) 'br./datum dok.
        ColumnHeader8.Text = JeziciStuff.LoadRes(167, -1) 'napomena

        lblRBr.Text = JeziciStuff.LoadRes(293, -1) 'r.br
        lblPredmet.Text = JeziciStuff.LoadRes(696, -1) 'predmet
        lblDatumPrijema.Text = JeziciStuff.LoadRes(697, -1) 'datum pr.
        lblPosiljalac.Text = JeziciStuff.LoadRes(698, -1) 'pošiljalac
        lblPrimalac.Text = JeziciStuff.LoadRes(366, -1) 'primalac
        lblBrojDatumDok.Text = JeziciStuff.LoadRes(87, -1) 'br./datum dok.
        lblNapomena.Text = JeziciStuff.LoadRes(167, -1) 'napomena

        lblCopy.Text = "Copy"
    End Sub
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    Private Sub UserRights()
        ' A user with SA equal to 1 gets a read-only form: the buttons that change data are
        ' hidden, and the flag also blocks Modify, Delete and Save. Double-click and the Enter and
        ' Delete keys can still call these. Printing stays available.
        If CurrentUser.SA = 1 Then
            MyReadOnly = True

            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
        End If
    End Sub
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    Private Sub PopulateLV()
        ' Skipped while the combos are being filled during Load.
        If MyNemojPopulate = True Then Exit Sub

        LV.Items.Clear()

        Dim cmd As SqlClient.SqlCommand
        Dim dbRead As SqlClient.SqlDataReader
        Dim LI As ListViewItem
        Dim sSql As String = ""

        '..........................................................................................
        sSql = "SELECT * FROM dbo.tblProtokol  " _
             & "WHERE  CAST(dbo.tblProtokol.Godina as NVARCHAR) LIKE @Godina " _
             & "AND  CAST(MONTH(dbo.tblProtokol.DATUMPRIJEMA) as NVARCHAR) LIKE @Mjesec "

        'txfPredmet
        If txfPredmet.Text <> "" Then
            ' Year and month are always filtered by comparing their text form with LIKE: the "%"
            ' of the blank combo entry matches every row, while a chosen value has no wildcards
            ' and matches exactly, e.g. month 3 matches "3" but not "11". Each text filter below
            ' adds its clause only when its box is not empty, so an empty box places no condition
            ' on that column.
            sSql &= " AND dbo.tblProtokol.Predmet LIKE @Predmet "
        End If

        'txfPosiljalac
        If txfPosiljalac.Text <> "" Then
            sSql &= " AND dbo.tblProtokol.Posiljalac LIKE @Posiljalac "
        End If

        'txfPrimalac
        If txfPrimalac.Text <> "" Then
            sSql &= " AND dbo.tblProtokol.Primalac LIKE @Primalac "
        End If

        'txfDok
        If txfDok.Text <> "" Then
            sSql &= " AND dbo.tblProtokol.BrojDatumDok LIKE @Dok "
        End If

        'txfNapomena
        If txfNapomena.Text <> "" Then
            sSql &= " AND dbo.tblProtokol.Napomena LIKE @Napomena "
        End If

        ' Highest serial numbers come first.
        sSql &= " ORDER BY RBR DESC "
        '..........................................................................................
        cmd = New SqlClient.SqlCommand(sSql, AppGetDB)
        cmd.CommandType = CommandType.Text
        ' All seven parameters are added whatever the filter state; those whose clause was not
        ' appended are simply not referenced by the query text. Each text value is wrapped in % so
        ' the match is a substring search, e.g. typing "abc" in the subject filter finds any
        ' subject containing "abc".
        cmd.Parameters.AddWithValue("@Godina", cboGodina.SelectedItem.ID)
        cmd.Parameters.AddWithValue("@Mjesec", cboMjesec.SelectedItem.ID)
        cmd.Parameters.AddWithValue("@Predmet", "%" & txfPredmet.Text & "%")
        cmd.Parameters.AddWithValue("@Posiljalac", "%" & txfPosiljalac.Text & "%")
        cmd.Parameters.AddWithValue("@Primalac", "%" & txfPrimalac.Text & "%")
        cmd.Parameters.AddWithValue("@Dok", "%" & txfDok.Text & "%")
        cmd.Parameters.AddWithValue("@Napomena", "%" & txfNapomena.Text & "%")
        dbRead = cmd.ExecuteReader
        cmd.Dispose()
        '..........................................................................................
        While dbRead.Read
            LI = New ListViewItem
            ' The ID becomes the item text; Modify, Delete, Print and Save all locate records
            ' through it.
            LI.Text = dbRead.Item("ID")
            LI.SubItems.Add(NullToNula(dbRead.Item("RBR")))
            LI.SubItems.Add(NullToPrazno(dbRead.Item("Predmet")))
            LI.SubItems.Add(NullToPrazno(dbRead.Item("DatumPrijema")))
            LI.SubItems.Add(NullToPrazno(dbRead.Item("Posiljalac")))
            LI.SubItems.Add(NullToPrazno(dbRead.Item("Primalac")))
            LI.SubItems.Add(NullToPrazno(dbRead.Item("BrojDatumDok")))
            LI.SubItems.Add(NullToPrazno(dbRead.Item("Napomena")))
            LV.Items.Add(LI)
        End While
        dbRead.Close()
        '..........................................................................................
        If LV.Items.Count > 0 Then
            ' Selecting the first row, the one with the highest serial, lets Enter, Delete and
            ' double-click act on it without a click.
            LV.Items.Item(0).Selected = True
        End If
        '..........................................................................................
    End Sub
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    Private Sub PopulateCBOGodine()

        cboGodina.Items.Clear()
        ' The first entry holds "%" with a blank caption and means all years, because PopulateLV
        ' matches the year with LIKE.
        Dim cboHolder As New clsComboHolder

        cboHolder.ID = "%"
        cboHolder.Naziv = " "
        cboGodina.Items.Add(cboHolder)

        ' Twenty-three fixed years, 2003 to 2025 inclusive, each with its number as both ID and
        ' caption.
        For i As Integer = 2003 To 2025
            cboHolder = New clsComboHolder
            cboHolder.ID = i
            cboHolder.Naziv = i
            cboGodina.Items.Add(cboHolder)
        Next

        Dim G As Integer = Now.Year

        ' A clock year outside the list falls back to the last year, e.g. a system year of 2030
        ' selects 2025, so a year is always preselected.
        If (G < 2003) Or (G > 2025) Then
            G = 2025 'ako je kompjuter tmmp.. namješten -> neizbjezno :)
        End If

        'set tekuci..
        For i As Integer = 0 To cboGodina.Items.Count - 1
            ' The "%" entry is skipped before the numeric comparison, since comparing "%" with an
            ' integer would try to convert "%" to a number and fail.
            If cboGodina.Items(i).id <> "%" Then
                If cboGodina.Items(i).id = G Then
                    cboGodina.SelectedIndex = i
                    Exit Sub
                End If
            End If
        Next

    End Sub
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    Private Sub PopulateCBOMjesec()

        cboMjesec.Items.Clear()
        Dim cboHolder As New clsComboHolder

        ' Entry 0 is "%", meaning every month, and is selected below so the list starts unfiltered
        ' by month.
        cboHolder.ID = "%"
        cboHolder.Naziv = " "
        cboMjesec.Items.Add(cboHolder)

        For i As Integer = 1 To 12
            cboHolder = New clsComboHolder
            cboHolder.ID = i
            ' Months 1 to 12 keep their number as ID, which PopulateLV compares with
            ' MONTH(DatumPrijema); the caption comes from Mjesec.
            cboHolder.Naziv = Mjesec(i)
            cboMjesec.Items.Add(cboHolder)
        Next

        cboMjesec.SelectedIndex = 0 'svi

    End Sub
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ' A new entry is marked by lblCode "-1", which Save reads to call ProtokolNew and to read
        ' the new ID back.
        ClearFields()
        lblCode.Text = "-1"
        ' The copy link is offered only for new entries; Modify hides it.
        lblCopy.Visible = True

        ' The receipt date is filled in before SljedeciRBr runs, since with the blank year entry
        ' the next serial is computed from this date's year.
        txtDatumPrijema.Text = FormatDateTime(Now, DateFormat.ShortDate)
        SljedeciRBr()

        ' Edit mode is entered last, after the fields hold their starting values.
        Lock(True)
        txtPredmet.Focus()
    End Sub
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Delete()
    End Sub
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' While the edit panel is shown this button saves; otherwise it prints the listed rows.
        ' Lock changes its caption to match.
        If PN.Visible = False Then
            Print()
        Else
            Save()
        End If
    End Sub
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' With the panel shown, exit acts as cancel: the panel is hidden and nothing is written,
        ' and the typed values stay in the text boxes until the next ClearFields.
        If PN.Visible = True Then
            Lock(False)
        Else
            Sviraj("IZLAZ")
            Me.Close()
        End If
    End Sub
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    Private Sub Lock(ByVal Ulaz As Boolean)
        ' False returns to list mode. True hides the list, the year, month, subject, sender and
        ' recipient filters and the new, modify and delete buttons, and shows the panel PN.
        If Ulaz = False Then
            '# Prikažemo ListView, Locker-e
            PN.Visible = False
            LV.Visible = True
            ' Read-only users never reach edit mode, since cmdNew is hidden for them and Modify
            ' returns early, so showing these buttons again only follows an edit by a user with
            ' rights.
            cmdNew.Visible = True
            cmdModify.Visible = True
            cmdDelete.Visible = True

            ' The captions go back to the list-mode texts that Resursi set.
            cmdPrint.Text = JeziciStuff.LoadRes(44, 0)
            cmdExit.Text = JeziciStuff.LoadRes(22, 0)


            cboGodina.Visible = True
            cboMjesec.Visible = True
            txfPredmet.Visible = True
            txfPosiljalac.Visible = True
            txfPrimalac.Visible = True
        Else
            '#  Ako ulazimo u EDIT-MOD, Sklanjamo ListView, Locker-e
            LV.Visible = False
            ' The panel is moved to a fixed spot near the top-left corner of the form, where it
            ' takes the list's place on screen.
            PN.Location = New Point(12, 9)
            PN.Visible = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False

            ' The print and exit buttons get edit-mode captions; their click handlers check
            ' PN.Visible to act as save and cancel.
            cmdPrint.Text = JeziciStuff.LoadRes(55, 0)
            cmdExit.Text = JeziciStuff.LoadRes(45, 0)

            cboGodina.Visible = False
            cboMjesec.Visible = False
            txfPredmet.Visible = False
            txfPosiljalac.Visible = False
            txfPrimalac.Visible = False
        End If
    End Sub
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    Private Sub ClearFields()
        ' lblCode is left untouched here; cmdNew and LoadFields set it themselves.
        txtRbr.Text = ""
        txtPredmet.Text = ""
        txtDatumPrijema.Text = ""
        txtPosiljalac.Text = ""
        txtPrimalac.Text = ""
        txtBrojDatumDok.Text = ""
        txtNapomena.Text = ""
    End Sub
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    Private Sub LoadFields()
        ' Fields are cleared first so that, if no row is selected or the ID is not found, the
        ' panel shows blanks rather than the previous record.
        ClearFields()

        If LV.SelectedItems.Count = 0 Then Exit Sub

        '..........................................................................................
        Dim dbRead As SqlClient.SqlDataReader
        Dim cmd As SqlClient.SqlCommand
        ' The record is read again from the database by the ID in the selected row's text, so the
        ' panel shows the stored values rather than the list's copy.
        cmd = New SqlClient.SqlCommand("SELECT * FROM dbo.tblProtokol WHERE ID=@ID", AppGetDB)
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@ID", LV.SelectedItems(0).Text)
        dbRead = cmd.ExecuteReader
        cmd.Dispose()
        '..........................................................................................
        While dbRead.Read
            ' lblCode gets the record ID here, which makes Save update this record with
            ' ProtokolModify.
            lblCode.Text = dbRead.Item("ID")
            txtRbr.Text = NullToNula(dbRead.Item("RBR"))
            txtPredmet.Text = NullToPrazno(dbRead.Item("PREDMET"))
            txtDatumPrijema.Text = NullToPrazno(dbRead.Item("DATUMPRIJEMA"))
            txtPosiljalac.Text = NullToPrazno(dbRead.Item("POSILJALAC"))
            txtPrimalac.Text = NullToPrazno(dbRead.Item("PRIMALAC"))
            txtBrojDatumDok.Text = NullToPrazno(dbRead.Item("BROJDATUMDOK"))
            txtNapomena.Text = NullToPrazno(dbRead.Item("NAPOMENA"))
        End While
        dbRead.Close()
        '..........................................................................................
    End Sub
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    Private Sub txfOVI_TextChanged(sender As Object, e As System.EventArgs) Handles txfNapomena.TextChanged, txfDok.TextChanged, txfPrimalac.TextChanged, txfPosiljalac.TextChanged, txfPredmet.TextChanged
        ' Every keystroke in any of the five filter boxes re-runs the query.
        PopulateLV()
    End Sub
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    Private Sub cboOVI_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboMjesec.SelectedIndexChanged, cboGodina.SelectedIndexChanged
        ' Also fires while the combos are filled during Load; MyNemojPopulate turns those calls
        ' into no-ops.
        PopulateLV()
    End Sub
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Modify()
    End Sub
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        ' Enter edits and Delete removes the selected entry; for read-only users both end early
        ' inside Modify and Delete.
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Modify()
        ElseIf e.KeyCode = Keys.Delete Then
            Delete()
        End If
    End Sub
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    Private Sub SljedeciRBr()
        ' Computes the next serial number for the year and writes it to txtRbr; the user may still
        ' change it before saving.
        Dim MAX As Integer = 0

        Dim cmd As SqlClient.SqlCommand
        Dim dbRead As SqlClient.SqlDataReader


        ' The next serial runs per year and uses the year shown in cboGodina. With the blank "all
        ' years" entry it uses the year of the receipt date, which Save sends as @Godina.
        Dim SQL_MAX As String = "SELECT MAX(RBR) AS MMAX FROM dbo.tblProtokol WHERE YEAR(DatumPrijema)=@Godina"

        '..........................................................................................
        cmd = New SqlClient.SqlCommand(SQL_MAX, AppGetDB)
        cmd.CommandType = CommandType.Text
        ' SelectedIndex 0 is the "%" entry that PopulateCBOGodine adds first.
        If cboGodina.SelectedIndex = 0 Then
            cmd.Parameters.AddWithValue("@Godina", Year(txtDatumPrijema.Text))
        Else
            cmd.Parameters.AddWithValue("@Godina", cboGodina.SelectedItem.ID)
        End If
        dbRead = cmd.ExecuteReader
        '..........................................................................................
        While dbRead.Read
            ' MAX(RBR) yields one row, which is null when the year has no entries; that value goes
            ' through NullToNula before the increment. Example: if the highest serial for 2024 is
            ' 41, txtRbr shows 42.
            MAX = NullToNula(dbRead.Item("MMAX"))
        End While
        dbRead.Close()
        '..........................................................................................
        MAX += 1
        '..........................................................................................
        txtRbr.Text = MAX
    End Sub
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    Private Sub Modify()
        ' Needs a selection and write rights. The copy link is only for new entries, so it is
        ' hidden here; the panel is then shown and filled from the database by LoadFields.
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub
        lblCopy.Visible = False
        Lock(True)
        LoadFields()
        txtPredmet.Focus()
    End Sub
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    Private Sub Delete()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub

        ' The confirmation shows the entry's serial number from SubItems(1); gYesNo equal to 0 is
        ' taken as a refusal.
        ShowYesNo(JeziciStuff.LoadRes(58, -1), LV.SelectedItems(0).SubItems(1).Text, JeziciStuff.LoadRes(17, -1))
        If gYesNo = 0 Then Exit Sub


        Dim cmd As SqlClient.SqlCommand
        Dim sSql As String
        '..........................................................................................
        'obrišemo slog
        sSql = "DELETE FROM dbo.tblProtokol WHERE ID=@ID"
        cmd = New SqlClient.SqlCommand(sSql, AppGetDB)
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@ID", LV.SelectedItems(0).Text)
        ' The row is deleted in the database first, then logged by ID, then removed from the list,
        ' so the list only loses a row after the command has run without raising an error.
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        Log("Delete Protokol:" & LV.SelectedItems(0).Text)
        '..........................................................................................
        LV.Items.Item(LV.SelectedItems(0).Index).Remove()
        '..........................................................................................
    End Sub
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    Private Sub Print()
        If LV.Items.Count = 0 Then Exit Sub
        '..........................................................................................
        'napravimo string id-jeva
        Dim S As String = ""
        ' The IDs of every listed row are joined with commas in display order, e.g. rows with IDs
        ' 17, 9 and 4 give "17,9,4", so the report receives exactly what the current filters show.
        For i As Integer = 0 To LV.Items.Count - 1
            If S = "" Then
                S = LV.Items.Item(i).Text
            Else
                S &= "," & LV.Items.Item(i).Text
            End If
        Next
        '..........................................................................................
        'report, pa ga prikažemo..
        Dim R As DevExpress.XtraReports.UI.XtraReport
        ' rptx_Protokol takes the ID string in its constructor; the preview opens through
        ' ReportPrintTool's ribbon preview.
        R = New rptx_Protokol(S)
        Dim reportPrintTool1 As New DevExpress.XtraReports.UI.ReportPrintTool(R, False)
        reportPrintTool1.ShowRibbonPreview()
        '..........................................................................................
    End Sub
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    Private Sub Save()
        Dim cmd As SqlClient.SqlCommand
        Dim p As SqlClient.SqlParameter
        Dim ID As Integer = 0 'id rec
        Dim i As Integer
        ' Read-only users cannot save even if the panel were shown.
        If MyReadOnly Then Exit Sub
        '..........................................................................................
        'provjeriti required zavisne kontrole
        Dim s As String = ""
        ' Serial number and receipt date are required; the captions of every missing field are
        ' gathered into one message and nothing is written.
        If txtRbr.Text = "" Then s = s & MM(lblRBr.Text)
        If txtDatumPrijema.Text = "" Then s = s & MM(lblDatumPrijema.Text)
        If s <> "" Then
            MsgBox(MME(s))
            Exit Sub
        End If
        '..........................................................................................
        Dim proc As String = ""
        ' "-1" comes from cmdNew; any other value is the ID loaded by LoadFields.
        If lblCode.Text = "-1" Then
            proc = "ProtokolNew"
        Else
            proc = "ProtokolModify"
        End If
        '..........................................................................................
        cmd = New SqlClient.SqlCommand(proc, AppGetDB)
        cmd.CommandType = CommandType.StoredProcedure
        '..........................................................................................
        'VAZNO!!! redom po stored proced
        p = New SqlClient.SqlParameter("@ID", SqlDbType.Int) 'tblID
        ' For a new record @ID is an output parameter that the procedure fills with the new ID;
        ' for an edit it carries the existing ID.
        If lblCode.Text = "-1" Then
            p.Direction = ParameterDirection.Output
        Else
            p.Value = lblCode.Text
        End If
        cmd.Parameters.Add(p)

        p = New SqlClient.SqlParameter("@Godina", SqlDbType.Int)
        ' Godina is taken from the receipt date, not from the year combo, e.g. a date in March
        ' 2024 stores 2024, so the row is later found under that year by the list filter.
        p.Value = Year(txtDatumPrijema.Text)
        cmd.Parameters.Add(p)

        p = New SqlClient.SqlParameter("@RBR", SqlDbType.Int)
        p.Value = txtRbr.Text
        cmd.Parameters.Add(p)

        p = New SqlClient.SqlParameter("@Predmet", SqlDbType.NVarChar, 512)
        p.Value = txtPredmet.Text
        cmd.Parameters.Add(p)

        p = New SqlClient.SqlParameter("@DatumPrijema", SqlDbType.SmallDateTime)
        ' CDate reads the text with the current culture, as Year above does; text that cannot be
        ' read as a date stops Save with an error before the procedure runs.
        p.Value = CDate(txtDatumPrijema.Text)
        cmd.Parameters.Add(p)

        p = New SqlClient.SqlParameter("@Posiljalac", SqlDbType.NVarChar, 512)
        p.Value = txtPosiljalac.Text
        cmd.Parameters.Add(p)

        p = New SqlClient.SqlParameter("@Primalac", SqlDbType.NVarChar, 512)
        p.Value = txtPrimalac.Text
        cmd.Parameters.Add(p)

        p = New SqlClient.SqlParameter("@BrojDatumDok", SqlDbType.NVarChar, 128)
        p.Value = txtBrojDatumDok.Text
        cmd.Parameters.Add(p)

        p = New SqlClient.SqlParameter("@Napomena", SqlDbType.NVarChar, 512)
        p.Value = txtNapomena.Text
        cmd.Parameters.Add(p)
        '..........................................................................................
        cmd.ExecuteNonQuery()
        If lblCode.Text = "-1" Then
            ' The new ID can be read from the output parameter only after ExecuteNonQuery.
            ID = cmd.Parameters("@ID").Value
        Else
            ID = lblCode.Text
        End If
        cmd.Dispose()
        '..........................................................................................
        Log("Save Protokol:" & ID)
        '..........................................................................................
        'populate LV (manual insert)
        Dim LI As New ListViewItem
        LI.Text = ID
        LI.SubItems.Add(txtRbr.Text)
        LI.SubItems.Add(txtPredmet.Text)
        LI.SubItems.Add(txtDatumPrijema.Text)
        LI.SubItems.Add(txtPosiljalac.Text)
        LI.SubItems.Add(txtPrimalac.Text)
        LI.SubItems.Add(txtBrojDatumDok.Text)
        LI.SubItems.Add(txtNapomena.Text)

        ' lblCode still tells insert from edit at this point, since only cmdNew and LoadFields
        ' change it.
        If lblCode.Text = "-1" Then
            'insert
            LV.Items.Add(LI)
        Else
            'edit
            LV.Items(LV.SelectedItems(0).Index) = LI
        End If

        '..........................................................................................
        'make it visible ne ovoj zapravo za -1
        For i = 0 To LV.Items.Count - 1
            ' The saved row is found by comparing its ID text numerically with ID, then selected,
            ' focused and scrolled into view.
            If CDbl(LV.Items.Item(i).Text) = ID Then
                LV.Items.Item(i).Selected = True
                LV.Items.Item(i).Focused = True
                LV.Items.Item(i).EnsureVisible()
                Exit For
            End If
        Next
        '..........................................................................................
        Sviraj("STAVKA")
        '..........................................................................................
        Lock(False)
        '..........................................................................................
        If lblCode.Text = "-1" Then
            ' After a new entry focus goes to cmdNew, ready for the next one; after an edit it
            ' returns to the list.
            cmdNew.Focus()
        Else
            LV.Focus()
        End If
        '..........................................................................................
    End Sub
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    Private Sub lblCopy_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblCopy.LinkClicked
        ' Needs a selected row; in new-entry mode the list is hidden but keeps the selection it
        ' had before cmdNew.
        If LV.SelectedItems.Count = 0 Then Exit Sub
        '..........................................................................................
        txtPredmet.Text = LV.SelectedItems(0).SubItems(2).Text
        ' SubItems 2 to 7 hold subject, receipt date, sender, recipient, document number/date and
        ' note, in the column order used by PopulateLV and Save. The serial in SubItems(1) is not
        ' copied, so the new serial from SljedeciRBr stays.
        txtDatumPrijema.Text = LV.SelectedItems(0).SubItems(3).Text
        txtPosiljalac.Text = LV.SelectedItems(0).SubItems(4).Text
        txtPrimalac.Text = LV.SelectedItems(0).SubItems(5).Text
        txtBrojDatumDok.Text = LV.SelectedItems(0).SubItems(6).Text
        txtNapomena.Text = LV.SelectedItems(0).SubItems(7).Text
        '..........................................................................................
    End Sub
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
    '------------------------------------------------------------------------------------------------
End Class
