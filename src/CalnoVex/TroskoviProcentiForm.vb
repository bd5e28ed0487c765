''' <summary>
''' Maintains percentage entries for cost items, per project: a project is chosen in LB, its entries
''' are listed in LV, and one entry is created or changed with the controls shown while PN is
''' visible. Load sets resource text and user rights first, then fills the three lists, because
''' PopulateLV and PopulateCBOTrosak both read the project that PopulateLB selects. Lock switches
''' between browsing and editing, and cmdPrint and cmdExit change meaning with it: print or leave
''' while browsing, save or cancel while editing. lblCode holds the edited record's ID, and -1 marks
''' a new record, which Save branches on. MyReadonly, set once from user rights, makes cmdNew_Click,
''' Modify and Delete return without acting.
''' </summary>
Public Class TroskoviProcentiForm
    ''' <summary>
    ''' Set only by UserRights; the create, modify and delete routines each check it before doing
    ''' anything.
    ''' </summary>
    Private MyReadonly As Boolean = False

    Private Sub TroskoviProcentiForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Order matters: PopulateLB preselects the first project, and the later calls clear their
        ' lists and return when no project is selected.
        Resursi()
        UserRights()
        PopulateLB()
        PopulateLV()
        PopulateCBOTrosak()
    End Sub

    Private Sub OvaForma_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F1 Then
            CallHelp(0, Me)
        End If
    End Sub

    Private Sub Resursi()
        Text = LoadRes(242, -1)

        ' Setting CancelButton sends the Esc key to cmdExit_Click, which leaves an open edit or
        ' otherwise closes the form.
        CancelButton = cmdExit
        cmdModify.Text = LoadRes(42, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)

        cmdNew.Text = LoadRes(41, 0)

        lblProject.Text = LoadRes(53, -1) & ":"
        lblTrosak.Text = LoadRes(95, -1) & ":"
        lblPosto.Text = LoadRes(243, -1) & ":"
        lblDatum.Text = LoadRes(90, -1) & ":"

        ColumnHeader1.Text = "ID"
        ColumnHeader2.Text = LoadRes(53, -1)

        ColumnHeader3.Text = "ID"
        ' Headers 4 and 5 share one resource text and differ only by suffix, matching the
        ' TrosakNazivEng and TrosakNazivLoc columns that PopulateLV fills.
        ColumnHeader4.Text = LoadRes(71, -1) & " English"
        ColumnHeader5.Text = LoadRes(71, -1) & " Local"
        ColumnHeader6.Text = LoadRes(243, -1)
        ColumnHeader7.Text = LoadRes(90, -1)
        ColumnHeader8.Text = LoadRes(588, -1)
    End Sub

    Private Sub UserRights()
        ' Hides the create and modify buttons; deleting with the Delete key in LV is stopped
        ' instead by the MyReadonly check inside Delete.
        If CurrentUser.SA = 1 Then
            MyReadonly = True

            cmdModify.Visible = False
            cmdNew.Visible = False
        End If
    End Sub

    Private Sub PopulateLB()
        Dim SQLCmd As SqlClient.SqlCommand
        Dim SQLParam As SqlClient.SqlParameter
        Dim SQLReader As SqlClient.SqlDataReader
        Dim itmX As ListViewItem

        ' ProjectsFilter receives the current user's ID, so the projects offered depend on who is
        ' logged in.
        SQLCmd = New SqlClient.SqlCommand("ProjectsFilter", AppGetDB)
        SQLCmd.CommandType = CommandType.StoredProcedure

        SQLParam = New SqlClient.SqlParameter("@UserID", SqlDbType.Int)
        SQLParam.Value = CurrentUser.UserID
        SQLCmd.Parameters.Add(SQLParam)

        SQLReader = SQLCmd.ExecuteReader
        SQLCmd.Dispose()

        LB.Items.Clear()
        Do While SQLReader.Read
            itmX = New ListViewItem
            ' ProjectID is stored as text; PopulateLV, PopulateCBOTrosak and Save read it back
            ' from the selected item and rely on implicit conversion to Integer.
            itmX.Text = SQLReader.Item("ProjectID")
            itmX.SubItems.Add(NullToPrazno(SQLReader.Item("ProjectShortName")))
            ' Tag keeps the project's PosebnoTroskovi value, which PopulateCBOTrosak tests to
            ' choose the set of cost items offered.
            itmX.Tag = SQLReader.Item("PosebnoTroskovi")
            LB.Items.Add(itmX)
        Loop
        SQLReader.Close()

        ' Preselecting the first project gives the dependent lists something to load; with no
        ' projects nothing is selected, so they stay empty.
        If LB.Items.Count > 0 Then
            LB.Items(0).Selected = True
        End If

        Return
    End Sub

 
    Private Sub PopulateLV()
        Dim SQLCmd As SqlClient.SqlCommand
        Dim SQLParam As SqlClient.SqlParameter
        Dim SQLReader As SqlClient.SqlDataReader
        Dim itmX As ListViewItem
        Dim ProjectID As Integer

        ' With no project selected, the entries list is simply emptied.
        If LB.SelectedItems.Count = 0 Then
            LV.Items.Clear()
            Return
        End If

        ProjectID = LB.SelectedItems(0).Text

        SQLCmd = New SqlClient.SqlCommand("TroskoviProcentiLV", AppGetDB)
        SQLCmd.CommandType = CommandType.StoredProcedure

        SQLParam = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
        SQLParam.Value = ProjectID
        SQLCmd.Parameters.Add(SQLParam)


        SQLReader = SQLCmd.ExecuteReader
        SQLCmd.Dispose()

        LV.Items.Clear()
        Do While SQLReader.Read
            itmX = New ListViewItem
            ' The entry ID in the first column is what LoadFields, Delete and the reselection loop
            ' in Save look up.
            itmX.Text = SQLReader.Item("ID")
            itmX.SubItems.Add(NullToPrazno(SQLReader.Item("TrosakNazivEng")))
            itmX.SubItems.Add(NullToPrazno(SQLReader.Item("TrosakNazivLoc")))
            ' Posto is shown with two decimals, so a stored 12.5 appears as 12.50.
            itmX.SubItems.Add(FormatNumber(NullToNula(SQLReader.Item("Posto")), 2))
            itmX.SubItems.Add(NullToPrazno(SQLReader.Item("Datum")))
            itmX.SubItems.Add(NullToPrazno(SQLReader.Item("TrosakGrupaEng")))
            LV.Items.Add(itmX)
        Loop
        SQLReader.Close()


        If LV.Items.Count > 0 Then
            LV.Items(0).Selected = True
        End If

        Return
    End Sub

    Private Sub PopulateCBOTrosak()
        Dim SQLStr As String
        Dim SQLCmd As SqlClient.SqlCommand
        Dim SQLParam As SqlClient.SqlParameter
        Dim SQLReader As SqlClient.SqlDataReader

        SQLStr = ""
        If LB.SelectedItems.Count = 0 Then
            cboTrosak.Items.Clear()
            Return
        End If

        '   @@@ 11.03.2010 dopuna - prikazivanje posebnih 
        If LB.SelectedItems(0).Tag = 0 Then
            ' A Tag of 0 offers cost items from groups whose ProjectID is -1; any other Tag offers
            ' only items from groups tied to the selected project.
            SQLStr = "SELECT dbo.tblTroskovi.*, dbo.tblTroskoviGrupe.ProjectID "
            SQLStr += " FROM dbo.tblTroskovi INNER JOIN "
            SQLStr += " dbo.tblTroskoviGrupe ON dbo.tblTroskovi.TrosakGrupaID = dbo.tblTroskoviGrupe.TrosakGrupaID "
            SQLStr += " WHERE     (dbo.tblTroskoviGrupe.ProjectID = - 1) "
            ' Sorting by group, then local name, keeps items grouped even when English names are
            ' displayed.
            SQLStr += " ORDER BY dbo.tblTroskovi.TrosakGrupaID, dbo.tblTroskovi.TrosakNazivLOC "
        Else
            SQLStr = "SELECT dbo.tblTroskovi.*, dbo.tblTroskoviGrupe.ProjectID "
            SQLStr += " FROM dbo.tblTroskovi INNER JOIN "
            SQLStr += " dbo.tblTroskoviGrupe ON dbo.tblTroskovi.TrosakGrupaID = dbo.tblTroskoviGrupe.TrosakGrupaID "
            SQLStr += " WHERE dbo.tblTroskoviGrupe.ProjectID=@ProjectID "
            SQLStr += " ORDER BY dbo.tblTroskovi.TrosakGrupaID, dbo.tblTroskovi.TrosakNazivLOC "
        End If

        SQLCmd = New SqlClient.SqlCommand(SQLStr, AppGetDB)
        SQLCmd.CommandType = CommandType.Text

        ' The parameter is supplied in both branches, but only the second query text refers to it.
        SQLParam = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
        SQLParam.Value = LB.SelectedItems(0).Text
        SQLCmd.Parameters.Add(SQLParam)

        SQLReader = SQLCmd.ExecuteReader
        SQLCmd.Dispose()

        cboTrosak.Items.Clear()
        Do While SQLReader.Read
            ' Each entry pairs TrosakID with a display name; LoadFields matches entries by this ID
            ' and Save reads it from the selected entry.
            Dim itmX As New clsComboHolder

            itmX.ID = SQLReader.Item("TrosakID")

            ' Only the exact value "English" selects English names; every other language gets the
            ' local names.
            If CurrentUser.Language = "English" Then
                itmX.Naziv = NullToPrazno(SQLReader.Item("TrosakNazivEng"))
            Else
                itmX.Naziv = NullToPrazno(SQLReader.Item("TrosakNazivLoc"))
            End If

            cboTrosak.Items.Add(itmX)
        Loop
        SQLReader.Close()

        If cboTrosak.Items.Count > 0 Then
            cboTrosak.SelectedIndex = 0
        End If

        Return
    End Sub

    ''' <summary>
    ''' True hides LB and LV, moves PN to the top-left corner and shows it, and gives cmdPrint and
    ''' cmdExit the captions for saving and cancelling; False restores the browsing layout.
    ''' </summary>
    Private Sub Lock(ByVal Ulaz As Boolean)
        If Ulaz = False Then ' Exit
            LB.Visible = True
            LV.Visible = True
            PN.Visible = False

            cmdModify.Visible = True
            cmdNew.Visible = True

            cmdPrint.Text = LoadRes(44, 0)
            cmdExit.Text = LoadRes(22, 0)
        Else  'Enter
            LB.Visible = False
            LV.Visible = False

            PN.Location = New Point(12, 12)
            PN.Visible = True

            cmdModify.Visible = False
            cmdNew.Visible = False

            cmdPrint.Text = LoadRes(55, 0)
            cmdExit.Text = LoadRes(45, 0)
        End If

        Return
    End Sub

    ''' <summary>
    ''' Resets the fields to new-record defaults: 100.00 percent, empty date and project, and the
    ''' cost list rebuilt for the current project.
    ''' </summary>
    Private Sub ClearFields()
        lblCode.Text = ""
        txtPosto.Text = FormatNumber(100, 2)
        txtProject.Text = ""
        If cboTrosak.Items.Count > 0 Then
            cboTrosak.SelectedIndex = 0
        End If
        txtDatum.Text = ""
        ' Rebuilding here keeps the cost list in step with the selected project, since
        ' LB_SelectedIndexChanged only reloads the entries list.
        PopulateCBOTrosak()
        Return
    End Sub

    Private Sub LoadFields()
        Dim SQLCmd As SqlClient.SqlCommand
        Dim SQLParam As SqlClient.SqlParameter
        Dim SQLReader As SqlClient.SqlDataReader
        Dim i As Integer

        ' Clearing first means that if no row comes back, the fields show defaults rather than the
        ' previous entry's values.
        ClearFields()

        If LV.SelectedItems.Count = 0 Then Return

        SQLCmd = New SqlClient.SqlCommand("TroskoviProcentiLoad", AppGetDB)
        SQLCmd.CommandType = CommandType.StoredProcedure

        SQLParam = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
        SQLParam.Value = LV.SelectedItems(0).Text
        SQLCmd.Parameters.Add(SQLParam)

        SQLReader = SQLCmd.ExecuteReader
        SQLCmd.Dispose()

        ' If several rows were returned, the fields would keep the last row's values.
        Do While SQLReader.Read
            lblCode.Text = SQLReader.Item("ID")
            txtPosto.Text = FormatNumber(NullToNula(SQLReader.Item("Posto")), 2)
            ' The project name is taken from the second column of the selected LB item rather than
            ' from the query.
            txtProject.Text = LB.SelectedItems(0).SubItems(1).Text
            txtDatum.Text = NullToPrazno(SQLReader.Item("Datum"))
            ' Linear search for the stored TrosakID; if it is not in the current list, the combo
            ' keeps index 0 as set by PopulateCBOTrosak.
            For i = 0 To cboTrosak.Items.Count - 1

                If cboTrosak.Items(i).ID = NullToNula(SQLReader.Item("TrosakID")) Then
                    cboTrosak.SelectedIndex = i
                    Exit For
                End If

            Next
        Loop
        SQLReader.Close()

        Return
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        If LB.SelectedItems.Count = 0 Then Return
        If MyReadonly = True Then Return

        ClearFields()
        ' -1 tells Save to check for duplicates, call the New procedure and read the generated ID
        ' back.
        lblCode.Text = -1
        txtProject.Text = LB.SelectedItems(0).SubItems(1).Text
        ' The cost item can be chosen only when creating; Modify disables the combo, so an
        ' existing entry keeps its item.
        cboTrosak.Enabled = True
        Lock(True)
        cboTrosak.Focus()

        Return
    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' While editing, Exit only cancels the edit without saving; it closes the form only while
        ' browsing.
        If PN.Visible = True Then
            Lock(False)
            Return
        End If

        Sviraj("IZLAZ")

        Me.Close()
        Return
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' The same button prints while browsing and saves while editing, matching the captions
        ' Lock sets.
        If PN.Visible = False Then
            Print()
        Else
            Save()
        End If
    End Sub

    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        If LV.SelectedItems.Count = 0 Then Return
        Modify()
    End Sub

    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        If LV.SelectedItems.Count = 0 Then Return

        ' Enter opens the selected entry for editing and Delete removes it, both through the same
        ' checks as the buttons.
        If e.KeyCode = Keys.Enter Then
            Modify()

        ElseIf e.KeyCode = Keys.Delete Then
            Delete()
        End If

        Return
    End Sub

    Private Sub LB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB.SelectedIndexChanged
        ' Only the entries list is reloaded here; the cost list is rebuilt later by ClearFields
        ' when editing starts.
        PopulateLV()
    End Sub

    Private Sub Save()
        Dim SQLStr As String
        Dim SQLCmd As SqlClient.SqlCommand
        Dim SQLParam As SqlClient.SqlParameter
        Dim TroskoviProcentiID As Integer
        Dim i As Integer
        Dim nZaRec As Integer
        Dim s1 As String


        ' An empty percentage is saved as 0.00 rather than rejected.
        If txtPosto.Text = "" Then
            txtPosto.Text = FormatNumber(0, 2)
        End If

        'PROVERA OBAVEZNIH UNOSA
        s1 = ""
        ' Each failed check adds MM of that field's label to s1, so one message lists every
        ' missing or invalid field before the save is stopped.
        If txtDatum.Text = "" OrElse Not IsDate(txtDatum.Text) Then
            s1 += MM(lblDatum.Text)
        End If

        If Not IsNumeric(txtPosto.Text) Then
            s1 += MM(lblPosto.Text)
        End If

        If cboTrosak.Text = "" Then
            s1 += MM(lblTrosak.Text)
        End If

        If s1 <> "" Then
            MsgBox(MME(s1))
            Return
        End If

        'PROVERA ZA NOVI REKORD
        If lblCode.Text = "-1" Then

            ' For a new record, rows with the same cost item, project and date are counted first;
            ' any count above zero shows a message and aborts, so this form never inserts a second
            ' entry for that combination. Edits skip the check because their cost item cannot
            ' change.
            SQLStr = "SELECT COUNT(ID) "
            SQLStr += "FROM dbo.tblTroskoviProcenti "
            SQLStr += "WHERE (TrosakID = @TrosakID) AND (ProjectID = @ProjectID) AND (Datum = @Datum) "

            SQLCmd = New SqlClient.SqlCommand(SQLStr, AppGetDB)
            SQLCmd.CommandType = CommandType.Text

            SQLParam = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
            SQLParam.Value = cboTrosak.SelectedItem.ID
            SQLCmd.Parameters.Add(SQLParam)

            SQLParam = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            SQLParam.Value = LB.SelectedItems(0).Text
            SQLCmd.Parameters.Add(SQLParam)

            SQLParam = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
            SQLParam.Value = txtDatum.Text
            SQLCmd.Parameters.Add(SQLParam)

            nZaRec = SQLCmd.ExecuteScalar
            SQLCmd.Dispose()

            If nZaRec > 0 Then
                MsgBox(LoadRes(620, -1))
                Return
            End If

        End If


        If lblCode.Text = "-1" Then
            SQLStr = "TroskoviProcentiNew"
        Else
            SQLStr = "TroskoviProcentiModify"
        End If


        SQLCmd = New SqlClient.SqlCommand(SQLStr, AppGetDB)
        SQLCmd.CommandType = CommandType.StoredProcedure

        ' For a new record @ID is an output that returns the generated ID; for an edit it carries
        ' the existing ID as input.
        SQLParam = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
        If lblCode.Text = "-1" Then
            SQLParam.Direction = ParameterDirection.Output
        Else
            SQLParam.Value = lblCode.Text
        End If
        SQLCmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
        SQLParam.Value = cboTrosak.SelectedItem.ID
        SQLCmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
        SQLParam.Value = LB.SelectedItems(0).Text
        SQLCmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@Posto", SqlDbType.Float)
        SQLParam.Value = txtPosto.Text
        SQLCmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
        SQLParam.Value = txtDatum.Text
        SQLCmd.Parameters.Add(SQLParam)

        SQLCmd.ExecuteNonQuery()

        If lblCode.Text = "-1" Then
            ' The output value is read only after ExecuteNonQuery, because output parameters are
            ' filled when the command runs.
            TroskoviProcentiID = SQLCmd.Parameters.Item("@ID").Value
        Else
            TroskoviProcentiID = lblCode.Text
        End If
        SQLCmd.Dispose()

        Log("Save Expenditure Percentage:" & lblCode.Text & "-" & txtPosto.Text)

        ' The list is reloaded and the saved row is found by ID, then selected, focused and
        ' scrolled into view, so the user lands back on it.
        PopulateLV()

        For i = 0 To LV.Items.Count - 1
            If LV.Items(i).Text = TroskoviProcentiID Then
                LV.Items(i).Selected = True
                LV.Items(i).Focused = True
                LV.Items(i).EnsureVisible()
                Exit For
            End If
        Next
        Sviraj("STAVKA")


        ' Returns to browsing only on success; every early return above leaves the edit open for
        ' correction.
        Lock(False)
        Return
    End Sub


    ''' <summary>
    ''' Lock shows the editing controls, then LoadFields clears, rebuilds the cost list and fills
    ''' the fields before focus moves to the percentage box.
    ''' </summary>
    Private Sub Modify()
        If LV.SelectedItems.Count = 0 Then Return
        If MyReadonly = True Then Return

        cboTrosak.Enabled = False
        Lock(True)
        LoadFields()
        txtPosto.Focus()

        Return
    End Sub

    Private Sub Delete()
        Dim SQLStr As String
        Dim SQLCmd As SqlClient.SqlCommand
        Dim SQLParam As SqlClient.SqlParameter

        If LV.SelectedItems.Count = 0 Then Return
        If MyReadonly = True Then Return

        ' ShowYesNo is given the English cost name from LV's second column; gYesNo 0 after it
        ' means the user declined, and nothing is deleted.
        ShowYesNo(LoadRes(58, -1), LV.SelectedItems(0).SubItems(1).Text, LoadRes(17, -1))

        If gYesNo = 0 Then
            Return
        End If

        ' The row is deleted directly by its ID, and the list is then reloaded so it no longer
        ' shows the entry.
        SQLStr = "DELETE FROM dbo.tblTroskoviProcenti WHERE ID=@ID"
        SQLCmd = New SqlClient.SqlCommand(SQLStr, AppGetDB)
        SQLCmd.CommandType = CommandType.Text
        SQLParam = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
        SQLParam.Value = LV.SelectedItems(0).Text
        SQLCmd.Parameters.Add(SQLParam)
        SQLCmd.ExecuteNonQuery()
        SQLCmd.Dispose()

        PopulateLV()

        Return
    End Sub

    ''' <summary>
    ''' TroskoviPostotakReport is run with no parameters, so nothing of the current project
    ''' selection is passed to it; the filled DataSet goes to OpenReport.
    ''' </summary>
    Private Sub Print()
        Dim SQLStr As String
        Dim SQLCmd As SqlClient.SqlCommand
        Dim SQLDTA2 As SqlClient.SqlDataAdapter

        Dim DS As DataSet

        ' KONTEJNER ZA SVE TABELE U IZVESTAJU
        DS = New DataSet

        SQLStr = "TroskoviPostotakReport"

        SQLCmd = New SqlClient.SqlCommand(SQLStr, AppGetDB)
        SQLCmd.CommandType = CommandType.StoredProcedure
        SQLDTA2 = New SqlClient.SqlDataAdapter(SQLCmd)
        SQLDTA2.Fill(DS)
        SQLDTA2.Dispose()

        ' PERFORMANSE !!!
        Cursor.Current = Cursors.WaitCursor

        OpenReport("TroskoviPostotakReport", DS, "", "", "", "", "", "", "", "", "", "", "")
        DS.Dispose()


        Return
    End Sub
End Class
