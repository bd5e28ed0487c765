' Maintains per-project definition rows in tblTipDefinicije. The list LV holds the projects
' returned by ProjectsFilter for the current user, and selecting one fills LVStavke with that
' project's rows. Editing happens in the panel PN, whose visibility acts as the mode flag: while
' it is shown, cmdPrint saves and cmdExit cancels; otherwise they print and close. Lock switches
' between the two modes, and lblCode carries the TipID being edited, with "-1" meaning a new row.
' Save and Delete refresh the lists and call DYNAMIC_OSTALO with the selected project's ID.
Imports System.Data.SqlClient

Public Class CustomDataForm
    ''' <summary>
    ''' True only when UserRights finds CurrentUser.SA equal to 1; while it is set, Modify and
    ''' Delete return at once.
    ''' </summary>
    Dim MyReadOnly As Boolean

    ''' <summary>
    ''' cboTipType is filled before any row is loaded, because LoadFields matches TipType against
    ''' its items. PopulateLVStavke runs after PopulateLV so it sees the first project that
    ''' PopulateLV selected.
    ''' </summary>
    Private Sub CustomDataForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Resursi()
        UserRights()
        PopulateCBOTipType()
        PopulateLV()
        PopulateLVStavke()
    End Sub
    Private Sub OvaForma_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            CallHelp(266, Me)
        End If
    End Sub

    Private Sub Resursi()
        Me.Text = LoadRes(106, -1)
        ' Escape goes through cmdExit_Click, so it cancels edit mode when PN is shown and closes
        ' the form otherwise.
        Me.CancelButton = cmdExit

        cmdNew.Text = LoadRes(41, 0)
        cmdModify.Text = LoadRes(42, 0)
        cmdDelete.Text = LoadRes(43, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)

        ColumnHeader1.Text = LoadRes(1, -1) 'shifra
        ColumnHeader2.Text = LoadRes(53, -1) 'short naziv

        ColumnHeader3.Text = "ID"
        ColumnHeader4.Text = LoadRes(71, -1) & " (Local)"
        ColumnHeader5.Text = LoadRes(71, -1) & " (English)"

        lblTipNazivEng.Text = LoadRes(71, -1) & " (English)"
        lblTipNazivLoc.Text = LoadRes(71, -1) & " (Local)"
        lblTipType.Text = LoadRes(112, -1) & ":"
        cbIzbornik.Text = LoadRes(734, -1)

    End Sub

    Private Sub UserRights()
        If CurrentUser.SA = 1 Then
            MyReadOnly = True

            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
        End If

    End Sub
    Private Sub PopulateLV()
        ' Column 0 holds ProjectID, which PopulateLVStavke, Save and Delete later turn back into
        ' an integer.
        Dim SqlCom As New SqlClient.SqlCommand("ProjectsFilter", AppGetDB())
        SqlCom.CommandType = CommandType.StoredProcedure

        Dim p0 As New SqlClient.SqlParameter("@UserID", SqlDbType.Int)
        p0.Value = CurrentUser.UserID
        SqlCom.Parameters.Add(p0)

        Dim sqlRed As SqlClient.SqlDataReader
        sqlRed = SqlCom.ExecuteReader
        SqlCom.Dispose()

        Dim LI As ListViewItem

        LV.Items.Clear()
        Do While sqlRed.Read
            LI = New ListViewItem
            LI.Text = sqlRed("ProjectID")
            LI.SubItems.Add(NullToPrazno(sqlRed("ProjectShortName")))
            LV.Items.Add(LI)
        Loop
        sqlRed.Close()
        ' Selecting the first row raises LV_SelectedIndexChanged, so LVStavke follows the new
        ' project; with no rows, nothing is selected.
        If LV.Items.Count > 0 Then
            LV.Items(0).Selected = True
        End If

    End Sub

    Private Sub PopulateLVStavke()
        ' With no project selected, the detail list is emptied rather than left showing another
        ' project's rows.
        If LV.SelectedItems.Count = 0 Then
            LVStavke.Items.Clear()
            Exit Sub
        End If

        Dim MyProjectID As Integer = CInt(LV.SelectedItems(0).Text)

        Dim SqlCom As New SqlClient.SqlCommand("SELECT * FROM dbo.tblTipDefinicije WHERE ProjectID=@ProjectID", AppGetDB())
        SqlCom.CommandType = CommandType.Text
        SqlCom.Parameters.Add("@ProjectID", SqlDbType.Int).Value = MyProjectID

        Dim sqlRed As SqlClient.SqlDataReader
        sqlRed = SqlCom.ExecuteReader
        SqlCom.Dispose()

        Dim LI As ListViewItem

        LVStavke.Items.Clear()
        Do While sqlRed.Read
            LI = New ListViewItem
            ' TipID goes into the item text; LoadFields, Delete and the reselect loop in Save all
            ' identify a row by this text.
            LI.Text = sqlRed("TipID")
            LI.SubItems.Add(NullToPrazno(sqlRed("TipNazivLoc")))
            LI.SubItems.Add(NullToPrazno(sqlRed("TipNazivEng")))
            LVStavke.Items.Add(LI)
        Loop
        sqlRed.Close()
        ' Leaving the first row selected lets Enter or Delete act on it without a click, since
        ' LVStavke_KeyDown needs a selection.
        If LVStavke.Items.Count > 0 Then
            LVStavke.Items(0).Selected = True
        End If

    End Sub

    Private Sub PopulateCBOTipType()
        ' Item IDs 0, 1 and 2 equal their indices, which ClearFields relies on when it picks index
        ' 1; ID 1 is the only type for which Save keeps cbIzbornik and cmdIzbornik opens
        ' IzbornikForm.
        cboTipType.Items.Clear()

        Dim c0 As New clsComboHolder
        c0.ID = 0
        c0.Naziv = LoadRes(113, -1)
        cboTipType.Items.Add(c0)
        c0 = Nothing

        c0 = New clsComboHolder
        c0.ID = 1
        c0.Naziv = LoadRes(114, -1)
        cboTipType.Items.Add(c0)
        c0 = Nothing

        c0 = New clsComboHolder
        c0.ID = 2
        c0.Naziv = LoadRes(115, -1)
        cboTipType.Items.Add(c0)
        c0 = Nothing


    End Sub
    ''' <summary>
    ''' True enters edit mode: both lists are disabled, LVStavke is hidden, PN is shown at (12,12),
    ''' and cmdPrint and cmdExit are relabelled. False reverses this. cmdPrint_Click and
    ''' cmdExit_Click both choose their action from PN.Visible.
    ''' </summary>
    Private Sub Lock(ByVal Ulaz As Boolean)

        If Ulaz = False Then
            PN.Visible = False
            LVStavke.Enabled = True
            LVStavke.Visible = True
            LV.Enabled = True
            cmdNew.Visible = True
            cmdModify.Visible = True
            cmdDelete.Visible = True
            cmdPrint.Text = LoadRes(44, 0)
            cmdExit.Text = LoadRes(22, 0)

        Else
            LVStavke.Enabled = False
            LVStavke.Visible = False
            LV.Enabled = False
            PN.Location = New Point(12, 12)
            PN.Visible = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
            cmdPrint.Text = LoadRes(55, 0) 'save
            cmdExit.Text = LoadRes(45, 0) 'cancel
        End If

    End Sub
    Private Sub ClearFields()
        txtTipNazivEng.Text = ""
        txtTipNazivLoc.Text = ""
        ' Index 1 is the item with ID 1, so a cleared form defaults to that type.
        cboTipType.SelectedIndex = 1
        cbIzbornik.Checked = False
    End Sub
    Private Sub LoadFields()
        Dim SqlCom As SqlClient.SqlCommand
        Dim I As Integer
        Dim sqlRed As SqlClient.SqlDataReader

        ' Clearing first means that a missing selection, or a TipID that returns no row, leaves
        ' default values instead of the previous record's.
        ClearFields()
        If LVStavke.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        SqlCom = New SqlClient.SqlCommand("SELECT * FROM tblTipDefinicije " & _
                            "WHERE TipID=@TipID", AppGetDB())
        SqlCom.CommandType = CommandType.Text
        SqlCom.Parameters.Add("@TipID", SqlDbType.Int).Value = LVStavke.SelectedItems(0).Text


        sqlRed = SqlCom.ExecuteReader
        SqlCom.Dispose()

        Do While sqlRed.Read
            lblCode.Text = sqlRed("TipID")
            txtTipNazivEng.Text = NullToPrazno(sqlRed("TipNazivEng"))
            txtTipNazivLoc.Text = NullToPrazno(sqlRed("TipNazivLoc"))
            ' For TipType 2 the loop stops at I = 2; a value matching no item leaves index 1 from
            ' ClearFields.
            For I = 0 To cboTipType.Items.Count - 1
                If cboTipType.Items(I).ID = NullToNula(sqlRed("TipType")) Then
                    cboTipType.SelectedIndex = I
                    Exit For
                End If
            Next
            ' Any nonzero Izbornik value checks the box, not only 1.
            If NullToNula(sqlRed("Izbornik")) = 0 Then
                cbIzbornik.Checked = False
            Else
                cbIzbornik.Checked = True
            End If
        Loop
        sqlRed.Close()
    End Sub
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Delete()
    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' In edit mode this cancels without saving.
        If PN.Visible = True Then
            Lock(False)
        Else
            Sviraj("IZLAZ")
            Me.Close()
        End If

    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ' A new row needs a project, since Save takes ProjectID from the LV selection.
        If LV.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        ClearFields()
        Lock(True)
        ' "-1" marks a new record: Save then calls TipDefinicjeNew and reads the ID back, and
        ' cmdIzbornik_Click will not open IzbornikForm.
        lblCode.Text = "-1"
        txtTipNazivEng.Focus()

    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' The same button prints in browse mode and saves in edit mode, depending on PN.
        If PN.Visible = False Then
            Print()
        Else
            Save()
        End If
    End Sub

    Private Sub LVStavke_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LVStavke.DoubleClick
        If LVStavke.SelectedItems.Count <> 0 Then
            Modify()
        End If
    End Sub

    Private Sub LVStavke_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LVStavke.KeyDown
        If LVStavke.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Enter Then
            Modify()
        ElseIf e.KeyCode = Keys.Delete Then
            Delete()
        End If

    End Sub

    Private Sub LV_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.SelectedIndexChanged
        PopulateLVStavke()
    End Sub

    Private Sub Delete()
        If LVStavke.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly = True Then Exit Sub

        ' The answer is read from gYesNo right after ShowYesNo; any nonzero value goes ahead with
        ' the delete.
        ShowYesNo(LoadRes(58, -1), LVStavke.SelectedItems(0).SubItems(1).Text, LoadRes(17, -1))
        If gYesNo <> 0 Then
            Dim strSQL As String
            Dim SqlCom As SqlClient.SqlCommand

            strSQL = "DELETE FROM dbo.tblTipDefinicije WHERE TipID=@TipID"
            SqlCom = New SqlClient.SqlCommand(strSQL, AppGetDB())
            SqlCom.CommandType = CommandType.Text
            SqlCom.Parameters.Add("@TipID", SqlDbType.Int).Value = LVStavke.SelectedItems(0).Text
            SqlCom.ExecuteNonQuery()
            SqlCom.Dispose()

            ' Rows in tblTipPodaci with the same TipID are removed as well, after the definition
            ' itself.
            strSQL = "DELETE FROM dbo.tblTipPodaci WHERE TipID=@TipID"
            SqlCom = New SqlClient.SqlCommand(strSQL, AppGetDB())
            SqlCom.CommandType = CommandType.Text
            SqlCom.Parameters.Add("@TipID", SqlDbType.Int).Value = LVStavke.SelectedItems(0).Text
            SqlCom.ExecuteNonQuery()
            SqlCom.Dispose()

            ' The deleted row is still listed in LVStavke at this point, so its text can still be
            ' logged.
            Log("Delete Custom Data:" & LVStavke.SelectedItems(0).Text & "-" & LVStavke.SelectedItems(0).SubItems(1).Text)

            DYNAMIC_OSTALO(CInt(LV.SelectedItems(0).Text))
            ' Reloading LV rebuilds the project list and selects its first project, so LVStavke
            ' then shows that project's rows.
            PopulateLV()
        End If

    End Sub
    Private Sub Modify()

        If LVStavke.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly = True Then Exit Sub

        ' Lock runs before LoadFields, so the panel is visible while its fields are filled from
        ' the selected row.
        Lock(True)
        LoadFields()
        txtTipNazivEng.Focus()
    End Sub


    Private Sub Print()

        ' The report data comes from the TipDefinicijeReport stored procedure, called without
        ' parameters, and the filled DataSet is handed to OpenReport.
        Dim ds As New DataSet

        Dim strSQL As String = "TipDefinicijeReport"
        Dim SqlCom As New SqlClient.SqlCommand(strSQL, AppGetDB())
        SqlCom.CommandType = CommandType.StoredProcedure
        Dim sqlDat As New SqlClient.SqlDataAdapter(SqlCom)
        sqlDat.Fill(ds)
        sqlDat.Dispose()

        Windows.Forms.Cursor.Current = Cursors.WaitCursor
        OpenReport("TipDefinicijeReport", ds, "", "", "", "", "", "", "", "", "", "", "")
        ds.Dispose()
    End Sub


    Private Sub Save()
        Dim strSQL As String
        Dim I As Integer
        Dim MyID As Integer
        Dim SqlCom As SqlClient.SqlCommand
        Dim pMyID As SqlClient.SqlParameter
        Dim pProjectID As SqlClient.SqlParameter
        Dim pNaziv As SqlClient.SqlParameter
        Dim pNazivLoc As SqlClient.SqlParameter
        Dim pType As SqlClient.SqlParameter
        Dim pIzbornik As SqlClient.SqlParameter

        Dim MSG As String = ""

        ' Both names are required; the message for each empty field is collected in MSG and shown
        ' in one MsgBox, and nothing is saved.
        If txtTipNazivEng.Text = "" Then
            MSG = MSG & MM(lblTipNazivEng.Text)
        End If
        If txtTipNazivLoc.Text = "" Then
            MSG = MSG & MM(lblTipNazivLoc.Text)
        End If

        If MSG <> "" Then
            MsgBox(MME(MSG))
            Exit Sub
        End If

        ' Only type ID 1 keeps the Izbornik flag; any other type is saved with 0.
        If cboTipType.SelectedItem.ID <> 1 Then
            cbIzbornik.Checked = False
        End If


        If lblCode.Text = "-1" Then 'new record
            strSQL = "TipDefinicjeNew"
        Else
            strSQL = "TipDefinicjeModify"
        End If

        SqlCom = New SqlClient.SqlCommand(strSQL, AppGetDB())
        SqlCom.CommandType = CommandType.StoredProcedure

        pMyID = New SqlClient.SqlParameter("@TipID", SqlDbType.Int)
        ' For a new row, TipID is an output parameter filled by the procedure; otherwise it
        ' carries the existing ID.
        If lblCode.Text = "-1" Then
            pMyID.Direction = ParameterDirection.Output
        Else
            pMyID.Value = lblCode.Text
        End If
        SqlCom.Parameters.Add(pMyID)

        pProjectID = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
        ' cmdNew runs only with a project selected, and edit mode disables LV, so this
        ' selection exists.
        pProjectID.Value = LV.SelectedItems(0).Text
        SqlCom.Parameters.Add(pProjectID)

        pNaziv = New SqlClient.SqlParameter("@TipNazivEng", SqlDbType.NVarChar, 64)
        pNaziv.Value = txtTipNazivEng.Text
        SqlCom.Parameters.Add(pNaziv)

        pNazivLoc = New SqlClient.SqlParameter("@TipNazivLoc", SqlDbType.NVarChar, 64)
        pNazivLoc.Value = txtTipNazivLoc.Text
        SqlCom.Parameters.Add(pNazivLoc)

        pType = New SqlClient.SqlParameter("@TipType", SqlDbType.Int)
        pType.Value = cboTipType.SelectedItem.ID
        SqlCom.Parameters.Add(pType)

        pIzbornik = New SqlClient.SqlParameter("@Izbornik", SqlDbType.Int)
        If cbIzbornik.Checked = False Then
            pIzbornik.Value = 0
        Else
            pIzbornik.Value = 1
        End If
        SqlCom.Parameters.Add(pIzbornik)


        SqlCom.ExecuteNonQuery()

        If lblCode.Text = "-1" Then
            ' Example: if TipDefinicjeNew returns 57 in @TipID, MyID is 57 and the loop below
            ' reselects the row whose text is 57.
            MyID = CInt(SqlCom.Parameters("@TipID").Value)
        Else
            MyID = CInt(lblCode.Text)
        End If

        SqlCom.Dispose()

        ' For a new row, lblCode still holds -1 here, so the log line shows -1 rather than the new
        ' ID.
        Log("Save Custom Data:" & lblCode.Text & "-" & txtTipNazivEng.Text)
        DYNAMIC_OSTALO(CInt(LV.SelectedItems(0).Text))

        ' Only LVStavke is reloaded, so the current project stays selected.
        PopulateLVStavke()

        For I = 0 To LVStavke.Items.Count - 1
            If LVStavke.Items(I).Text = MyID Then
                LVStavke.Items(I).Selected = True
                LVStavke.Items(I).Focused = True
                LVStavke.Items(I).EnsureVisible()
                Exit For
            End If
        Next

        Sviraj("STAVKA")
        Lock(False)

    End Sub


    Private Sub cmdIzbornik_Click(sender As Object, e As EventArgs) Handles cmdIzbornik.Click
        ' Opens IzbornikForm only for an existing row of type ID 1 with the box checked; a new row
        ' has no TipID yet to pass.
        If cboTipType.SelectedItem.ID = 1 AndAlso lblCode.Text <> "-1" Then 'u modu modificiranje podatak
            If cbIzbornik.Checked = True Then 'ako je checked prikazi formu podataka
                Try
                    ' Closing any open instance first, with errors ignored, makes My.Forms supply
                    ' a new IzbornikForm that receives the current TipID.
                    My.Forms.IzbornikForm.Close()
                Catch ex As Exception

                End Try

                My.Forms.IzbornikForm.Owner = Me
                My.Forms.IzbornikForm.MyTipID = CInt(lblCode.Text)
                My.Forms.IzbornikForm.Show()
                My.Forms.IzbornikForm.BringToFront()
            End If
        End If
    End Sub
End Class
