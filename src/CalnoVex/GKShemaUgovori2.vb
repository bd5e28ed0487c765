''' <summary>
''' Posts general-ledger entries for signed contracts by splitting each contract's fund amount
''' across the lines of a chosen posting scheme. On load the form fills the scheme combo with
''' distinct scheme names from tblSheme and the project combo from the ProjectsFilter procedure for
''' the current user, then clears myLoading so Refresh_Grid is allowed to run. Refresh_Grid lists
''' the selected project's signed contracts, keeping the contract, project and partner IDs on each
''' ListViewItem and the date and amount in its sub-items. Knjizi checks the header fields, then for
''' every checked contract calls GKMasterNew once per scheme line inside one transaction, and
''' afterwards refreshes GKDnevniForm and the grid.
''' </summary>
Public Class GKShemaUgovori2

    ' ''20160705 da se omoguci biranje projekta u prodati projekti   
    Private myLoading As Boolean = True
    ''' <summary>
    ''' Window caption, applied in Resursi.
    ''' </summary>
    Dim myTitle As String = "Knjiženje ugovora po shemama knjizenja II (Fond)"

    Private Sub GKShemaUgovori2_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' myLoading stays True until both combos are filled and the sorter is attached, so
        ' Refresh_Grid exits early if it is reached during startup.
        myLoading = True
        Resursi()
        PopulateCBOSheme()
        PopulateCBOProject()
        ' The sorter must exist before any column click, because LV_ColumnClick reads and changes
        ' its SortColumn and Order.
        lvwColumnSorter = New ListViewColumnSorter()
        Me.LV.ListViewItemSorter = lvwColumnSorter
        myLoading = False
    End Sub

    Private Sub Resursi()
        Me.Text = myTitle
        Me.CancelButton = cmdCancel
        ' lblVN and lblNalog act as links (see their LinkClicked handlers), so they also get
        ' TabStop off below to keep keyboard focus on the input boxes.
        lblVN.Text = LoadRes(83) & ":"
        lblNalog.Text = LoadRes(84) & "/" & LoadRes(90) & ":"
        lblShema.Text = "Shema:"
        lblProject.Text = "Projekat:"
        cmdCancel.Text = LoadRes(45)
        cmdSave.Text = LoadRes(55)
        lblVN.TabStop = False
        lblNalog.TabStop = False

        ' Caption order must match the sub-item order built in Refresh_Grid: ID, project, code,
        ' location, city, partner, date, amount.
        LV.Columns(0).Text = "ID"
        LV.Columns(1).Text = LoadRes(53)
        LV.Columns(2).Text = "Code"
        LV.Columns(3).Text = LoadRes(71)
        LV.Columns(4).Text = LoadRes(73)
        LV.Columns(5).Text = LoadRes(312)
        LV.Columns(6).Text = "Datum"
        LV.Columns(7).Text = "Iznos"

    End Sub

    Private Sub PopulateCBOProject()
        cboProject.Items.Clear()

        ' The project list comes from a stored procedure filtered by the logged-in user's ID, so
        ' different users can see different projects.
        Dim oCMD As New SqlClient.SqlCommand("ProjectsFilter", AppGetDB)
        oCMD.CommandType = CommandType.StoredProcedure

        Dim oPar As SqlClient.SqlParameter
        oPar = New SqlClient.SqlParameter("@UserID", SqlDbType.Int)
        oPar.Value = CurrentUser.UserID
        oCMD.Parameters.Add(oPar)

        ' Disposing the command leaves the reader open; the reader is closed after the loop, which
        ' frees the shared connection from AppGetDB for the next command.
        Dim oRDR As SqlClient.SqlDataReader = oCMD.ExecuteReader
        oCMD.Dispose()

        Dim oItem As clsComboHolder
        While oRDR.Read = True
            oItem = New clsComboHolder
            oItem.ID = oRDR("ProjectID")
            oItem.Naziv = NullToPrazno(oRDR("ProjectShortName"))
            cboProject.Items.Add(oItem)
        End While
        oRDR.Close()
        ' The first project is preselected so Refresh_Grid has a SelectedItem to read; with no
        ' rows the combo stays empty.
        If cboProject.Items.Count > 0 Then
            cboProject.SelectedIndex = 0
        End If

    End Sub

    Private Sub PopulateCBOSheme()
        Dim oCMD As SqlClient.SqlCommand
        Dim sSQL As String = ""

        sSQL = "SELECT DISTINCT NAZIV FROM dbo.tblSheme ORDER BY NAZIV "
        oCMD = New SqlClient.SqlCommand(sSQL, AppGetDB)
        oCMD.CommandType = CommandType.Text
        Dim oRDR As SqlClient.SqlDataReader = oCMD.ExecuteReader
        oCMD.Dispose()
        cboShema.Items.Clear()

        While oRDR.Read
            Dim oItem As New clsComboHolder
            ' Schemes are identified only by name, so ID and Naziv both hold NAZIV; Refresh_Grid
            ' and Knjizi pass SelectedItem.ID as the @NAZIV filter.
            oItem.ID = NullToPrazno(oRDR("NAZIV"))
            oItem.Naziv = NullToPrazno(oRDR("NAZIV"))
            cboShema.Items.Add(oItem)
        End While

        oRDR.Close()

        If cboShema.Items.Count > 0 Then
            cboShema.SelectedIndex = 0
        End If
        Cursor.Current = Cursors.Default

    End Sub

    Private Sub lblNalog_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblNalog.LinkClicked
        ' The next order number is counted per journal type, so nothing is proposed until txtVN
        ' has a value.
        If txtVN.Text <> "" Then
            PredloziSljedeciBrojNaloga()
            txtDatNalog.Focus()
        End If
    End Sub

    Private Sub PredloziSljedeciBrojNaloga()
        Dim sSQL As String = ""

        ' NULL from MAX (no orders yet for this VNID) becomes 0 through NullToNula, so the first
        ' proposed number is 1; a current maximum of 41 proposes 42.
        sSQL = "SELECT MAX(NALOG) AS MMAX FROM dbo.tblGKMaster WHERE VNID=@VNID"
        Dim id As Integer = 0

        Dim oCMD As SqlClient.SqlCommand = New SqlClient.SqlCommand(sSQL, AppGetDB)
        oCMD.CommandType = CommandType.Text
        Dim oPar As SqlClient.SqlParameter = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
        oPar.Value = txtVN.Text
        oCMD.Parameters.Add(oPar)
        Dim oRDR As SqlClient.SqlDataReader = oCMD.ExecuteReader
        oCMD.Dispose()
        While oRDR.Read
            id = NullToNula(oRDR(0))
        End While
        oRDR.Close()
        id = id + 1
        txtNalog.Text = id
        ' The order date defaults to today in the short date format, which Knjizi later parses
        ' back with CDate.
        txtDatNalog.Text = FormatDateTime(Now(), DateFormat.ShortDate)
    End Sub

    Private Sub lblVN_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblVN.LinkClicked
        Try
            ' Any open instance is closed first so the browse form restarts with this form as its
            ' caller; an exception from Close is ignored.
            BrowseForm.Close()
        Catch ex As Exception

        End Try

        BrowseForm.Owner = Me
        ' The browse form is told which form called it and given "%" as its second argument.
        BrowseForm.SetPosiljalac("GKShemaUgovori2", "%")
        BrowseForm.Show()
        BrowseForm.BringToFront()
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Knjizi()
    End Sub

    Private Sub cmdRefresh_Click(sender As Object, e As EventArgs) Handles cmdRefresh.Click
        Refresh_Grid()
    End Sub

    Private Sub LV_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LV.ColumnClick
        ' Clicking the sorted column again switches between Ascending and Descending. Clicking a new
        ' column starts at Ascending.
        If e.Column = lvwColumnSorter.SortColumn Then
            ' Switch the sort order for this column.
            If lvwColumnSorter.Order = SortOrder.Ascending Then
                lvwColumnSorter.Order = SortOrder.Descending
            Else
                lvwColumnSorter.Order = SortOrder.Ascending
            End If
        Else
            ' Set the column number that is to be sorted.
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = SortOrder.Ascending
        End If
        ' Perform the sort with these new sort options.
        Me.LV.Sort()

        ' After sorting, the first row is selected and scrolled into view so the selection follows
        ' the new order.
        If Me.LV.Items.Count > 0 Then
            Me.LV.Items(0).Selected = True
            Me.LV.Items(0).EnsureVisible()
        End If
    End Sub

    Private Sub Refresh_Grid()
        Dim sSQL As String = ""

        ' Exits while the form is still loading, when the combos may not yet be filled.
        If myLoading = True Then Exit Sub

        Cursor.Current = Cursors.WaitCursor

        LV.BeginUpdate()
        LV.Items.Clear()

        sSQL = "SELECT * FROM dbo.tblSheme WHERE NAZIV=@NAZIV ORDER BY ID"
        Dim oCmd As New SqlClient.SqlCommand(sSQL, AppGetDB)
        oCmd.CommandType = CommandType.Text
        Dim oPar As SqlClient.SqlParameter = New SqlClient.SqlParameter("@NAZIV", SqlDbType.NVarChar, 50)
        ' Requires a selected scheme; SelectedItem is read late-bound as a clsComboHolder.
        oPar.Value = cboShema.SelectedItem.ID
        oCmd.Parameters.Add(oPar)

        Dim oDA As New SqlClient.SqlDataAdapter()
        oDA.SelectCommand = oCmd
        Dim oData As DataTable = New DataTable

        oDA.Fill(oData)
        oDA.Dispose()
        oCmd.Dispose()

        Dim sKonta As String = ""
        ' Joins the scheme's KONTO values into a quoted, comma-separated string, for example KONTO
        ' 100 and 200 give '100','200'.
        For i As Integer = 0 To oData.Rows.Count - 1
            If sKonta = "" Then
                sKonta = "'" & oData.Rows(i).Item("KONTO") & "'"
            Else
                sKonta = sKonta & ",'" & oData.Rows(i).Item("KONTO") & "'"
            End If
        Next

        oData.Dispose()
        sSQL = "SELECT dbo.tblTenderi.TenderID, dbo.tblTenderi.ProjectID, ISNULL(dbo.tblProjects.ProjectShortName, N'') AS ProjectShortName,  " & vbCrLf
        sSQL = sSQL & " dbo.tblTenderi.WBCode, dbo.tblTenderi.NazivLoc, ISNULL(dbo.tblGradovi.GradNaziv, N'') AS GradNaziv,  " & vbCrLf
        sSQL = sSQL & " ISNULL(dbo.tblPartners.PartnerName, N'') AS PartnerName, ISNULL(dbo.tblTenderi.PL_Fond, 0) AS Fond, "
        sSQL = sSQL & " SignedOn as DATUM, dbo.tblTenderi.PartnerID " & vbCrLf
        sSQL = sSQL & " FROM dbo.tblProjects INNER JOIN " & vbCrLf
        sSQL = sSQL & " dbo.tblTenderi ON dbo.tblProjects.ProjectID = dbo.tblTenderi.ProjectID INNER JOIN " & vbCrLf
        sSQL = sSQL & " dbo.tblPartners ON dbo.tblTenderi.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
        sSQL = sSQL & " dbo.tblGradovi ON dbo.tblTenderi.GradID = dbo.tblGradovi.GradID  " & vbCrLf
        sSQL = sSQL & " WHERE dbo.tblProjects.ProjectID=@Project " & vbCrLf
        ' Only signed contracts are listed: a NULL SignedOn is turned into an empty value and
        ' excluded.
        sSQL = sSQL & " AND ISNULL(tblTenderi.SignedOn,'')<>'' "

        ' The LIKE clause and the @Filter parameter below are added under the same condition, so
        ' the SQL and its parameters always agree.
        If Me.txtFilter.Text.Trim <> "" Then
            sSQL = sSQL & " AND ISNULL(dbo.tblPartners.PartnerName, N'') LIKE @Filter "
        End If

        oCmd = New SqlClient.SqlCommand(sSQL, AppGetDB)
        oCmd.CommandType = CommandType.Text
        ' Allows up to 300 seconds for the four-table join instead of the default command timeout.
        oCmd.CommandTimeout = 300
        oPar = New SqlClient.SqlParameter("@Project", SqlDbType.Int)
        oPar.Value = cboProject.SelectedItem.ID
        oCmd.Parameters.Add(oPar)

        If Me.txtFilter.Text.Trim <> "" Then
            oPar = New SqlClient.SqlParameter("@Filter", SqlDbType.NVarChar, 256)
            ' Wraps the trimmed text in wildcards, so "abc" matches any partner name containing
            ' abc.
            oPar.Value = "%" & Me.txtFilter.Text.Trim & "%"
            oCmd.Parameters.Add(oPar)
        End If

        Dim oDA2 As New SqlClient.SqlDataAdapter()
        oDA2.SelectCommand = oCmd
        Dim oData2 As DataTable = New DataTable
        oDA2.Fill(oData2)
        oDA2.Dispose()
        oCmd.Dispose()

        Dim oItem As ListViewItem
        For i4 As Integer = 0 To oData2.Rows.Count - 1
            oItem = New ListViewItem
            ' Knjizi reads these fields back: Text as @UgovorID, Tag as @ProjectID and ToolTipText
            ' as @PartnerID.
            oItem.Text = oData2.Rows(i4).Item("TenderID")
            oItem.Tag = oData2.Rows(i4).Item("ProjectID")
            ' ''TAG LOADED BY PARTNER..DO NOT OVERWRITE
            oItem.ToolTipText = CInt(NullToNula(oData2.Rows(i4).Item("PartnerID")))

            oItem.SubItems.Add(NullToPrazno(oData2.Rows(i4).Item("ProjectShortName")))
            oItem.SubItems.Add(NullToPrazno(oData2.Rows(i4).Item("WBCode")))
            oItem.SubItems.Add(NullToPrazno(oData2.Rows(i4).Item("NazivLoc")))
            oItem.SubItems.Add(NullToPrazno(oData2.Rows(i4).Item("GradNaziv")))
            oItem.SubItems.Add(NullToPrazno(oData2.Rows(i4).Item("PartnerName")))
            ' Sub-item 6 (date) becomes @DATDOK and sub-item 7 (amount) is the base that Knjizi
            ' splits by scheme percentages.
            oItem.SubItems.Add(NullToPrazno(oData2.Rows(i4).Item("Datum")))
            ' The amount is shown rounded to two decimals, and Knjizi posts from this displayed
            ' value.
            oItem.SubItems.Add(FormatNumber(NullToNula(oData2.Rows(i4).Item("FOND")), 2))
            LV.Items.Add(oItem)
        Next
        oData2.Dispose()
        ' Selects the first row, if any, before EndUpdate repaints the list.
        If Me.LV.Items.Count > 0 Then
            Me.LV.Items(0).Selected = True
        End If
        LV.EndUpdate()
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub Knjizi()
        Dim sPoruka As String = ""
        If txtVN.Text = "" Then
            ' Each missing field adds one MM line naming its label; a missing date reuses lblNalog
            ' because that label covers both order number and date.
            sPoruka = sPoruka & MM(lblVN.Text)
        End If
        If txtNalog.Text = "" Then
            sPoruka = sPoruka & MM(lblNalog.Text)
        End If
        If txtDatNalog.Text = "" Then
            sPoruka = sPoruka & MM(lblNalog.Text)
        End If
        If cboShema.Text = "" Then
            sPoruka = sPoruka & MM(lblShema.Text)
        End If

        If LV.CheckedItems.Count = 0 Then
            sPoruka = sPoruka & "Niste selektirali niti jedan ugovor " & vbCrLf
        End If

        If sPoruka <> "" Then
            ' All missing fields are reported in one message and nothing is posted.
            MsgBox(MME(sPoruka))
            Exit Sub
        End If

        Dim sSQL As String = ""

        ' Loads every line of the chosen scheme; each line gives an account, a percentage, a
        ' debit/credit flag and the cost, activity, source and unit IDs for its entry.
        sSQL = "SELECT * FROM dbo.tblSheme WHERE NAZIV=@NAZIV "
        Dim oCMD As New SqlClient.SqlCommand(sSQL, AppGetDB)
        oCMD.CommandType = CommandType.Text
        Dim oPar As SqlClient.SqlParameter = New SqlClient.SqlParameter("@NAZIV", SqlDbType.NVarChar, 50)
        oPar.Value = cboShema.SelectedItem.ID
        oCMD.Parameters.Add(oPar)

        Dim da As New SqlClient.SqlDataAdapter()
        da.SelectCommand = oCMD
        Dim dt As DataTable = New DataTable
        da.Fill(dt)

        da.Dispose()
        oCMD.Dispose()
        Dim vIzn As Decimal
        Dim vStavka As Decimal
        Dim i As Integer

        ' Each checked contract gets one GKMasterNew call per scheme line, so 3 contracts on a
        ' 4-line scheme write 12 entries. All calls run in one transaction, so an exception stops
        ' both loops and the calls already made are rolled back.
        Dim oConn As SqlClient.SqlConnection = AppGetDB
        Dim oTran As SqlClient.SqlTransaction = oConn.BeginTransaction()
        Try
        For k As Integer = 0 To LV.CheckedItems.Count - 1
            ' The base amount is parsed back from the formatted text in sub-item 7 of the checked
            ' row.
            vIzn = CDec(FormatNumber(LV.CheckedItems(k).SubItems(7).Text, 2))
            For i = 0 To dt.Rows.Count - 1
                sSQL = "GKMasterNew"

                ' Each command is bound to the open transaction; ADO.NET refuses to run a command
                ' on a connection with a pending local transaction unless the command carries that
                ' transaction.
                oCMD = New SqlClient.SqlCommand(sSQL, oConn, oTran)
                oCMD.CommandType = CommandType.StoredProcedure

                oPar = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
                oPar.Direction = ParameterDirection.Output
                oCMD.Parameters.Add(oPar)

                oPar = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
                oPar.Value = txtVN.Text
                oCMD.Parameters.Add(oPar)

                oPar = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
                ' The order number is sent both as @NALOG and as the document number @DOK.
                oPar.Value = txtNalog.Text
                oCMD.Parameters.Add(oPar)

                oPar = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
                ' The order date text is parsed with CDate on every scheme line, so a date that
                ' fails to parse raises inside the Try and rolls back the whole batch.
                oPar.Value = CDate(txtDatNalog.Text)
                oCMD.Parameters.Add(oPar)

                oPar = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
                oPar.Value = dt.Rows(i).Item("KONTO")
                oCMD.Parameters.Add(oPar)

                oPar = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
                oPar.Value = LV.CheckedItems(k).Tag
                oCMD.Parameters.Add(oPar)

                oPar = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
                oPar.Value = LV.CheckedItems(k).ToolTipText
                oCMD.Parameters.Add(oPar)

                oPar = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
                oPar.Value = txtNalog.Text
                oCMD.Parameters.Add(oPar)

                oPar = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
                oPar.Value = CDate(LV.CheckedItems(k).SubItems(6).Text)
                oCMD.Parameters.Add(oPar)


                ' The line amount is the scheme percentage of the contract amount, rounded to two
                ' decimals: 1,000.00 at POSTO 25 gives 250.00.
                vStavka = CDec(FormatNumber(vIzn * dt.Rows(i).Item("POSTO") / 100, 2))
                ' A DP of 0 or NULL posts the amount on the debit side; any other value posts it
                ' on the credit side, and the opposite side gets 0.
                If NullToNula((dt.Rows(i).Item("DP"))) = 0 Then 'duguje
                    oPar = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
                    oPar.Value = FormatNumber(vStavka, 2)
                    oCMD.Parameters.Add(oPar)

                    oPar = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
                    oPar.Value = 0
                    oCMD.Parameters.Add(oPar)
                Else 'potrazuje
                    oPar = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
                    oPar.Value = 0
                    oCMD.Parameters.Add(oPar)

                    oPar = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
                    oPar.Value = FormatNumber(vStavka, 2)
                    oCMD.Parameters.Add(oPar)

                End If

                oPar = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
                oPar.Value = 0
                oCMD.Parameters.Add(oPar)

                oPar = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
                oPar.Value = 0
                oCMD.Parameters.Add(oPar)

                oPar = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
                ' The local description joins the contract code and the scheme text, so code A1
                ' with OPIS Fond gives "A1 Fond".
                oPar.Value = LV.CheckedItems(k).SubItems(2).Text & " " & dt.Rows(i).Item("OPIS")
                oCMD.Parameters.Add(oPar)

                oPar = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
                oPar.Value = ""
                oCMD.Parameters.Add(oPar)

                oPar = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
                oPar.Value = dt.Rows(i).Item("TRANSAKCIJA")
                oCMD.Parameters.Add(oPar)

                oPar = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
                oPar.Value = dt.Rows(i).Item("IZVORID")
                oCMD.Parameters.Add(oPar)

                oPar = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
                ' The contract ID comes from the row's Text, set to TenderID in Refresh_Grid.
                oPar.Value = LV.CheckedItems(k).Text
                oCMD.Parameters.Add(oPar)

                oPar = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
                oPar.Value = dt.Rows(i).Item("OPIS")
                oCMD.Parameters.Add(oPar)

                oPar = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
                oPar.Value = dt.Rows(i).Item("TROSAKID")
                oCMD.Parameters.Add(oPar)

                oPar = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
                oPar.Value = dt.Rows(i).Item("AKTIVNOST")
                oCMD.Parameters.Add(oPar)

                oPar = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
                oPar.Value = 0
                oCMD.Parameters.Add(oPar)

                oPar = New SqlClient.SqlParameter("@SOE", SqlDbType.Int)
                oPar.Value = 0
                oCMD.Parameters.Add(oPar)

                oPar = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Int)
                oPar.Value = dt.Rows(i).Item("OBRJEDID")
                oCMD.Parameters.Add(oPar)

                oPar = New SqlClient.SqlParameter("@PDVPovrat", SqlDbType.Int)
                oPar.Value = 0
                oCMD.Parameters.Add(oPar)

                oCMD.ExecuteNonQuery()
                oCMD.Dispose()
            Next
        Next
            ' Commit runs only after every contract and scheme line has been written.
            oTran.Commit()
        Catch
            ' On any failure all entries in this batch are undone and the exception is rethrown,
            ' so the journal refresh and unchecking below are skipped.
            oTran.Rollback()
            Throw
        End Try
        dt.Dispose()
        ' Reloads the journal list on GKDnevniForm and selects the entry whose journal type and
        ' order number match what was just posted.
        GKDnevniForm.PopulateLB()
        For ii As Integer = 0 To GKDnevniForm.LB.Items.Count - 1
            If GKDnevniForm.LB.Items(ii).Text = txtVN.Text And GKDnevniForm.LB.Items(ii).SubItems(1).Text = txtNalog.Text Then
                GKDnevniForm.LB.SelectedItems.Clear()
                GKDnevniForm.LB.Items(ii).Selected = True
                GKDnevniForm.LB.Items(ii).Focused = True
                GKDnevniForm.LB.Items(ii).EnsureVisible()
                Exit For
            End If
        Next
        ' Only the first item is handled: if the detail list has rows, its first row is selected
        ' and shown.
        For ii As Integer = 0 To GKDnevniForm.LV.Items.Count - 1
            If ii = 0 Then
                GKDnevniForm.LV.SelectedItems.Clear()
                GKDnevniForm.LV.Items(ii).Selected = True
                GKDnevniForm.LV.Items(ii).Focused = True
                GKDnevniForm.LV.Items(ii).EnsureVisible()
                Exit For
            End If
        Next
        Sviraj("STAVKA")
        ' Runs backwards because unchecking an item removes it from CheckedItems, and a forward
        ' index would skip rows.
        For ik As Integer = LV.CheckedItems.Count - 1 To 0 Step -1
            Me.LV.CheckedItems(ik).Checked = False
        Next
        ' Reloads the contract grid so it shows the current data with nothing checked.
        Me.Refresh_Grid()
    End Sub


#Region "LV column sorter"

    ''' <summary>
    ''' Sorter shared by the load handler, which attaches it to LV, and LV_ColumnClick, which sets
    ''' its column and direction.
    ''' </summary>
    Dim lvwColumnSorter As ListViewColumnSorter
#End Region

End Class
