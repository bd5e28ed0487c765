''' <summary>
''' Lists contracts from the project, partner and location tables and posts general-ledger lines for
''' the checked ones, using the rows of a chosen scheme. Load fills the captions and both combo
''' boxes while myLoading is True, so nothing rebuilds the list during startup. cmdRefresh rebuilds
''' the list through PopulateLV, which has three modes picked by chkKamate and chkAnaliticki. Each
''' mode stores a contract's ID, project and partner on the ListViewItem itself, and Snimi reads
''' them back from there. Snimi checks the header fields and writes one GKMasterNew call per checked
''' contract per scheme row inside a single transaction. After it commits, it refreshes and
''' repositions GKDnevniForm and unchecks the contracts.
''' </summary>
Public Class GKShemaUgovoriForm
    ''' <summary>
    ''' Re-entrancy guard: while True, PopulateLV and the checkbox and combo handlers return at
    ''' once. It is set around startup and around programmatic edits of txtOpPos.
    ''' </summary>
    Dim myLoading As Boolean = True
    ''' <summary>
    ''' A ready-made SQL IN list of quoted status literals, concatenated straight into queries when
    ''' chkStatus is checked. Any literal added here must keep its single quotes and have any inner
    ''' apostrophe doubled.
    ''' </summary>
    Dim StatStr As String = "'Izdano rješenje o plaćanju','4. Izdato Rješenje o naknadi','4A. Izdato Rješenje opća naknada','4B. Izdato Rješenje operatoru sistema'"
    ''' <summary>
    ''' Default caption. PopulateLV overwrites Me.Text with progress messages and restores this
    ''' value when it finishes or fails.
    ''' </summary>
    Dim myTitle As String = "Knjiženje ugovora po shemama knjizenja"
    ''' <summary>
    ''' Sorter attached to LV once the form has loaded. Column-click handling that uses it is not in
    ''' this class.
    ''' </summary>
    Dim lvwColumnSorter As ListViewColumnSorter

    ''' <summary>
    ''' Startup order matters: captions first, then the scheme and project combos, and only then is
    ''' myLoading cleared. Combo events raised while filling therefore cannot start a list reload.
    ''' </summary>
    Private Sub GKShemaUgovoriForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        myLoading = True
        Resursi()
        PopulateCBOSheme()
        PopulateCBOProject()
        myLoading = False
        lvwColumnSorter = New ListViewColumnSorter()
        Me.LV.ListViewItemSorter = lvwColumnSorter
    End Sub

    ''' <summary>
    ''' Sets the form caption, the Esc button and the localized captions for the labels, buttons and
    ''' the nine LV columns. The number passed to LoadRes picks a text resource.
    ''' </summary>
    Private Sub Resursi()
        Me.Text = myTitle
        Me.CancelButton = Me.cmdCancel

        lblVN.Text = JeziciStuff.LoadRes(83, -1) + ":"
        lblNalog.Text = JeziciStuff.LoadRes(84, -1) + "/" + JeziciStuff.LoadRes(90, -1) + ":"
        lblDok.Text = JeziciStuff.LoadRes(87, -1) + "/" + JeziciStuff.LoadRes(90, -1) + ":"
        lblShema.Text = "Shema:"

        Me.cmdCancel.Text = JeziciStuff.LoadRes(45, -1)
        Me.cmdSave.Text = JeziciStuff.LoadRes(55, -1)
        cmdCopyDatum.TabStop = False
        lblVN.TabStop = False
        lblNalog.TabStop = False

        ' Default headings for LV. PopulateLV renames columns 6 to 8 in interest mode and sets
        ' them back to these resources in the other two modes.
        LV.Columns(0).Text = "ID"
        LV.Columns(1).Text = JeziciStuff.LoadRes(53, -1)
        LV.Columns(2).Text = "Code"
        LV.Columns(3).Text = JeziciStuff.LoadRes(71, -1)
        LV.Columns(4).Text = JeziciStuff.LoadRes(73, -1)
        LV.Columns(5).Text = JeziciStuff.LoadRes(145, -1)
        LV.Columns(6).Text = JeziciStuff.LoadRes(295, -1)
        LV.Columns(7).Text = JeziciStuff.LoadRes(657, -1)
        LV.Columns(8).Text = JeziciStuff.LoadRes(175, -1)
    End Sub

    ''' <summary>
    ''' When the journal-type box loses focus, CheckVN's result is shown in lbnVN. An empty result
    ''' opens the browse form so a valid type can be picked, and an empty box just clears the label.
    ''' </summary>
    Private Sub txtVN_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVN.Leave
        If txtVN.Text <> "" Then
            lbnVN.Text = CheckVN(txtVN.Text)
            If lbnVN.Text = "" Then
                Skakanje("VrsteNaloga")
            End If
        Else
            lbnVN.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Reopens the shared BrowseForm owned by this form, passing Posiljalac and DodFilter to
    ''' SetPosiljalac before showing it in front.
    ''' </summary>
    Private Sub Skakanje(ByVal Posiljalac As String, Optional ByVal DodFilter As String = "%", Optional ByVal DodFilterProject As String = "%")
        Dim POS As String = Posiljalac
        ' Closing first resets any instance that is already open. A failure while closing, such as
        ' a form that was never shown, is swallowed so the reopen still happens.
        Try
            BrowseForm.Close()
        Catch ex As Exception

        End Try
        BrowseForm.Owner = Me
        BrowseForm.SetPosiljalac(Posiljalac, DodFilter)
        BrowseForm.Show()
        BrowseForm.BringToFront()
    End Sub

    ''' <summary>
    ''' Proposes the next journal number only when a journal type is entered, because the number is
    ''' computed per VNID. Focus then moves to the journal date.
    ''' </summary>
    Private Sub lblNalog_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblNalog.LinkClicked
        If txtVN.Text <> "" Then
            PredloziSljedeciBrojNaloga()
            txtDatNalog.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Reads the highest NALOG stored for the current VNID and proposes one more, and it also fills
    ''' the journal date with today's short date.
    ''' </summary>
    Private Sub PredloziSljedeciBrojNaloga()
        Dim SQL As String = ""
        SQL = "SELECT MAX(NALOG) AS MMAX FROM dbo.tblGKMaster WHERE VNID=@VNID"
        Dim Cmd As SqlClient.SqlCommand
        Dim xPar As SqlClient.SqlParameter
        Dim Rec As SqlClient.SqlDataReader
        Dim Pom As Integer = 0
        Cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
        Cmd.CommandType = CommandType.Text
        xPar = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
        xPar.Value = txtVN.Text
        Cmd.Parameters.Add(xPar)
        Rec = Cmd.ExecuteReader
        ' The reader stays open after the command is disposed. It is read and closed below.
        Cmd.Dispose()
        ' MAX returns exactly one row. On a VNID with no journals that row holds NULL, and Pom
        ' takes whatever NullToNula returns for it.
        Do While Rec.Read
            Pom = NullToNula(Rec(0))
        Loop
        Rec.Close()
        ' Example: if the highest journal for this type is 41, the box gets 42.
        Pom = Pom + 1
        txtNalog.Text = Pom
        ' Format value 2 is the short-date style of the current culture. Snimi parses this text
        ' back with CDate.
        txtDatNalog.Text = FormatDateTime(Now, 2)
    End Sub

    ''' <summary>
    ''' Opens the browse form with the sender key "GKShemaUgovori" and a "%" filter, in the same
    ''' close-and-reopen way as Skakanje.
    ''' </summary>
    Private Sub lblVN_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblVN.LinkClicked
        Try
            BrowseForm.Close()
        Catch ex As Exception

        End Try
        BrowseForm.Owner = Me
        BrowseForm.SetPosiljalac("GKShemaUgovori", "%")
        BrowseForm.Show()
        BrowseForm.BringToFront()
    End Sub

    ''' <summary>
    ''' Rebuilds LV in one of three modes. Interest mode is used when chkKamate is checked.
    ''' Otherwise the analytic mode runs when chkAnaliticki is checked, and the synthetic mode runs
    ''' when it is not. Each item carries TenderID as Text, ProjectID as Tag and PartnerID as
    ''' ToolTipText, followed by eight subitems. Snimi depends on this exact layout, with the
    ''' posting amount in SubItems(6).
    ''' </summary>
    Friend Sub PopulateLV()
        Dim SQL As String = ""
        Dim Cmd As SqlClient.SqlCommand
        Dim xPar As SqlClient.SqlParameter
        Dim rowDuguje As DataRow
        Dim i As Integer
        Dim lvi As ListViewItem
        Dim Novi As String = ""
        ' Does nothing during startup or programmatic edits. The cursor and BeginUpdate below are
        ' reached only for a real reload.
        If myLoading = True Then Exit Sub
        Cursor.Current = Cursors.WaitCursor
        ' Paired with the EndUpdate at the end of the method, and with the EndUpdate calls in both
        ' Catch blocks that leave early.
        LV.BeginUpdate()
        LV.Items.Clear()
        If chkKamate.Checked = False Then
            ' Synthetic and analytic modes restore the default headings that interest mode may
            ' have replaced.
            LV.Columns(6).Text = JeziciStuff.LoadRes(295, -1)
            LV.Columns(7).Text = JeziciStuff.LoadRes(657, -1)
            LV.Columns(8).Text = JeziciStuff.LoadRes(175, -1)
            If chkAnaliticki.Checked = False Then
                ' The '#' prefix makes a session-local temp table, and a GUID gives each call its
                ' own name. Dashes are removed because they are not allowed in an unquoted
                ' identifier, so a 36-character GUID becomes 32 hex characters.
                Dim TMP As String = "#tmp_" & Me.OcistiGuid(Guid.NewGuid.ToString).ToString
                Try
                    Me.Text = "Temp.."
                    SQL = "CREATE TABLE " & TMP & " (IDD INT) "
                    Cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
                    Cmd.CommandType = CommandType.Text
                    Cmd.ExecuteNonQuery()
                    Cmd.Dispose()
                    Novi = "Poslje Create Table"
                    ' Collects each distinct contract ID that has ledger lines on accounts whose
                    ' KontoTypeID is 1.
                    SQL = "INSERT INTO " & TMP & " (IDD) "
                    SQL = SQL & " SELECT DISTINCT dbo.tblGKMaster.UgovorID FROM dbo.tblGKMaster INNER JOIN dbo.tblKonta "
                    SQL = SQL & " ON dbo.tblGKMaster.Konto=dbo.tblKonta.Konto "
                    SQL = SQL & " WHERE dbo.tblKonta.KontoTypeID=1 "
                    SQL = SQL & " ORDER BY dbo.tblGKMaster.UgovorID "
                    Cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
                    Cmd.CommandType = CommandType.Text
                    Cmd.ExecuteNonQuery()
                    Cmd.Dispose()
                    ' Novi records the last step that finished, so the error box in the Catch
                    ' shows how far the method got.
                    Novi = "Poslje Insert Into"

                    Me.Text = "Sintetički.."
                    ' Main synthetic query: one row per contract, with the project, location, city
                    ' and partner names joined in. Iznos0 is Ugovoreno plus Aneks and Iznos1 is
                    ' Z_KM_UKUPNO, each with NULL read as 0.
                    SQL = "SELECT dbo.tblTenderiKupci.TenderID, dbo.tblTenderiKupci.ProjectID, ISNULL(dbo.tblProjects.ProjectShortName, N'') AS ProjectShortName,  " & vbNewLine
                    SQL = SQL & " dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.NazivLoc, ISNULL(dbo.tblGradovi.GradNaziv, N'') AS GradNaziv,  " & vbNewLine
                    SQL = SQL & " ISNULL(dbo.tblPartners.PartnerName, N'') AS PartnerName, ISNULL(dbo.tblTenderiKupci.Ugovoreno, 0) + ISNULL(dbo.tblTenderiKupci.Aneks, 0)  " & vbNewLine
                    SQL = SQL & " AS Iznos0, ISNULL(dbo.tblTenderiKupci.Z_KM_UKUPNO, 0) AS Iznos1, ISNULL(dbo.tblTenderiKupci.VRSTA, 0) AS VRSTA,  " & vbNewLine
                    SQL = SQL & " dbo.tblTenderiKupci.PartnerID, 0.00 AS Faktura, 0.00 AS Placanje " & vbNewLine
                    SQL = SQL & " FROM dbo.tblProjects INNER JOIN " & vbNewLine
                    SQL = SQL & " dbo.tblTenderiKupci ON dbo.tblProjects.ProjectID = dbo.tblTenderiKupci.ProjectID INNER JOIN " & vbNewLine
                    SQL = SQL & " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbNewLine
                    SQL = SQL & " dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID  " & vbNewLine
                    ' An empty project or year box is sent as "%", so LIKE matches every row,
                    ' including those whose value ISNULL turned into an empty string.
                    SQL = SQL & " WHERE (ISNULL(dbo.tblProjects.ProjectShortName, N'') LIKE @Project) " & vbNewLine
                    SQL = SQL & " AND (ISNULL(dbo.tblTenderiKupci.WBCode,N'') LIKE @Godina) "
                    If txtPartner.Text <> "" Then
                        ' The partner filter is a substring match. The text travels as @Partner,
                        ' and '%' is added on each side inside SQL.
                        SQL = SQL & " AND (ISNULL(dbo.tblPartners.PartnerName, N'') LIKE '%' + @Partner + '%') "
                    End If
                    If chkStatus.Checked = True Then
                        ' Only contracts whose Z_STATUS is one of the literals in StatStr are
                        ' kept.
                        SQL = SQL & " AND (ISNULL(dbo.tblTenderiKupci.Z_STATUS, N'') IN (" & StatStr & ")) "
                    End If
                    ' Index 0 of cboStatus means no status filter. Any later entry must match
                    ' Z_STATUS exactly.
                    If cboStatus.SelectedIndex >= 1 Then
                        SQL = SQL & " AND (ISNULL(dbo.tblTenderiKupci.Z_STATUS, N'') = @Status) "
                    End If
                    SQL = SQL & " GROUP BY dbo.tblTenderiKupci.TenderID, dbo.tblTenderiKupci.ProjectID, ISNULL(dbo.tblProjects.ProjectShortName, N''), dbo.tblTenderiKupci.WBCode,  " & vbNewLine
                    SQL = SQL & " dbo.tblTenderiKupci.NazivLoc, ISNULL(dbo.tblGradovi.GradNaziv, N''), ISNULL(dbo.tblPartners.PartnerName, N''),  " & vbNewLine
                    SQL = SQL & " ISNULL(dbo.tblTenderiKupci.Ugovoreno, 0) + ISNULL(dbo.tblTenderiKupci.Aneks, 0), ISNULL(dbo.tblTenderiKupci.Z_KM_UKUPNO, 0),  " & vbNewLine
                    SQL = SQL & " ISNULL(dbo.tblTenderiKupci.VRSTA, 0), dbo.tblTenderiKupci.PartnerID " & vbNewLine
                    SQL = SQL & " ORDER BY ISNULL(dbo.tblPartners.PartnerName, N'') " & vbNewLine
                    Cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
                    Cmd.CommandType = CommandType.Text
                    ' Allows up to 300 seconds for this grouped query. The other queries keep the
                    ' default timeout.
                    Cmd.CommandTimeout = 300
                    xPar = New SqlClient.SqlParameter("@Project", SqlDbType.NVarChar, 64)
                    If cboProject.Text = "" Then
                        xPar.Value = "%"
                    Else
                        xPar.Value = cboProject.Text
                    End If
                    Cmd.Parameters.Add(xPar)
                    ' The size is four characters, so a longer year entry is cut to four before it
                    ' reaches the LIKE.
                    xPar = New SqlClient.SqlParameter("@Godina", SqlDbType.NVarChar, 4)
                    If txtGodina.Text = "" Then
                        xPar.Value = "%"
                    Else
                        xPar.Value = txtGodina.Text
                    End If
                    Cmd.Parameters.Add(xPar)
                    ' @Partner and @Status are always added even when their clauses were left out.
                    ' Parameters the SQL does not reference are ignored.
                    xPar = New SqlClient.SqlParameter("@Partner", SqlDbType.NVarChar, 128)
                    xPar.Value = txtPartner.Text
                    Cmd.Parameters.Add(xPar)
                    xPar = New SqlClient.SqlParameter("@Status", SqlDbType.NVarChar, 128)
                    xPar.Value = cboStatus.Text
                    Cmd.Parameters.Add(xPar)
                    Dim da As New SqlClient.SqlDataAdapter(Cmd)
                    Dim dt As New DataTable
                    da.Fill(dt)
                    da.Dispose()
                    Cmd.Dispose()
                    Novi = "Poslje Glavni SQL"

                    ' Drops the temp table as soon as the main query has run, so it does not stay
                    ' in the session.
                    SQL = "DROP TABLE " & TMP & " "
                    Cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
                    Cmd.CommandType = CommandType.Text
                    Cmd.ExecuteNonQuery()
                    Cmd.Dispose()
                    Novi = "Poslje DROP"

                    Me.Text = "Plaćanja"
                    ' Sums debit and credit per contract over type-1 accounts. These totals fill
                    ' columns 7 and 8.
                    SQL = "SELECT dbo.tblGkMaster.UgovorID, SUM(dbo.tblGkMaster.DUGUJE) AS DUG, SUM(dbo.tblGkMaster.POTRAZUJE) AS POT " & vbNewLine
                    SQL = SQL & " FROM dbo.tblGkMaster INNER JOIN " & vbNewLine
                    SQL = SQL & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto " & vbNewLine
                    SQL = SQL & " WHERE (dbo.tblKonta.KontoTypeID = 1) " & vbNewLine
                    SQL = SQL & " GROUP BY dbo.tblGkMaster.UgovorID "
                    Cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
                    Cmd.CommandType = CommandType.Text
                    Dim da1 As New SqlClient.SqlDataAdapter(Cmd)
                    Dim dtDuguje As New DataTable
                    da1.Fill(dtDuguje)
                    da1.Dispose()
                    Cmd.Dispose()
                    ' The key lets Rows.Find look rows up by contract ID below. GROUP BY keeps the
                    ' IDs unique, and the key also needs every UgovorID here to be non-null.
                    dtDuguje.PrimaryKey = New DataColumn() {dtDuguje.Columns("UgovorID")}

                    LV.BeginUpdate()
                    For i = 0 To dt.Rows.Count - 1
                        lvi = New ListViewItem
                        ' Assigning the raw values relies on late-bound conversion to String.
                        ' Snimi converts Text, Tag and ToolTipText back to Int parameters.
                        lvi.Text = dt.Rows(i)("TenderID")
                        lvi.Tag = dt.Rows(i)("ProjectID")
                        lvi.ToolTipText = CInt(NullToNula(dt.Rows(i)("PartnerID")))
                        lvi.SubItems.Add(NullToPrazno(dt.Rows(i)("ProjectShortName")))
                        lvi.SubItems.Add(NullToPrazno(dt.Rows(i)("WBCode")))
                        lvi.SubItems.Add(NullToPrazno(dt.Rows(i)("NazivLoc")))
                        lvi.SubItems.Add(NullToPrazno(dt.Rows(i)("GradNaziv")))
                        lvi.SubItems.Add(NullToPrazno(dt.Rows(i)("PartnerName")))
                        If dt.Rows(i)("VRSTA") = 0 Then
                            lvi.SubItems.Add(FormatNumber(NullToNula(dt.Rows(i)("Iznos1")), 2))
                        Else
                            lvi.SubItems.Add(FormatNumber(NullToNula(dt.Rows(i)("Iznos1")), 2))
                        End If
                        ' Contracts are matched to ledger totals by TenderID = UgovorID. Example:
                        ' a contract with DUG 1500 and POT 400 shows 1,500.00 and 400.00, and one
                        ' with no ledger lines shows 0.00 in both columns.
                        rowDuguje = dtDuguje.Rows.Find(dt.Rows(i)("TenderID"))
                        If rowDuguje IsNot Nothing Then
                            lvi.SubItems.Add(FormatNumber(rowDuguje("DUG"), 2))
                            lvi.SubItems.Add(FormatNumber(rowDuguje("POT"), 2))
                        Else
                            lvi.SubItems.Add(FormatNumber(0, 2))
                            lvi.SubItems.Add(FormatNumber(0, 2))
                        End If
                        LV.Items.Add(lvi)
                        ' Progress in the caption, such as "Plaćanje/LV 3/120" for the fourth of
                        ' 121 rows.
                        Me.Text = "Plaćanje/LV " & i & "/" & dt.Rows.Count - 1
                    Next
                    dt.Dispose()
                    dtDuguje.Dispose()
                    LV.EndUpdate()
                    Me.Text = myTitle
                Catch ex As Exception
                    MsgBox(Novi & vbNewLine & ex.ToString)
                    DropTemp(TMP)
                    Me.Text = myTitle
                    Cursor.Current = Cursors.Default
                    LV.EndUpdate()
                    Exit Sub
                End Try
            Else
                Me.Text = "Temp..."
                ' Two separate temp tables, each with its own GUID suffix, one for each half of
                ' the UNION below.
                Dim TMP1 As String = "#tmp1_" & Me.OcistiGuid(Guid.NewGuid.ToString).ToString
                Dim TMP2 As String = "#tmp2_" & Me.OcistiGuid(Guid.NewGuid.ToString).ToString
                Try
                SQL = "CREATE TABLE " & TMP1 & " (IDD INT) "
                Cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
                Cmd.CommandType = CommandType.Text
                Cmd.ExecuteNonQuery()
                Cmd.Dispose()
                Novi = "Poslje Create Table1"
                ' TMP1 gets the contracts with a nonzero debit on the first pair of account codes,
                ' and TMP2 gets those for the second pair.
                SQL = "INSERT INTO " & TMP1 & " (IDD) "
                SQL = SQL & " SELECT DISTINCT dbo.tblGKMaster.UgovorID FROM dbo.tblGKMaster "
                SQL = SQL & " WHERE dbo.tblGKMaster.Konto IN ('131110-020','131110-030') AND DUGUJE<>0 "
                SQL = SQL & " ORDER BY dbo.tblGKMaster.UgovorID "
                Cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
                Cmd.CommandType = CommandType.Text
                Cmd.ExecuteNonQuery()
                Cmd.Dispose()

                SQL = "CREATE TABLE " & TMP2 & " (IDD INT) "
                Cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
                Cmd.CommandType = CommandType.Text
                Cmd.ExecuteNonQuery()
                Cmd.Dispose()
                Novi = "Poslje Create Table2"
                SQL = "INSERT INTO " & TMP2 & " (IDD) "
                SQL = SQL & " SELECT DISTINCT dbo.tblGKMaster.UgovorID FROM dbo.tblGKMaster "
                SQL = SQL & " WHERE dbo.tblGKMaster.Konto IN ('131110-021','131110-031') AND DUGUJE<>0 "
                SQL = SQL & " ORDER BY dbo.tblGKMaster.UgovorID "
                Cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
                Cmd.CommandType = CommandType.Text
                Cmd.ExecuteNonQuery()
                Cmd.Dispose()

                Me.Text = "Analitički"
                ' First half of the analytic query: a row labelled 'Opća' with Iznos1 = E_KMO +
                ' A_OPCA_KM. In SQL, a NULL in either column makes the sum NULL, so ISNULL turns
                ' it into 0. Example: E_KMO 100 with A_OPCA_KM NULL gives 0.
                SQL = "SELECT dbo.tblTenderiKupci.TenderID, dbo.tblTenderiKupci.ProjectID, ISNULL(dbo.tblProjects.ProjectShortName, N'') AS ProjectShortName,  " & vbNewLine
                SQL = SQL & " dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.NazivLoc, ISNULL(dbo.tblGradovi.GradNaziv, N'') AS GradNaziv,  " & vbNewLine
                SQL = SQL & " ISNULL(dbo.tblPartners.PartnerName, N'') AS PartnerName, ISNULL(dbo.tblTenderiKupci.Ugovoreno, 0) + ISNULL(dbo.tblTenderiKupci.Aneks, 0)  " & vbNewLine
                SQL = SQL & " AS Iznos0, ISNULL(dbo.tblTenderiKupci.E_KMO+A_OPCA_KM, 0) AS Iznos1, ISNULL(dbo.tblTenderiKupci.VRSTA, 0) AS VRSTA,  " & vbNewLine
                SQL = SQL & " dbo.tblTenderiKupci.PartnerID, 'Opća' AS Faktura, 0.00  AS Placanje  " & vbNewLine
                SQL = SQL & " FROM dbo.tblProjects INNER JOIN " & vbNewLine
                SQL = SQL & " dbo.tblTenderiKupci ON dbo.tblProjects.ProjectID = dbo.tblTenderiKupci.ProjectID INNER JOIN " & vbNewLine
                SQL = SQL & " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbNewLine
                SQL = SQL & " dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID  " & vbNewLine
                SQL = SQL & " WHERE (ISNULL(dbo.tblProjects.ProjectShortName, N'') LIKE @Project) " & vbNewLine
                SQL = SQL & " AND (ISNULL(dbo.tblTenderiKupci.WBCode,N'') LIKE @Godina) "

                If txtPartner.Text <> "" Then
                    SQL = SQL & " AND (ISNULL(dbo.tblPartners.PartnerName, N'') LIKE '%' + @Partner + '%') "
                End If
                If chkStatus.Checked = True Then
                    SQL = SQL & " AND (ISNULL(dbo.tblTenderiKupci.Z_STATUS, N'') IN (" & StatStr & ")) "
                End If
                If cboStatus.SelectedIndex >= 1 Then
                    SQL = SQL & " AND (ISNULL(dbo.tblTenderiKupci.Z_STATUS, N'') = @Status) "
                End If
                ' Drops contracts whose 'Opća' amount is zero, which includes the NULL case above,
                ' and those already in TMP1.
                SQL = SQL & " AND (ABS(ISNULL(dbo.tblTenderiKupci.E_KMO+A_OPCA_KM,0)))>0 "
                SQL = SQL & " AND NOT (dbo.tblTenderiKupci.TenderID IN ( "
                SQL = SQL & " SELECT IDD FROM " & TMP1 & " "
                SQL = SQL & " )) "
                ' Second half: the same contract can appear again as a 'Posebna' row with Iznos1 =
                ' E_KMP + A_KM, excluded through TMP2. One contract can therefore give two list
                ' items.
                SQL = SQL & " UNION ALL "
                SQL = SQL & " SELECT dbo.tblTenderiKupci.TenderID, dbo.tblTenderiKupci.ProjectID, ISNULL(dbo.tblProjects.ProjectShortName, N'') AS ProjectShortName,  " & vbNewLine
                SQL = SQL & " dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.NazivLoc, ISNULL(dbo.tblGradovi.GradNaziv, N'') AS GradNaziv,  " & vbNewLine
                SQL = SQL & " ISNULL(dbo.tblPartners.PartnerName, N'') AS PartnerName, ISNULL(dbo.tblTenderiKupci.Ugovoreno, 0) + ISNULL(dbo.tblTenderiKupci.Aneks, 0)  " & vbNewLine
                SQL = SQL & " AS Iznos0, ISNULL(dbo.tblTenderiKupci.E_KMP+A_KM, 0) AS Iznos1, ISNULL(dbo.tblTenderiKupci.VRSTA, 0) AS VRSTA,  " & vbNewLine
                SQL = SQL & " dbo.tblTenderiKupci.PartnerID, 'Posebna' AS Faktura, 0.00  AS Placanje  " & vbNewLine
                SQL = SQL & " FROM dbo.tblProjects INNER JOIN " & vbNewLine
                SQL = SQL & " dbo.tblTenderiKupci ON dbo.tblProjects.ProjectID = dbo.tblTenderiKupci.ProjectID INNER JOIN " & vbNewLine
                SQL = SQL & " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbNewLine
                SQL = SQL & " dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID  " & vbNewLine
                SQL = SQL & " WHERE (ISNULL(dbo.tblProjects.ProjectShortName, N'') LIKE @Project) " & vbNewLine
                SQL = SQL & " AND (ISNULL(dbo.tblTenderiKupci.WBCode,N'') LIKE @Godina) "
                If txtPartner.Text <> "" Then
                    SQL = SQL & " AND (ISNULL(dbo.tblPartners.PartnerName, N'') LIKE '%' + @Partner + '%') "
                End If
                If chkStatus.Checked = True Then
                    ' With chkStatus checked, this half accepts only these two literal statuses,
                    ' while the first half accepts every status in StatStr.
                    SQL = SQL & " AND (ISNULL(dbo.tblTenderiKupci.Z_STATUS, N'') IN ('Izdano rješenje o plaćanju','4. Izdato Rješenje o naknadi')) "
                End If
                If cboStatus.SelectedIndex >= 1 Then
                    SQL = SQL & " AND (ISNULL(dbo.tblTenderiKupci.Z_STATUS, N'') = @Status) "
                End If
                SQL = SQL & " AND ABS((ISNULL(dbo.tblTenderiKupci.E_KMP+A_KM, 0)))>0 "
                SQL = SQL & " AND NOT (dbo.tblTenderiKupci.TenderID IN ( "
                SQL = SQL & " SELECT IDD FROM " & TMP2 & " "
                SQL = SQL & " )) "

                ' In a UNION ALL this ORDER BY sorts the combined result. It uses the PartnerName
                ' expression, which is also a selected column.
                SQL = SQL & " ORDER BY ISNULL(dbo.tblPartners.PartnerName, N'') " & vbNewLine
                Cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
                Cmd.CommandType = CommandType.Text
                xPar = New SqlClient.SqlParameter("@Project", SqlDbType.NVarChar, 64)
                If cboProject.Text = "" Then
                    xPar.Value = "%"
                Else
                    xPar.Value = cboProject.Text
                End If
                Cmd.Parameters.Add(xPar)
                xPar = New SqlClient.SqlParameter("@Godina", SqlDbType.NVarChar, 4)
                If txtGodina.Text = "" Then
                    xPar.Value = "%"
                Else
                    xPar.Value = txtGodina.Text
                End If
                Cmd.Parameters.Add(xPar)
                xPar = New SqlClient.SqlParameter("@Partner", SqlDbType.NVarChar, 128)
                xPar.Value = txtPartner.Text
                Cmd.Parameters.Add(xPar)
                xPar = New SqlClient.SqlParameter("@Status", SqlDbType.NVarChar, 128)
                xPar.Value = cboStatus.Text
                Cmd.Parameters.Add(xPar)
                Dim da As New SqlClient.SqlDataAdapter(Cmd)
                Dim dt As New DataTable
                da.Fill(dt)
                da.Dispose()
                Cmd.Dispose()

                Me.Text = "Drop..."
                SQL = "DROP TABLE " & TMP1 & " "
                Cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
                Cmd.CommandType = CommandType.Text
                Cmd.ExecuteNonQuery()
                Cmd.Dispose()
                SQL = "DROP TABLE " & TMP2 & " "
                Cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
                Cmd.CommandType = CommandType.Text
                Cmd.ExecuteNonQuery()
                Cmd.Dispose()

                ' txtOpPos narrows the rows by the Faktura label. Apostrophes are doubled for the
                ' DataView expression syntax. Example: "Pos" keeps only 'Posebna' rows, and "a"
                ' keeps both kinds.
                If txtOpPos.Text <> "" Then
                    Dim dv As New DataView(dt)
                    dv.RowFilter = "Faktura LIKE '%" & txtOpPos.Text.Replace("'", "''") & "%'"
                    dt.Dispose()
                    ' ToTable copies only the rows that pass the filter, and that copy replaces dt
                    ' for the loop below.
                    dt = dv.ToTable
                    dv.Dispose()
                End If

                LV.BeginUpdate()
                For i = 0 To dt.Rows.Count - 1
                    lvi = New ListViewItem
                    lvi.Text = dt.Rows(i)("TenderID")
                    lvi.Tag = dt.Rows(i)("ProjectID")
                    lvi.ToolTipText = CInt(NullToNula(dt.Rows(i)("PartnerID")))
                    lvi.SubItems.Add(NullToPrazno(dt.Rows(i)("ProjectShortName")))
                    lvi.SubItems.Add(NullToPrazno(dt.Rows(i)("WBCode")))
                    lvi.SubItems.Add(NullToPrazno(dt.Rows(i)("NazivLoc")))
                    lvi.SubItems.Add(NullToPrazno(dt.Rows(i)("GradNaziv")))
                    lvi.SubItems.Add(NullToPrazno(dt.Rows(i)("PartnerName")))
                    If dt.Rows(i)("VRSTA") = 0 Then
                        lvi.SubItems.Add(FormatNumber(NullToNula(dt.Rows(i)("Iznos1")), 2))
                    Else
                        lvi.SubItems.Add(FormatNumber(NullToNula(dt.Rows(i)("Iznos1")), 2))
                    End If
                    ' In this mode column 7 holds the 'Opća' or 'Posebna' label and column 8 holds
                    ' "n/a". Column 6 is still the amount Snimi posts.
                    lvi.SubItems.Add(dt.Rows(i)("Faktura"))
                    lvi.SubItems.Add("n/a")
                    LV.Items.Add(lvi)
                    Me.Text = "Priprema LV... " & i & "/" & dt.Rows.Count - 1
                Next
                dt.Dispose()
                LV.EndUpdate()
                Catch ex As Exception
                    MsgBox(Novi & vbNewLine & ex.ToString)
                    DropTemp(TMP1)
                    DropTemp(TMP2)
                    Me.Text = myTitle
                    Cursor.Current = Cursors.Default
                    LV.EndUpdate()
                    Exit Sub
                End Try

            End If
        Else
            ' Interest mode: Iznos1 is F16_KAMATA and the Faktura column carries F18_IZNOS as a
            ' number. No temp tables or Try block are used, so a failing query raises to the
            ' caller.
            SQL = "SELECT dbo.tblTenderiKupci.TenderID, dbo.tblTenderiKupci.ProjectID, ISNULL(dbo.tblProjects.ProjectShortName, N'') AS ProjectShortName,  " & vbNewLine
            SQL = SQL & " dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.NazivLoc, ISNULL(dbo.tblGradovi.GradNaziv, N'') AS GradNaziv,  " & vbNewLine
            SQL = SQL & " ISNULL(dbo.tblPartners.PartnerName, N'') AS PartnerName, 0.00 AS Iznos0, ISNULL(dbo.tblTenderiKupci.F16_KAMATA, 0) AS Iznos1, 0 AS VRSTA,  " & vbNewLine
            SQL = SQL & " dbo.tblTenderiKupci.PartnerID, ISNULL(F18_IZNOS,0) AS Faktura, 0.00  " & vbNewLine
            SQL = SQL & " AS Placanje " & vbNewLine
            SQL = SQL & " FROM dbo.tblProjects INNER JOIN " & vbNewLine
            SQL = SQL & " dbo.tblTenderiKupci ON dbo.tblProjects.ProjectID = dbo.tblTenderiKupci.ProjectID INNER JOIN " & vbNewLine
            SQL = SQL & " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbNewLine
            SQL = SQL & " dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID  " & vbNewLine
            SQL = SQL & " WHERE (ISNULL(dbo.tblProjects.ProjectShortName, N'') LIKE @Project) " & vbNewLine
            SQL = SQL & " AND (ISNULL(dbo.tblTenderiKupci.WBCode,N'') LIKE @Godina) "
            If txtPartner.Text <> "" Then
                SQL = SQL & " AND (ISNULL(dbo.tblPartners.PartnerName, N'') LIKE '%' + @Partner + '%') "
            End If
            If chkStatus.Checked = True Then
                SQL = SQL & " AND (ISNULL(dbo.tblTenderiKupci.Z_STATUS, N'') IN (" & StatStr & ")) "
            End If
            If cboStatus.SelectedIndex >= 1 Then
                SQL = SQL & " AND (ISNULL(dbo.tblTenderiKupci.Z_STATUS, N'') = @Status) "
            End If
            ' Only contracts with a nonzero interest amount are listed.
            SQL = SQL & " AND (ISNULL(dbo.tblTenderiKupci.F16_KAMATA, 0)<>0) "
            SQL = SQL & " ORDER BY ISNULL(dbo.tblPartners.PartnerName, N'') " & vbNewLine
            Cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
            Cmd.CommandType = CommandType.Text
            xPar = New SqlClient.SqlParameter("@Project", SqlDbType.NVarChar, 64)
            If cboProject.Text = "" Then
                xPar.Value = "%"
            Else
                xPar.Value = cboProject.Text
            End If
            Cmd.Parameters.Add(xPar)
            xPar = New SqlClient.SqlParameter("@Godina", SqlDbType.NVarChar, 4)
            If txtGodina.Text = "" Then
                xPar.Value = "%"
            Else
                xPar.Value = txtGodina.Text
            End If
            Cmd.Parameters.Add(xPar)
            xPar = New SqlClient.SqlParameter("@Partner", SqlDbType.NVarChar, 128)
            xPar.Value = txtPartner.Text
            Cmd.Parameters.Add(xPar)
            xPar = New SqlClient.SqlParameter("@Status", SqlDbType.NVarChar, 128)
            xPar.Value = cboStatus.Text
            Cmd.Parameters.Add(xPar)
            Dim da As New SqlClient.SqlDataAdapter(Cmd)
            Dim dt As New DataTable
            da.Fill(dt)
            da.Dispose()
            Cmd.Dispose()
            For i = 0 To dt.Rows.Count - 1
                lvi = New ListViewItem
                lvi.Text = dt.Rows(i)("TenderID")
                lvi.Tag = dt.Rows(i)("ProjectID")
                lvi.ToolTipText = CInt(NullToNula(dt.Rows(i)("PartnerID")))
                lvi.SubItems.Add(NullToPrazno(dt.Rows(i)("ProjectShortName")))
                lvi.SubItems.Add(NullToPrazno(dt.Rows(i)("WBCode")))
                lvi.SubItems.Add(NullToPrazno(dt.Rows(i)("NazivLoc")))
                lvi.SubItems.Add(NullToPrazno(dt.Rows(i)("GradNaziv")))
                lvi.SubItems.Add(NullToPrazno(dt.Rows(i)("PartnerName")))
                ' Column 6 again holds the amount Snimi posts, here the interest.
                lvi.SubItems.Add(FormatNumber(NullToNula(dt.Rows(i)("Iznos1")), 2))
                lvi.SubItems.Add(FormatNumber(NullToNula(dt.Rows(i)("Faktura")), 2))
                lvi.SubItems.Add(FormatNumber(0, 2))
                LV.Items.Add(lvi)
            Next
            dt.Dispose()
            ' Renamed after filling so the headings match interest mode. The other two modes
            ' restore them at the start.
            LV.Columns(6).Text = "Kamata"
            LV.Columns(7).Text = "Osnovica"
            LV.Columns(8).Text = "-"
        End If

        Me.Text = myTitle
        ' Selects the first row so the list always has a current item after a reload that returns
        ' rows.
        If LV.Items.Count > 0 Then
            LV.Items(0).Selected = True
        End If
        Cursor.Current = Cursors.Default
        LV.EndUpdate()
    End Sub

    ''' <summary>
    ''' Fills cboProject, starting with a blank entry whose ID is "%". PopulateLV filters on the
    ''' combo's Text, not on the ID, and a blank Text becomes "%". The other entries come from the
    ''' ProjectsFilter procedure, called with the current user's ID.
    ''' </summary>
    Private Sub PopulateCBOProject()
        Dim Cmd As SqlClient.SqlCommand
        Dim xPar As SqlClient.SqlParameter
        Dim Rec As SqlClient.SqlDataReader
        Dim obj As clsComboHolder
        cboProject.Items.Clear()
        obj = New clsComboHolder()
        obj.ID = "%"
        obj.Naziv = ""
        cboProject.Items.Add(obj)
        Cmd = New SqlClient.SqlCommand("ProjectsFilter", AppGetDB)
        Cmd.CommandType = CommandType.StoredProcedure
        xPar = New SqlClient.SqlParameter("@UserID", SqlDbType.Int)
        xPar.Value = UserStuff.CurrentUser.UserID
        Cmd.Parameters.Add(xPar)
        Rec = Cmd.ExecuteReader
        Cmd.Dispose()
        Do While Rec.Read
            obj = New clsComboHolder()
            obj.ID = Rec("ProjectID")
            obj.Naziv = NullToPrazno(Rec("ProjectShortName"))
            cboProject.Items.Add(obj)
        Loop
        Rec.Close()
    End Sub

    Private Sub PopulateCBOSheme()
        Dim SQL As String = ""
        Dim Cmd As SqlClient.SqlCommand
        Dim Rec As SqlClient.SqlDataReader
        SQL = "SELECT DISTINCT NAZIV FROM dbo.tblSheme ORDER BY NAZIV "
        Cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
        Cmd.CommandType = CommandType.Text
        Rec = Cmd.ExecuteReader
        Cmd.Dispose()
        cboShema.Items.Clear()
        Do While Rec.Read
            Dim obj As clsComboHolder = New clsComboHolder()
            obj.ID = NullToPrazno(Rec("NAZIV"))
            obj.Naziv = NullToPrazno(Rec("NAZIV"))
            cboShema.Items.Add(obj)
        Loop
        Rec.Close()
        If cboShema.Items.Count > 0 Then cboShema.SelectedIndex = 0
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Changing these filters does not reload the list. Only cmdRefresh calls PopulateLV.
    ''' </summary>
    Private Sub cboProject_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProject.SelectedIndexChanged
    End Sub

    Private Sub txtGodina_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGodina.LostFocus
    End Sub

    Private Sub txtPartner_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPartner.LostFocus
    End Sub

    Private Sub chkStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStatus.CheckedChanged
    End Sub

    Private Sub chkKamate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkKamate.CheckedChanged
        If myLoading = True Then Exit Sub
    End Sub

    Private Sub txtOpPos_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOpPos.LostFocus
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Snimi()
    End Sub

    ''' <summary>
    ''' Copies the journal date into the document date, but only when one has been entered.
    ''' </summary>
    Private Sub cmdCopyDatum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopyDatum.Click
        If txtDatNalog.Text <> "" Then txtDatDok.Text = txtDatNalog.Text
    End Sub

    ''' <summary>
    ''' Posts the checked contracts by the selected scheme. Each scheme row becomes one ledger line
    ''' per contract, all under the same VNID, NALOG and dates.
    ''' </summary>
    Private Sub Snimi()
        Dim Poruka As String = ""
        Dim i, j As Integer
        ' Every empty required field adds one MM line to a single message. The date checks reuse
        ' the journal and document labels, and with no checked contract a fixed line is added.
        If txtVN.Text = "" Then Poruka = Poruka & MM(lblVN.Text)
        If txtNalog.Text = "" Then Poruka = Poruka & MM(lblNalog.Text)
        If txtDatNalog.Text = "" Then Poruka = Poruka & MM(lblNalog.Text)
        If cboShema.Text = "" Then Poruka = Poruka & MM(lblShema.Text)
        If txtDok.Text = "" Then Poruka = Poruka & MM(lblDok.Text)
        If txtDatDok.Text = "" Then Poruka = Poruka & MM(lblDok.Text)
        If LV.CheckedItems.Count = 0 Then Poruka = Poruka & "Niste selektirali niti jedan ugovor " & vbNewLine
        If Poruka <> "" Then
            MsgBox(MME(Poruka))
            Exit Sub
        End If
        Dim SQL As String
        ' Loads every row of the chosen scheme. Each row gives KONTO, POSTO, DP, OPIS,
        ' TRANSAKCIJA, IZVORID, TROSAKID, AKTIVNOST and OBRJEDID for one line.
        SQL = "SELECT * FROM dbo.tblSheme WHERE NAZIV=@NAZIV "
        Dim Cmd As New SqlClient.SqlCommand(SQL, AppGetDB)
        Dim xPar As SqlClient.SqlParameter
        Dim da As SqlClient.SqlDataAdapter
        Dim dt As DataTable
        Dim Kol1, Kol2 As Decimal
        Cmd.CommandType = CommandType.Text
        xPar = New SqlClient.SqlParameter("@NAZIV", SqlDbType.NVarChar, 50)
        xPar.Value = cboShema.SelectedItem.ID
        Cmd.Parameters.Add(xPar)
        da = New SqlClient.SqlDataAdapter(Cmd)
        dt = New DataTable
        da.Fill(dt)
        da.Dispose()
        Cmd.Dispose()
        Kol2 = 0
        ' One transaction covers all inserts for all contracts, so either every line is committed
        ' or none is.
        Dim Tr As SqlClient.SqlTransaction = AppGetDB.BeginTransaction()
        Try
        For i = 0 To LV.CheckedItems.Count - 1
            ' Turns the formatted text of column 6 back into a Decimal in the current culture.
            ' Example: "1,500.00" becomes 1500.
            Kol1 = FormatNumber(LV.CheckedItems(i).SubItems(6).Text, 2)
            For j = 0 To dt.Rows.Count - 1
                SQL = "GKMasterNew"
                Cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
                ' The connection has an open transaction, so every command on it must have
                ' Transaction set or SqlClient refuses to run it.
                Cmd.Transaction = Tr
                Cmd.CommandType = CommandType.StoredProcedure
                xPar = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
                ' @ID is an output parameter, and its value is not read back here.
                xPar.Direction = ParameterDirection.Output
                Cmd.Parameters.Add(xPar)
                xPar = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
                xPar.Value = txtVN.Text
                Cmd.Parameters.Add(xPar)
                xPar = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
                ' txtNalog text is converted to Int when the command runs. Non-numeric text fails
                ' there, and the Catch rolls everything back.
                xPar.Value = txtNalog.Text
                Cmd.Parameters.Add(xPar)
                xPar = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
                xPar.Value = CDate(txtDatNalog.Text)
                Cmd.Parameters.Add(xPar)
                xPar = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
                xPar.Value = dt.Rows(j)("KONTO")
                Cmd.Parameters.Add(xPar)
                xPar = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
                ' Project, partner and contract come from the Tag, ToolTipText and Text that
                ' PopulateLV put on the item.
                xPar.Value = LV.CheckedItems(i).Tag
                Cmd.Parameters.Add(xPar)
                xPar = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
                xPar.Value = LV.CheckedItems(i).ToolTipText
                Cmd.Parameters.Add(xPar)
                xPar = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
                xPar.Value = txtDok.Text
                Cmd.Parameters.Add(xPar)
                xPar = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
                xPar.Value = CDate(txtDatDok.Text)
                Cmd.Parameters.Add(xPar)
                ' Each line gets POSTO percent of the contract amount, rounded to 2 decimals.
                ' Example: 1500 at POSTO 17 gives 255.00, and 1234.56 at POSTO 50 gives 617.28.
                Kol2 = FormatNumber((Kol1 * dt.Rows(j)("POSTO")) / 100, 2)
                ' DP 0, or NULL through NullToNula, puts the amount on the debit side. Any other
                ' value puts it on the credit side, and the other side is 0.
                If NullToNula(dt.Rows(j)("DP")) = 0 Then
                    xPar = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
                    xPar.Value = FormatNumber(Kol2, 2)
                    Cmd.Parameters.Add(xPar)
                    xPar = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
                    xPar.Value = 0
                    Cmd.Parameters.Add(xPar)
                Else
                    xPar = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
                    xPar.Value = 0
                    Cmd.Parameters.Add(xPar)
                    xPar = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
                    xPar.Value = FormatNumber(Kol2, 2)
                    Cmd.Parameters.Add(xPar)
                End If
                xPar = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
                xPar.Value = 0
                Cmd.Parameters.Add(xPar)

                xPar = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
                xPar.Value = 0
                Cmd.Parameters.Add(xPar)

                xPar = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
                ' The scheme's OPIS is sent both as the local and as the English description.
                xPar.Value = dt.Rows(j)("OPIS")
                Cmd.Parameters.Add(xPar)

                xPar = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
                xPar.Value = ""
                Cmd.Parameters.Add(xPar)

                xPar = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
                xPar.Value = dt.Rows(j)("TRANSAKCIJA")
                Cmd.Parameters.Add(xPar)

                xPar = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
                xPar.Value = dt.Rows(j)("IZVORID")
                Cmd.Parameters.Add(xPar)

                xPar = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
                xPar.Value = LV.CheckedItems(i).Text
                Cmd.Parameters.Add(xPar)

                xPar = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
                xPar.Value = dt.Rows(j)("OPIS")
                Cmd.Parameters.Add(xPar)

                xPar = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
                xPar.Value = dt.Rows(j)("TROSAKID")
                Cmd.Parameters.Add(xPar)

                xPar = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
                xPar.Value = dt.Rows(j)("AKTIVNOST")
                Cmd.Parameters.Add(xPar)

                xPar = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
                xPar.Value = 0
                Cmd.Parameters.Add(xPar)

                xPar = New SqlClient.SqlParameter("@SOE", SqlDbType.Int)
                xPar.Value = 0
                Cmd.Parameters.Add(xPar)

                xPar = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Int)
                xPar.Value = dt.Rows(j)("OBRJEDID")
                Cmd.Parameters.Add(xPar)

                xPar = New SqlClient.SqlParameter("@PDVPovrat", SqlDbType.Int)
                xPar.Value = 0
                Cmd.Parameters.Add(xPar)

                Cmd.ExecuteNonQuery()
                Cmd.Dispose()
            Next
        Next
        ' Committed only after every contract and scheme row has been inserted.
        Tr.Commit()
        Catch ex As Exception
            ' Rolls back every line written so far and rethrows. The refresh and unchecking below
            ' are skipped, so the contracts stay checked.
            Tr.Rollback()
            Throw
        End Try
        dt.Dispose()
        ' Reloads the daily journal form and selects the entry whose first two columns equal the
        ' VNID and NALOG just posted.
        GKDnevniForm.PopulateLB()
        For j = 0 To GKDnevniForm.LB.Items.Count - 1
            If GKDnevniForm.LB.Items(j).Text = txtVN.Text And GKDnevniForm.LB.Items(j).SubItems(1).Text = txtNalog.Text Then
                GKDnevniForm.LB.SelectedItems.Clear()
                GKDnevniForm.LB.Items(j).Selected = True
                GKDnevniForm.LB.Items(j).Focused = True
                GKDnevniForm.LB.Items(j).EnsureVisible()
                Exit For
            End If
        Next
        ' Only index 0 can match, so this just selects and focuses the first ledger line when the
        ' list has any.
        For j = 0 To GKDnevniForm.LV.Items.Count - 1
            If j = 0 Then
                GKDnevniForm.LV.SelectedItems.Clear()
                GKDnevniForm.LV.Items(j).Selected = True
                GKDnevniForm.LV.Items(j).Focused = True
                GKDnevniForm.LV.Items(j).EnsureVisible()
                Exit For
            End If
        Next
        Sviraj("STAVKA")
        ' Goes backwards because unchecking an item removes it from CheckedItems. A forward loop
        ' would skip every second item.
        For i = LV.CheckedItems.Count - 1 To 0 Step -1
            LV.CheckedItems.Item(i).Checked = False
        Next
    End Sub

    ''' <summary>
    ''' Shows the txtOpPos filter box only in analytic mode. Leaving that mode clears the box under
    ''' myLoading and then hides it. The list is not reloaded.
    ''' </summary>
    Private Sub chkAnaliticki_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAnaliticki.CheckedChanged
        If myLoading = True Then Exit Sub
        If chkAnaliticki.Checked = True Then
            txtOpPos.Visible = True
            Exit Sub
        End If
        myLoading = True
        txtOpPos.Text = ""
        myLoading = False
        txtOpPos.Visible = False
    End Sub

    Private Sub cboStatus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStatus.SelectedIndexChanged
        If myLoading = True Then Exit Sub
    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        PopulateLV()
    End Sub

    ''' <summary>
    ''' Drops a session temp table if it exists. OBJECT_ID with the tempdb.. prefix finds a '#'
    ''' table of this session. Errors are swallowed so cleanup inside a Catch block cannot throw
    ''' again.
    ''' </summary>
    Private Sub DropTemp(ByVal Naziv As String)
        Try
            Dim Cmd As New SqlClient.SqlCommand("IF OBJECT_ID('tempdb.." & Naziv & "') IS NOT NULL DROP TABLE " & Naziv, AppGetDB)
            Cmd.ExecuteNonQuery()
            Cmd.Dispose()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Removes every dash from the text. For a GUID string this turns 36 characters into 32, which
    ''' is valid in a temp table name.
    ''' </summary>
    Friend Function OcistiGuid(ByVal value As String) As String
        Return value.Replace("-", "")
    End Function
End Class
