Public Class KarticeForm
    ''' <summary>
    ''' Mode key, compared against literal strings in the Select Case blocks of Resursi,
    ''' PopulateLVMaster and cmdPrint_Click. A new mode needs a branch in all three, or it sets up,
    ''' lists or prints nothing.
    ''' </summary>
    Private MyPosiljalac As String = ""
    ''' <summary>
    ''' 0 means the next LVKonta header click checks every row, and 1 means it unchecks them.
    ''' Refilling the list after a search does not reset this value, so it follows header clicks
    ''' rather than the current check state.
    ''' </summary>
    Private MyKonta As Integer = 0
    ''' <summary>
    ''' MyKonta and MyProjects hold the state that the next header click toggles from. They match
    ''' the starting checks: accounts unchecked, projects checked.
    ''' </summary>
    Private MyProjects As Integer = 1
    ''' <summary>
    ''' Dataset handed to the card reports. xDT is its first table, and each card print also fills
    ''' it through a data adapter, so it can hold more than one table. The currency loops only touch
    ''' Tables(0).
    ''' </summary>
    Private xDS As New DataSet("GlavniDS")
    ''' <summary>
    ''' Scratch row used while appending to xDT. Each print gives it a fresh NewRow before each use,
    ''' so no value carries over between rows.
    ''' </summary>
    Private xDR As DataRow
    ''' <summary>
    ''' Created once and owned by xDS. Each card print clears its columns and rows and adds its own
    ''' schema, so its shape is whatever the last print routine built.
    ''' </summary>
    Private xDT As DataTable = xDS.Tables.Add("TablicaOdGlavnogDS")
    ''' <summary>
    ''' Caption that IOS restores after using Text for progress messages. It stays empty until
    ''' Resursi finishes.
    ''' </summary>
    Private MyTitle As String = ""

    ''' <summary>
    ''' Starts True, so any TextChanged on txfTrazi that fires before Load finishes does not query
    ''' the database.
    ''' </summary>
    Private myLoading As Boolean = True

    ''' <summary>
    ''' The order matters. Resursi applies the mode layout before PopulateLVMaster fills the list
    ''' for that mode. The combos are filled before any print code reads SelectedItem. Defaults runs
    ''' last and only touches date boxes that are still empty.
    ''' </summary>
    Private Sub KarticeForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' myLoading keeps the TextChanged handler of txfTrazi from querying until setup is done.
        myLoading = True
        Resursi()
        ' Branches on MyPosiljalac, so an empty or unknown mode leaves LVKonta empty.
        PopulateLVMaster()
        PopulateLVProjects()
        ' cboValuta is filled in every mode, including Stalna, where Resursi hides it.
        PopulateCBOValuta()
        ' cboVrsta is filled in every mode, although only Account mode shows it and only
        ' PrintajAccount reads it.
        PopulateCBOVrsta()
        PopulateCBODatum()
        Defaults()
        myLoading = False
    End Sub
    ''' <summary>
    ''' Applies captions from LoadRes and the layout for the mode: title, column headers, and which
    ''' filter controls are shown. The grouping combo and the currency and grouping labels start
    ''' hidden, and only the Account branch reveals them.
    ''' </summary>
    Private Sub Resursi()
        ' Esc triggers cmdExit.
        Me.CancelButton = cmdExit

        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)

        ColumnHeader3.Text = ""
        ColumnHeader4.Text = LoadRes(53, -1)

        lblOdDat.Text = LoadRes(223, -1) & ":"
        lblDoDat.Text = LoadRes(224, -1) & ":"
        lblValuta.Text = LoadRes(240, -1) & ":"
        lblVrsta.Text = LoadRes(290, -1) & ":"

        rb1.Text = LoadRes(281, -1)
        rb2.Text = LoadRes(282, -1)

        ' These three stay hidden unless the Account branch below calls NamjestiValutu and
        ' NamjestiVrstu.
        cboVrsta.Visible = False
        lblValuta.Visible = False
        lblVrsta.Visible = False

        ' MyPosiljalac must be set through SetPosiljalac before Load runs. Any other value matches
        ' no branch here or in PopulateLVMaster, so the list stays empty.
        Select Case MyPosiljalac
            ' Account cards. Unlike Kupci and Dobavljaci, this branch does not show txtOznaka or
            ' rb3.
            Case "Kartice"
                Text = LoadRes(141, -1)
                ColumnHeader1.Text = ""
                ColumnHeader2.Text = LoadRes(85, -1)
                ColumnHeader5.Text = LoadRes(71, -1)
                cboValuta.Visible = True
            ' txtOznaka becomes visible here. Its text, when not empty, filters partners by OZNAKA
            ' in PrintajPartneri and SaldoKontiPredmeti.
            Case "Kupci"
                Text = LoadRes(138, -1)
                ColumnHeader1.Text = ""
                ColumnHeader2.Text = LoadRes(118, -1)
                ColumnHeader5.Text = LoadRes(71, -1)
                cboValuta.Visible = True
                txtOznaka.Visible = True
                ' rb3 is shown only for customers and suppliers. cmdPrint_Click reads it only in
                ' those two modes.
                rb3.Visible = True
                rb3.Text = "Predmet"
            ' Same layout as Kupci, but checking rb3 here leads cmdPrint_Click to IOS instead of
            ' SaldoKontiPredmeti.
            Case "Dobavljaci"
                Text = LoadRes(139, -1)
                ColumnHeader1.Text = ""
                ColumnHeader2.Text = LoadRes(118, -1)
                ColumnHeader5.Text = LoadRes(71, -1)
                cboValuta.Visible = True
                rb3.Visible = True
                rb3.Text = "IOS"
                txtOznaka.Visible = True
            ' Fixed-asset cards show neither the currency box nor the partner tag box.
            Case "Stalna"
                Text = LoadRes(304, -1)
                ColumnHeader1.Text = ""
                ColumnHeader2.Text = LoadRes(118, -1)
                ColumnHeader5.Text = LoadRes(71, -1)
                cboValuta.Visible = False
            ' The title here is a fixed English string, not a LoadRes text.
            Case "Account"
                Text = "Account Statement"
                ColumnHeader1.Text = ""
                ColumnHeader2.Text = LoadRes(118, -1)
                ColumnHeader5.Text = LoadRes(71, -1)
                ' Account mode reuses LVKonta as a single-select list. Checkboxes are off, the
                ' first column has width 0, and the list grows into the space of the hidden
                ' project list and option box.
                LVProjects.Visible = False
                LVKonta.CheckBoxes = False
                GroupBox2.Visible = False
                LVKonta.Columns(0).Width = 0
                LVKonta.Size = New Size(470, 346)
                ' The currency and grouping combos move into the space freed above.
                NamjestiValutu()
                NamjestiVrstu()
        End Select

        ' The caption is saved after the mode branch so that IOS can restore it after its progress
        ' messages.
        MyTitle = Text
    End Sub
    ''' <summary>
    ''' Only empty boxes are filled. A box holding text that CDate cannot parse is left as it is,
    ''' and the CDate calls in the print routines then throw on it.
    ''' </summary>
    Private Sub Defaults()
        ' Defaults runs again before each print, so an emptied date field falls back to these
        ' values.
        If txtOdDat.Text = "" Then
            ' Day and month are both 1, so CDate reads the same date whether the culture puts day
            ' or month first. The result is then rewritten in the short date format.
            txtOdDat.Text = "1/1/" & gGodina
            txtOdDat.Text = FormatDateTime(CDate(txtOdDat.Text), DateFormat.ShortDate)
        End If

        ' The end date defaults to today in the culture's short date format, with no time part.
        If txtDoDat.Text = "" Then
            txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)
        End If
    End Sub


    ''' <summary>
    ''' Call this before the form loads, because Load picks the mode from this value.
    ''' </summary>
    Friend Sub SetPosiljalac(ByVal Posiljalac As String)
        MyPosiljalac = Posiljalac
    End Sub
    ''' <summary>
    ''' Called at load and on every search change. Each fill method therefore clears LVKonta itself,
    ''' which all five do. Only PopulateLVKonta and PopulateLVPartneri read txfTrazi, so in Stalna
    ''' and Account mode a search reloads the same full list.
    ''' </summary>
    Private Sub PopulateLVMaster()
        Select Case MyPosiljalac
            Case "Kartice"
                PopulateLVKonta()
            Case "Kupci"
                PopulateLVPartneri(1)
            Case "Dobavljaci"
                PopulateLVPartneri(2)
            Case "Stalna"
                PopulateLVStalna()
            Case "Account"
                PopulateLVKontaFMR()
        End Select
    End Sub
    Private Sub PopulateLVKonta()
        Dim cmd As SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader
        Dim lvi As ListViewItem

        Dim SQLString As String = ""

        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        SQLString = " SELECT * FROM dbo.tblKonta" & vbNewLine
        ' Lists only accounts that have lines in tblGkMaster. The search matches the name anywhere
        ' in it, but the code only as a prefix.
        SQLString += " WHERE KONTO IN (SELECT DISTINCT KONTO FROM dbo.tblGKMaster) " & vbNewLine

        ' @Trazi is added to the command either way. The SQL text only refers to it when the
        ' search box has text.
        If txfTrazi.Text <> "" Then
            ' The user's text goes in only as a parameter, and the % wildcards are joined on in
            ' SQL. Any % or _ the user types still acts as a LIKE wildcard inside the pattern.
            SQLString += " AND (ISNULL(dbo.tblKonta.KontoLoc,N'') LIKE N'%' + @Trazi + N'%' " & vbNewLine
            SQLString += " OR ISNULL(dbo.tblKonta.KONTO,N'') LIKE @Trazi + N'%' ) " & vbNewLine
        End If

        SQLString += " ORDER BY KONTO"

        cmd = New SqlClient.SqlCommand
        With cmd
            .Connection = AppGetDB()
            .CommandType = CommandType.Text
            .CommandText = SQLString
        End With
        cmd.Parameters.AddWithValue("@Trazi", txfTrazi.Text)
        dr = cmd.ExecuteReader
        cmd.Dispose()

        ' Clearing happens before the read, so a search that finds no rows leaves the list empty
        ' with nothing selected.
        LVKonta.Items.Clear()
        Do While dr.Read
            lvi = New ListViewItem
            ' Text holds the key that the print code reads back from CheckedItems. The visible
            ' code is shown in the first subitem.
            lvi.Text = dr("KONTO")
            lvi.SubItems.Add(NullToPrazno(dr("KONTO")))
            ' Only the exact language string "English" picks the English name. Every other
            ' language value gets the local name. The same rule recurs throughout the form.
            If CurrentUser.Language = "English" Then
                lvi.SubItems.Add(NullToPrazno(dr("KontoEng")))
            Else
                lvi.SubItems.Add(NullToPrazno(dr("KontoLoc")))
            End If

            ' Every refill starts unchecked, so checks made before a search are lost when the list
            ' reloads.
            lvi.Checked = False
            LVKonta.Items.Add(lvi)
        Loop
        dr.Close()
        ' Selects the first row. In Account mode, this selection is what PrintajAccount prints if
        ' the user picks nothing else.
        If LVKonta.Items.Count > 0 Then
            LVKonta.Items.Item(0).Selected = True
        End If

        Windows.Forms.Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Fills LVKonta for Account mode. The query is a fixed string with no parameters, so the
    ''' search box has no effect on it.
    ''' </summary>
    Private Sub PopulateLVKontaFMR()
        Dim cmd As SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader
        Dim lvi As ListViewItem

        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' Types 1 and 2 are the ones used for customer and supplier lists, and this mode lists the
        ' other types.
        cmd = New SqlClient.SqlCommand("SELECT * FROM dbo.tblKonta WHERE KontoTypeID>2 ORDER BY KONTO", AppGetDB)
        cmd.CommandType = CommandType.Text
        dr = cmd.ExecuteReader
        cmd.Dispose()

        LVKonta.Items.Clear()
        Do While dr.Read
            lvi = New ListViewItem
            lvi.Text = dr("KONTO")
            lvi.SubItems.Add(NullToPrazno(dr("KONTO")))
            If CurrentUser.Language = "English" Then
                lvi.SubItems.Add(NullToPrazno(dr("KontoEng")))
            Else
                lvi.SubItems.Add(NullToPrazno(dr("KontoLoc")))
            End If

            lvi.Checked = False
            LVKonta.Items.Add(lvi)
        Loop
        dr.Close()
        If LVKonta.Items.Count > 0 Then
            LVKonta.Items.Item(0).Selected = True
        End If

        Windows.Forms.Cursor.Current = Cursors.Default
    End Sub
    Private Sub PopulateLVPartneri(ByVal Tip As Integer)
        Dim cmd As SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader
        Dim lvi As ListViewItem
        Dim param As SqlClient.SqlParameter

        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Dim SQLString As String = ""
        ' The joins yield one row per ledger line. DISTINCT over ID and name collapses them to one
        ' row per partner.
        SQLString = " SELECT DISTINCT dbo.tblPartners.PartnerID, dbo.tblPartners.PartnerName"
        SQLString += " FROM dbo.tblGkMaster INNER JOIN"
        SQLString += " dbo.tblPartners ON dbo.tblGkMaster.PartnerID = dbo.tblPartners.PartnerID INNER JOIN"
        SQLString += " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto"
        ' Only partners with posted lines (Knjizeno = 1) on accounts of type Tip appear.
        SQLString += " WHERE (dbo.tblKonta.KontoTypeID = @KontoTypeID) AND (dbo.tblGkMaster.Knjizeno = 1) "

        If txfTrazi.Text <> "" Then
            ' The search matches the partner name anywhere in it, and the partner ID is not
            ' searched.
            SQLString += " AND ISNULL(dbo.tblPartners.PartnerName,N'') LIKE N'%' + @Trazi + N'%' "
        End If

        SQLString += " ORDER BY dbo.tblPartners.PartnerName"

        cmd = New SqlClient.SqlCommand
        With cmd
            .Connection = AppGetDB()
            .CommandType = CommandType.Text
            .CommandText = SQLString
        End With

        param = New SqlClient.SqlParameter("@KontoTypeID", SqlDbType.Int)
        param.Value = Tip
        cmd.Parameters.Add(param)
        cmd.Parameters.AddWithValue("@Trazi", txfTrazi.Text)

        dr = cmd.ExecuteReader
        cmd.Dispose()

        LVKonta.Items.Clear()
        Do While dr.Read
            lvi = New ListViewItem
            lvi.Text = dr("PartnerID")
            lvi.SubItems.Add(NullToPrazno(dr("PartnerID")))
            lvi.SubItems.Add(NullToPrazno(dr("PartnerName")))
            lvi.Checked = False
            LVKonta.Items.Add(lvi)
        Loop
        dr.Close()
        If LVKonta.Items.Count > 0 Then
            LVKonta.Items.Item(0).Selected = True
        End If

        Windows.Forms.Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Lists every fixed asset, ordered by INVBROJ, with no check for postings, unlike the account
    ''' and partner lists. Item Text is SIFRA, which PrintajStalna joins into the comma list for
    ''' fn_SplitInputValues. The visible code column shows INVBROJ instead.
    ''' </summary>
    Private Sub PopulateLVStalna()
        Dim cmd As SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader
        Dim lvi As ListViewItem

        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        cmd = New SqlClient.SqlCommand("SELECT * FROM dbo.tblStalnaSredstva ORDER BY INVBROJ", AppGetDB)
        cmd.CommandType = CommandType.Text
        dr = cmd.ExecuteReader
        cmd.Dispose()

        LVKonta.Items.Clear()
        Do While dr.Read
            lvi = New ListViewItem
            lvi.Text = dr("SIFRA")
            lvi.SubItems.Add(NullToPrazno(dr("INVBROJ")))
            If CurrentUser.Language = "English" Then
                lvi.SubItems.Add(NullToPrazno(dr("NAZIVENG")))
            Else
                lvi.SubItems.Add(NullToPrazno(dr("NAZIVLOC")))
            End If

            lvi.Checked = False
            LVKonta.Items.Add(lvi)
        Loop
        dr.Close()
        If LVKonta.Items.Count > 0 Then
            LVKonta.Items.Item(0).Selected = True
        End If

        Windows.Forms.Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Projects come from the ProjectsFilter stored procedure for the current user's ID. The
    ''' project list, and with it every project filter in the print routines, covers only the rows
    ''' that procedure returns.
    ''' </summary>
    Private Sub PopulateLVProjects()
        Dim cmd As SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader
        Dim lvi As ListViewItem
        Dim param As SqlClient.SqlParameter

        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        cmd = New SqlClient.SqlCommand("ProjectsFilter", AppGetDB)
        cmd.CommandType = CommandType.StoredProcedure
        param = New SqlClient.SqlParameter("@UserID", SqlDbType.Int)
        param.Value = CurrentUser.UserID
        cmd.Parameters.Add(param)

        dr = cmd.ExecuteReader
        cmd.Dispose()

        LVProjects.Items.Clear()
        Do While dr.Read
            lvi = New ListViewItem
            ' ProjectID becomes the item Text. The print routines compare that string with each
            ' row's PROJECTID.
            lvi.Text = dr("ProjectID")
            ' Projects start checked, which matches MyProjects = 1, so the first header click
            ' unchecks them all.
            lvi.Checked = True
            lvi.SubItems.Add(NullToPrazno(dr("ProjectShortName")))
            LVProjects.Items.Add(lvi)
        Loop
        dr.Close()
        If LVProjects.Items.Count > 0 Then
            LVProjects.Items.Item(0).Selected = True
        End If

        Windows.Forms.Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' The home currency is added at index 0 before the GetValute rows, so the print code tests
    ''' SelectedIndex rather than comparing currency IDs. Each later item uses ValutaID both as its
    ''' ID and as its shown name.
    ''' </summary>
    Private Sub PopulateCBOValuta()
        Dim I As Int16
        Dim dt As DataTable = New DataTable
        Dim cbo As clsComboHolder

        cboValuta.Items.Clear()
        dt = GetValute()

        cbo = New clsComboHolder
        cbo.ID = MojaFirma.Currency
        ' The first item is the home currency in angle brackets. The print code treats index 0 as
        ' no conversion.
        cbo.Naziv = "<" & MojaFirma.Currency & ">"
        cboValuta.Items.Add(cbo)

        For I = 0 To dt.Rows.Count - 1
            cbo = New clsComboHolder
            cbo.ID = dt.Rows.Item(I)("ValutaID")
            cbo.Naziv = dt.Rows.Item(I)("ValutaID")
            cboValuta.Items.Add(cbo)
        Next

        dt.Dispose()

        ' The hand-added home-currency item means the count is at least 1 here, so index 0 is
        ' always selected after a fill.
        If cboValuta.Items.Count > 0 Then
            cboValuta.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Datum is added first and selected, so Account mode groups by date unless the user picks
    ''' another entry.
    ''' </summary>
    Private Sub PopulateCBOVrsta()
        Dim cbo As clsComboHolder

        cboVrsta.Items.Clear()

        cbo = New clsComboHolder
        cbo.ID = "Datum"
        cbo.Naziv = LoadRes(90, -1)
        cboVrsta.Items.Add(cbo)

        cbo = New clsComboHolder
        cbo.ID = "Transakcija"
        cbo.Naziv = LoadRes(94, -1)
        cboVrsta.Items.Add(cbo)

        cbo = New clsComboHolder
        cbo.ID = "Izvor"
        cbo.Naziv = LoadRes(93, -1)
        cboVrsta.Items.Add(cbo)

        cbo = New clsComboHolder
        cbo.ID = "Trosak"
        cbo.Naziv = LoadRes(95, -1)
        cboVrsta.Items.Add(cbo)

        cbo = New clsComboHolder
        cbo.ID = "Aktivnost"
        cbo.Naziv = LoadRes(96, -1)
        cboVrsta.Items.Add(cbo)

        If cboVrsta.Items.Count > 0 Then
            cboVrsta.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Every change to the text reruns the query for the current mode, so typing a word runs one
    ''' query per character.
    ''' </summary>
    Private Sub txtTrazi_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txfTrazi.TextChanged
        If Not myLoading Then PopulateLVMaster()
    End Sub
    Private Sub PopulateCBODatum()
        cboDatum.Items.Clear()
        ' cboDatum is an 18-pixel drop-down used only to pick a preset date range.
        cboDatum.Items.AddRange(DatumiPrijedlog_CBO)
    End Sub
    ''' <summary>
    ''' The position of the chosen preset is the index passed to DatumiPrijedlog_Vrati. A preset
    ''' overwrites both date boxes, even ones the user has typed in, and then moves focus to the
    ''' print button.
    ''' </summary>
    Private Sub cboDatum_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDatum.SelectedIndexChanged
        Dim index As Integer = cboDatum.SelectedIndex
        ' The index goes to DatumiPrijedlog_Vrati, with 0 for the start date and 1 for the end
        ' date.
        txtOdDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(index, 0), DateFormat.ShortDate)
        txtDoDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(index, 1), DateFormat.ShortDate)
        cmdPrint.Focus()
    End Sub
    ''' <summary>
    ''' Only the Account branch of Resursi calls this. It moves the currency label and box into the
    ''' space freed by the hidden project list and option box and shows them.
    ''' </summary>
    Private Sub NamjestiValutu()
        lblValuta.Location = New Point(259, 396)
        cboValuta.Size = New System.Drawing.Size(128, 21)
        cboValuta.Location = New Point(354, 393)
        lblValuta.Visible = True
        cboValuta.Visible = True
    End Sub
    ''' <summary>
    ''' Places the grouping pair one row below the currency pair, 27 pixels lower (423 against 396),
    ''' at the same x positions, and shows them.
    ''' </summary>
    Private Sub NamjestiVrstu()
        lblVrsta.Location = New Point(259, 423)
        cboVrsta.Location = New Point(354, 420)
        lblVrsta.Visible = True
        cboVrsta.Visible = True
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Close()
    End Sub

    ''' <summary>
    ''' For customers, rb3 selects the per-contract balance. For suppliers, it selects the open-item
    ''' statement. Tip 1 and 2 are the account types used for customer and supplier lists.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' An empty or unknown mode matches no case, and the click does nothing.
        Select Case MyPosiljalac
            Case "Kartice"
                PrintajKartice()
            Case "Kupci"
                If rb3.Checked Then
                    SaldoKontiPredmeti(1)
                Else
                    PrintajPartneri(1)
                End If
            Case "Dobavljaci"
                If rb3.Checked Then
                    IOS(2)
                Else
                    PrintajPartneri(2)
                End If
            Case "Stalna"
                PrintajStalna()
            Case "Account"
                PrintajAccount()
        End Select
    End Sub
    ''' <summary>
    ''' A click on any header checks or unchecks all rows at once, alternating with each click.
    ''' </summary>
    Private Sub LVKonta_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVKonta.ColumnClick
        Dim I As Integer = 0
        For I = 0 To LVKonta.Items.Count - 1
            ' The choice follows MyKonta, not the rows' current state. If some rows were checked
            ' by hand, a click still forces every row to the same value.
            If MyKonta = 0 Then
                LVKonta.Items(I).Checked = True
            Else
                LVKonta.Items(I).Checked = False
            End If
        Next

        If MyKonta = 0 Then
            MyKonta = 1
        Else
            MyKonta = 0
        End If
    End Sub
    ''' <summary>
    ''' Mirrors LVKonta_ColumnClick over LVProjects, with MyProjects as its state. The two toggles
    ''' are independent.
    ''' </summary>
    Private Sub LVProjects_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVProjects.ColumnClick
        Dim I As Integer = 0
        For I = 0 To LVProjects.Items.Count - 1
            If MyProjects = 0 Then
                LVProjects.Items(I).Checked = True
            Else
                LVProjects.Items(I).Checked = False
            End If
        Next

        If MyProjects = 0 Then
            MyProjects = 1
        Else
            MyProjects = 0
        End If
    End Sub


    ''' <summary>
    ''' Builds the account card report. It adds the period lines for the checked accounts, then one
    ''' opening-balance row per account and project, and keeps only rows of checked projects. It
    ''' converts the amounts per row when a foreign currency is picked, and passes the rows and six
    ''' totals to KarticeReport.
    ''' </summary>
    Private Sub PrintajKartice()
        Dim msg As String = ""
        ' Both checks run before the return, so one message can name both missing selections.
        If LVKonta.CheckedItems.Count = 0 Then msg += LoadRes(283, -1) & vbNewLine
        If LVProjects.CheckedItems.Count = 0 Then msg += LoadRes(284, -1) & vbNewLine
        If msg <> "" Then
            MsgBox(msg)
            Exit Sub
        End If
        ' Defaults runs after the checks, so blank date boxes are refilled before CDate reads them
        ' below.
        Defaults()
        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Dim SQLString As String = ""
        Dim cmd As SqlClient.SqlCommand
        Dim dt As DataTable
        Dim da As SqlClient.SqlDataAdapter
        Dim param As SqlClient.SqlParameter
        Dim Counter As Integer
        Dim Counter2 As Integer
        Dim KontoStatic As Integer
        Dim Duguje As Double = 0
        Dim Potrazuje As Double = 0
        Dim Saldo As Double = 0
        Dim DugujeV As Double = 0
        Dim PotrazujeV As Double = 0
        Dim SaldoV As Double = 0
        Dim OK As Boolean
        Dim strFilter As String = ""
        ' DatumP is the day before the period start. Example: a start on the 1st of a month gives
        ' the last day of the previous month. Opening-balance rows use it as both dates, so they
        ' sort ahead of the period lines.
        Dim DatumP As Date = DateAdd(DateInterval.Day, -1, CDate(txtOdDat.Text))
        Dim Vrsta As String = ""
        Dim OBV As Boolean = False

        Dim ValutaID As String

        ' For one firm short name, every date test uses DATNALOG instead of DATDOK. The period
        ' query and the opening query switch together, so both split on the same date.
        If MojaFirma.ShortName = "BRITENEX" Then OBV = True

        ' rb1 gives Vrsta "K", and anything else gives "P". The letter is only passed on to the
        ' report.
        If rb1.Checked Then
            Vrsta = "K"
        Else
            Vrsta = "P"
        End If

        ' Each item is put in front of the list, so checking A, B and C gives "'C','B','A'".
        For Counter = 0 To LVKonta.CheckedItems.Count - 1
            If strFilter = "" Then
                strFilter = "'" & LVKonta.CheckedItems.Item(Counter).Text & "'"
            Else
                strFilter = "'" & LVKonta.CheckedItems.Item(Counter).Text & "'" & "," & strFilter
            End If
        Next

        ' xDT is reused on every print. Columns are cleared before they are added again, because
        ' adding a column name that already exists throws.
        xDT.Columns.Clear()
        xDT.Rows.Clear()

        ' GRUPAID is Int32 here, so the currency loop compares it with 1 as a number.
        xDT.Columns.Add("SUPER", Type.GetType("System.String"))
        xDT.Columns.Add("KONTONAZIV", Type.GetType("System.String"))
        xDT.Columns.Add("GRUPAID", Type.GetType("System.Int32"))
        xDT.Columns.Add("GRUPANAZIV", Type.GetType("System.String"))
        xDT.Columns.Add("VNID", Type.GetType("System.String"))
        xDT.Columns.Add("NALOG", Type.GetType("System.Int32"))
        xDT.Columns.Add("DATNALOG", Type.GetType("System.DateTime"))
        xDT.Columns.Add("DOK", Type.GetType("System.String"))
        xDT.Columns.Add("DATDOK", Type.GetType("System.DateTime"))
        xDT.Columns.Add("PROJECT", Type.GetType("System.String"))
        xDT.Columns.Add("DUGUJE", Type.GetType("System.Double"))
        xDT.Columns.Add("POTRAZUJE", Type.GetType("System.Double"))
        xDT.Columns.Add("SALDO", Type.GetType("System.Double"))
        xDT.Columns.Add("OPIS", Type.GetType("System.String"))

        SQLString = ""
        ' SALDO is computed per line as DUGUJE minus POTRAZUJE. Example: DUGUJE 150 and POTRAZUJE
        ' 40 give SALDO 110, and a line with only POTRAZUJE 40 gives -40.
        SQLString = "SELECT dbo.tblGkMaster.KONTO, dbo.tblKonta.KontoEng, dbo.tblKonta.KontoLoc, dbo.tblGkMaster.VNID, dbo.tblGkMaster.NALOG, dbo.tblGkMaster.DATNALOG, " & vbNewLine
        SQLString += " dbo.tblGkMaster.DOK, dbo.tblGkMaster.DATDOK, dbo.tblProjects.ProjectID, dbo.tblProjects.ProjectShortName, dbo.tblGkMaster.DUGUJE, " & vbNewLine
        SQLString += " dbo.tblGkMaster.POTRAZUJE, dbo.tblGkMaster.DUGUJE - dbo.tblGkMaster.POTRAZUJE AS SALDO, dbo.tblGkMaster.OPISLOC, " & vbNewLine
        SQLString += " dbo.tblGkMaster.OPISENG " & vbNewLine
        SQLString += " FROM dbo.tblGkMaster INNER JOIN " & vbNewLine
        SQLString += " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto INNER JOIN " & vbNewLine
        ' Inner joins drop any ledger line whose account or project has no matching row in
        ' tblKonta or tblProjects.
        SQLString += " dbo.tblProjects ON dbo.tblGkMaster.ProjectID = dbo.tblProjects.ProjectID " & vbNewLine
        SQLString += " WHERE (dbo.tblGkMaster.Knjizeno = 1) " & vbNewLine

        If OBV = False Then
            ' BETWEEN includes both end dates. The opening query takes only dates strictly before
            ' OdDat, so no line is counted in both.
            SQLString += " AND (dbo.tblGkMaster.DATDOK BETWEEN @OdDat AND @DoDat) " & vbNewLine
        Else
            SQLString += " AND (dbo.tblGkMaster.DATNALOG BETWEEN @OdDat AND @DoDat) " & vbNewLine
        End If

        ' Only placeholder names go into the SQL text. The account codes themselves are bound as
        ' parameters by DodajParametreListe.
        SQLString += " AND (dbo.tblGkMaster.KONTO IN (" & ListaParametara("@Konto", LVKonta.CheckedItems.Count) & ")) " & vbNewLine

        cmd = New SqlClient.SqlCommand(SQLString, AppGetDB)
        cmd.CommandType = CommandType.Text
        ' The same CheckedItems collection sets both the placeholder count in the SQL text and the
        ' number of parameters added here, so the two always agree.
        DodajParametreListe(cmd, "@Konto", LVKonta.CheckedItems)

        ' Both bounds come from date boxes without a time part, so each is midnight of its day.
        param = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        param.Value = CDate(txtOdDat.Text)
        cmd.Parameters.Add(param)
        param = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        param.Value = CDate(txtDoDat.Text)
        cmd.Parameters.Add(param)

        da = New SqlClient.SqlDataAdapter(cmd)
        dt = New DataTable
        da.Fill(dt)
        cmd.Dispose()
        da.Dispose()

        ' Project filtering happens here, not in SQL. A row is kept only if its PROJECTID equals
        ' the Text of a checked project item. The totals Duguje and Potrazuje cover only the kept
        ' rows.
        For Counter = 0 To dt.Rows.Count - 1
            OK = False
            For Counter2 = 0 To LVProjects.CheckedItems.Count - 1
                ' The comparison is late-bound between a database value and the item's Text
                ' string. Example: a PROJECTID of 7 matches item text "7".
                If dt.Rows.Item(Counter).Item("PROJECTID") = LVProjects.CheckedItems.Item(Counter2).Text Then
                    OK = True
                    Exit For
                End If
            Next

            If OK = True Then
                xDR = xDT.NewRow
                ' SUPER is the card key the report groups on. In this routine it is the account
                ' code.
                xDR.Item("SUPER") = dt.Rows.Item(Counter).Item("KONTO")
                If CurrentUser.Language = "English" Then
                    xDR.Item("KONTONAZIV") = dt.Rows.Item(Counter).Item("KONTOENG")
                Else
                    xDR.Item("KONTONAZIV") = dt.Rows.Item(Counter).Item("KONTOLOC")
                End If
                ' GRUPAID 2 marks period lines and GRUPAID 1 marks opening-balance rows. The
                ' currency loop below uses this value to choose which totals a row adds to.
                xDR.Item("GRUPAID") = 2
                xDR.Item("GRUPANAZIV") = LoadRes(286, -1)
                xDR.Item("VNID") = dt.Rows.Item(Counter).Item("VNID")
                xDR.Item("NALOG") = dt.Rows.Item(Counter).Item("NALOG")
                xDR.Item("DATNALOG") = dt.Rows.Item(Counter).Item("DATNALOG")
                xDR.Item("DOK") = dt.Rows.Item(Counter).Item("DOK")
                xDR.Item("DATDOK") = dt.Rows.Item(Counter).Item("DATDOK")
                xDR.Item("PROJECT") = dt.Rows.Item(Counter).Item("ProjectShortName")
                xDR.Item("DUGUJE") = dt.Rows.Item(Counter).Item("DUGUJE")
                xDR.Item("POTRAZUJE") = dt.Rows.Item(Counter).Item("POTRAZUJE")
                xDR.Item("SALDO") = dt.Rows.Item(Counter).Item("SALDO")
                If CurrentUser.Language = "English" Then
                    xDR.Item("OPIS") = dt.Rows.Item(Counter).Item("OPISENG")
                Else
                    xDR.Item("OPIS") = dt.Rows.Item(Counter).Item("OPISLOC")
                End If
                xDT.Rows.Add(xDR)
                ' These totals cover only the kept period lines. The opening totals build up
                ' separately in DugujeV and PotrazujeV.
                Duguje += dt.Rows.Item(Counter).Item("DUGUJE")
                Potrazuje += dt.Rows.Item(Counter).Item("POTRAZUJE")
            End If
        Next
        dt.Clear()

        Saldo = Duguje - Potrazuje

        SQLString = ""
        ' Opening balances sum everything posted strictly before OdDat, with no lower date bound,
        ' so they cover the account's whole history. Example: with OdDat on the 1st of a month, a
        ' line dated the day before lands here, and a line dated the 1st lands in the period
        ' query.
        SQLString = "SELECT dbo.tblGkMaster.KONTO, dbo.tblKonta.KontoEng, dbo.tblKonta.KontoLoc, dbo.tblGkMaster.ProjectID, dbo.tblProjects.ProjectShortName,  " & vbCrLf
        SQLString += " SUM(dbo.tblGkMaster.DUGUJE) AS DUGUJE, SUM(dbo.tblGkMaster.POTRAZUJE) AS POTRAZUJE,  " & vbCrLf
        SQLString += " SUM(dbo.tblGkMaster.DUGUJE - dbo.tblGkMaster.POTRAZUJE) AS SALDO " & vbCrLf
        SQLString += " FROM dbo.tblGkMaster INNER JOIN " & vbCrLf
        SQLString += " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto INNER JOIN " & vbCrLf
        SQLString += " dbo.tblProjects ON dbo.tblGkMaster.ProjectID = dbo.tblProjects.ProjectID " & vbCrLf
        SQLString += " WHERE (dbo.tblGkMaster.Knjizeno = 1) "
        If OBV = False Then
            SQLString += " AND (dbo.tblGkMaster.DATDOK < @OdDat) " & vbCrLf
        Else
            SQLString += " AND (dbo.tblGkMaster.DATNALOG < @OdDat) " & vbCrLf
        End If
        ' Grouping gives one opening row per account and project. HAVING then keeps only the
        ' checked accounts.
        SQLString += " GROUP BY dbo.tblGkMaster.KONTO, dbo.tblKonta.KontoEng, dbo.tblKonta.KontoLoc, dbo.tblGkMaster.ProjectID, dbo.tblProjects.ProjectShortName " & vbCrLf
        SQLString += " HAVING (dbo.tblGkMaster.KONTO IN (" & ListaParametara("@Konto", LVKonta.CheckedItems.Count) & ")) " & vbNewLine

        cmd = New SqlClient.SqlCommand(SQLString, AppGetDB)
        cmd.CommandType = CommandType.Text
        DodajParametreListe(cmd, "@Konto", LVKonta.CheckedItems)

        param = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        param.Value = CDate(txtOdDat.Text)
        cmd.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@NizKonta", SqlDbType.NVarChar, 4000)
        param.Value = strFilter
        cmd.Parameters.Add(param)

        da = New SqlClient.SqlDataAdapter(cmd)
        dt = New DataTable
        da.Fill(dt)
        cmd.Dispose()
        da.Dispose()

        For Counter = 0 To dt.Rows.Count - 1
            OK = False
            For Counter2 = 0 To LVProjects.CheckedItems.Count - 1
                If dt.Rows.Item(Counter).Item("PROJECTID") = LVProjects.CheckedItems.Item(Counter2).Text Then
                    OK = True
                    Exit For
                End If
            Next

            If OK = True Then
                xDR = xDT.NewRow
                xDR.Item("SUPER") = dt.Rows.Item(Counter).Item("KONTO")
                If CurrentUser.Language = "English" Then
                    xDR.Item("KONTONAZIV") = dt.Rows.Item(Counter).Item("KONTOENG")
                Else
                    xDR.Item("KONTONAZIV") = dt.Rows.Item(Counter).Item("KONTOLOC")
                End If
                xDR.Item("GRUPAID") = 1
                xDR.Item("GRUPANAZIV") = LoadRes(285, -1)
                xDR.Item("VNID") = ""
                xDR.Item("NALOG") = 0
                xDR.Item("DATNALOG") = DatumP
                xDR.Item("DOK") = ""
                xDR.Item("DATDOK") = DatumP
                xDR.Item("PROJECT") = dt.Rows.Item(Counter).Item("ProjectShortName")
                xDR.Item("DUGUJE") = dt.Rows.Item(Counter).Item("DUGUJE")
                xDR.Item("POTRAZUJE") = dt.Rows.Item(Counter).Item("POTRAZUJE")
                xDR.Item("SALDO") = dt.Rows.Item(Counter).Item("SALDO")
                xDR.Item("OPIS") = LoadRes(288, -1)
                xDT.Rows.Add(xDR)

                ' These sums take only the opening rows that survived the project filter, so they
                ' match the rows the report prints.
                DugujeV += dt.Rows.Item(Counter).Item("DUGUJE")
                PotrazujeV += dt.Rows.Item(Counter).Item("POTRAZUJE")
            End If
        Next

        dt.Clear()
        SaldoV = DugujeV - PotrazujeV


        ' xDT was added to xDS first, so it remains Tables(0). The loop below converts the rows of
        ' that table.
        Dim DA2 As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(cmd)
        DA2.Fill(xDS)
        DA2.Dispose()

        ' ID is read through late binding on the selected clsComboHolder. For index 0 it is
        ' MojaFirma.Currency.
        ValutaID = cboValuta.SelectedItem.ID
        ' Index 0 is the home currency, added first in PopulateCBOValuta. Any other choice
        ' converts every row and rebuilds both sets of totals from the converted amounts.
        If cboValuta.SelectedIndex <> 0 Then
            Duguje = 0
            DugujeV = 0
            Potrazuje = 0
            PotrazujeV = 0
            Saldo = 0
            SaldoV = 0
            ' Tables(0) is xDT, so period rows and opening rows are both converted in the same
            ' pass.
            For KontoStatic = 0 To xDS.Tables(0).Rows.Count - 1
                ' Each row passes its own DatDok, so rows are converted at their own date rather
                ' than one shared rate. Opening rows use DatumP.
                xDS.Tables(0).Rows(KontoStatic).Item("Duguje") = GetKurs(ValutaID, CDate(xDS.Tables(0).Rows(KontoStatic).Item("DatDok")), CDbl(xDS.Tables(0).Rows(KontoStatic).Item("Duguje")))
                xDS.Tables(0).Rows(KontoStatic).Item("Potrazuje") = GetKurs(ValutaID, CDate(xDS.Tables(0).Rows(KontoStatic).Item("DatDok")), CDbl(xDS.Tables(0).Rows(KontoStatic).Item("Potrazuje")))
                xDS.Tables(0).Rows(KontoStatic).Item("Saldo") = GetKurs(ValutaID, CDate(xDS.Tables(0).Rows(KontoStatic).Item("DatDok")), CDbl(xDS.Tables(0).Rows(KontoStatic).Item("Saldo")))
                ' Column lookup by name falls back to a case-insensitive match, so GrupaID, DatDok
                ' and Duguje reach the upper-case columns added above.
                If xDS.Tables(0).Rows(KontoStatic).Item("GrupaID") = 1 Then
                    DugujeV += xDS.Tables(0).Rows(KontoStatic).Item("Duguje")
                    PotrazujeV += xDS.Tables(0).Rows(KontoStatic).Item("Potrazuje")
                Else
                    Duguje += xDS.Tables(0).Rows(KontoStatic).Item("Duguje")
                    Potrazuje += xDS.Tables(0).Rows(KontoStatic).Item("Potrazuje")
                End If
            Next

            ' The balances are recomputed from the converted totals rather than converted
            ' themselves. Each stays equal to converted debit minus converted credit, even when
            ' the rows used different rates.
            Saldo = Duguje - Potrazuje
            SaldoV = DugujeV - PotrazujeV
        End If
        ' Totals go to the report as text, in this order: opening debit, period debit, opening
        ' credit, period credit, opening balance, period balance.
        OpenReport("KarticeReport", xDS, txtOdDat.Text, txtDoDat.Text, Vrsta, cboValuta.SelectedItem.ID, CStr(DugujeV), CStr(Duguje), CStr(PotrazujeV), CStr(Potrazuje), CStr(SaldoV), CStr(Saldo), "")

        xDS.Dispose()
    End Sub

    ''' <summary>
    ''' Partner card report for account type Tip. It follows the same period-plus-opening flow as
    ''' PrintajKartice, but keys each card by partner, account and project, and can filter partners
    ''' by OZNAKA.
    ''' </summary>
    Private Sub PrintajPartneri(ByVal Tip As Integer)
        Dim msg As String = ""
        ' Both missing selections are collected first, so a single message box can report both.
        If LVKonta.CheckedItems.Count = 0 Then msg += LoadRes(298, -1) & vbNewLine
        If LVProjects.CheckedItems.Count = 0 Then msg += LoadRes(284, -1) & vbNewLine
        If msg <> "" Then
            MsgBox(msg)
            Exit Sub
        End If
        Defaults()
        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Dim SQLString As String = ""
        Dim cmd As SqlClient.SqlCommand
        Dim dt As DataTable
        Dim da As SqlClient.SqlDataAdapter
        Dim param As SqlClient.SqlParameter
        Dim Counter As Integer
        Dim Counter2 As Integer
        Dim KontoStatic As Integer
        Dim Duguje As Double = 0
        Dim Potrazuje As Double = 0
        Dim Saldo As Double = 0
        Dim DugujeV As Double = 0
        Dim PotrazujeV As Double = 0
        Dim SaldoV As Double = 0
        Dim OK As Boolean
        Dim strFilter As String = ""
        Dim DatumP As Date = DateAdd(DateInterval.Day, -1, CDate(txtOdDat.Text))
        Dim Vrsta As String = ""
        If rb1.Checked Then
            Vrsta = "K"
        Else
            Vrsta = "P"
        End If
        Dim OBV As Boolean
        Dim ValutaID As String

        ' IDs are joined without quotes, newest first. Example: checking 5, 8 and 9 gives "9,8,5".
        ' The string is bound as @NizPartnera.
        For Counter = 0 To LVKonta.CheckedItems.Count - 1
            If strFilter = "" Then
                strFilter = LVKonta.CheckedItems.Item(Counter).Text
            Else
                strFilter = LVKonta.CheckedItems.Item(Counter).Text & "," & strFilter
            End If
        Next

        OBV = False
        If MojaFirma.ShortName = "BRITENEX" Then OBV = True

        xDT.Columns.Clear()
        xDT.Rows.Clear()

        xDT.Columns.Add("SUPER", Type.GetType("System.String"))
        xDT.Columns.Add("KONTONAZIV", Type.GetType("System.String"))
        ' GRUPAID is a string column in this table, while the other card tables use Int32. The
        ' comparison with 1 in the currency loop goes through late binding.
        xDT.Columns.Add("GRUPAID", Type.GetType("System.String"))
        xDT.Columns.Add("GRUPANAZIV", Type.GetType("System.String"))
        xDT.Columns.Add("VNID", Type.GetType("System.String"))
        xDT.Columns.Add("NALOG", Type.GetType("System.Int32"))
        xDT.Columns.Add("DATNALOG", Type.GetType("System.DateTime"))
        xDT.Columns.Add("DOK", Type.GetType("System.String"))
        xDT.Columns.Add("DATDOK", Type.GetType("System.DateTime"))
        xDT.Columns.Add("PROJECT", Type.GetType("System.String"))
        xDT.Columns.Add("DUGUJE", Type.GetType("System.Double"))
        xDT.Columns.Add("POTRAZUJE", Type.GetType("System.Double"))
        xDT.Columns.Add("SALDO", Type.GetType("System.Double"))
        xDT.Columns.Add("OPIS", Type.GetType("System.String"))

        SQLString = ""
        ' SUPER combines partner, account and project, for example "17 (2110) P1". The report
        ' therefore draws one card per partner, account and project.
        SQLString += "SELECT     CAST(dbo.tblGkMaster.PartnerID AS nvarchar) + N' (' + dbo.tblGkMaster.KONTO + N') ' + dbo.tblProjects.ProjectShortName AS PartnerID, " & vbCrLf
        SQLString += "                      dbo.tblPartners.PartnerName + N' (Konto: ' + dbo.tblGkMaster.KONTO + N') ' + dbo.tblProjects.ProjectShortName AS PartnerName, " & vbCrLf
        SQLString += "                      dbo.tblGkMaster.VNID, dbo.tblGkMaster.NALOG, dbo.tblGkMaster.DATNALOG, dbo.tblGkMaster.DOK, dbo.tblGkMaster.DATDOK, " & vbCrLf
        SQLString += "                      dbo.tblProjects.ProjectID, dbo.tblProjects.ProjectShortName, dbo.tblGkMaster.DUGUJE, dbo.tblGkMaster.POTRAZUJE, " & vbCrLf
        SQLString += "                      dbo.tblGkMaster.DUGUJE - dbo.tblGkMaster.POTRAZUJE AS SALDO, dbo.tblGkMaster.OPISLOC, dbo.tblGkMaster.OPISENG" & vbCrLf
        SQLString += "FROM         dbo.tblGkMaster INNER JOIN " & vbCrLf
        SQLString += "                      dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto INNER JOIN " & vbCrLf
        SQLString += "                      dbo.tblProjects ON dbo.tblGkMaster.ProjectID = dbo.tblProjects.ProjectID INNER JOIN " & vbCrLf
        SQLString += "                      dbo.tblPartners ON dbo.tblGkMaster.PartnerID = dbo.tblPartners.PartnerID "
        ' KontoTypeID limits the lines to the mode's account type. A partner's lines on other
        ' account types are left out of its cards.
        SQLString += " WHERE     (dbo.tblGkMaster.Knjizeno = 1) AND (dbo.tblKonta.KontoTypeID = @KontoTypeID) " & vbCrLf
        If OBV = False Then
            SQLString += " AND (dbo.tblGkMaster.DATDOK BETWEEN @ODDAT AND @DODAT) " & vbCrLf
        Else
            SQLString += " AND (dbo.tblGkMaster.DATNALOG BETWEEN @ODDAT AND @DODAT) " & vbCrLf
        End If
        ' Each checked partner ID is a separate numbered parameter, so partner IDs never become
        ' part of the SQL text.
        SQLString += " AND dbo.tblGkMaster.PartnerID IN (" & ListaParametara("@Partner", LVKonta.CheckedItems.Count) & ") "

        ' The OZNAKA condition is added only when the box has text. ISNULL makes partners without
        ' a value compare as empty, so they never match non-empty text. @Oznaka is bound either
        ' way.
        If txtOznaka.Text <> "" Then
            SQLString += " AND ISNULL(dbo.tblPartners.OZNAKA,'')=@Oznaka "
        End If

        cmd = New SqlClient.SqlCommand(SQLString, AppGetDB)
        cmd.CommandType = CommandType.Text
        ' 1200 seconds, that is 20 minutes, is allowed for each partner query.
        cmd.CommandTimeout = 1200
        DodajParametreListe(cmd, "@Partner", LVKonta.CheckedItems)

        param = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        param.Value = CDate(txtOdDat.Text)
        cmd.Parameters.Add(param)
        param = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        param.Value = CDate(txtDoDat.Text)
        cmd.Parameters.Add(param)
        param = New SqlClient.SqlParameter("@NizPartnera", SqlDbType.NVarChar, 4000)
        param.Value = strFilter
        cmd.Parameters.Add(param)
        param = New SqlClient.SqlParameter("@KontoTypeID", SqlDbType.Int)
        param.Value = Tip
        cmd.Parameters.Add(param)
        ' @Oznaka is added even when the SQL has no OZNAKA condition, and then the value is simply
        ' not referenced.
        param = New SqlClient.SqlParameter("@Oznaka", SqlDbType.NVarChar, 4000)
        param.Value = txtOznaka.Text
        cmd.Parameters.Add(param)

        da = New SqlClient.SqlDataAdapter(cmd)
        dt = New DataTable

        ' If the fetch fails, the cursor is reset, the exception text is shown, and nothing is
        ' printed.
        Try
            da.Fill(dt)
        Catch ex As Exception
            Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox(ex.ToString)
            Exit Sub
        End Try
        cmd.Dispose()
        da.Dispose()

        For Counter = 0 To dt.Rows.Count - 1
            OK = False
            ' A row is kept only when its project is one of the checked projects.
            For Counter2 = 0 To LVProjects.CheckedItems.Count - 1
                If dt.Rows.Item(Counter).Item("PROJECTID") = LVProjects.CheckedItems.Item(Counter2).Text Then
                    OK = True
                    Exit For
                End If
            Next
            If OK = True Then
                xDR = xDT.NewRow
                ' SUPER here is the combined partner, account and project key built in SQL, not
                ' the bare PartnerID.
                xDR.Item("SUPER") = dt.Rows.Item(Counter).Item("PartnerID")
                xDR.Item("KONTONAZIV") = dt.Rows.Item(Counter).Item("PartnerName")
                xDR.Item("GRUPAID") = 2
                xDR.Item("GRUPANAZIV") = LoadRes(286, -1)
                xDR.Item("VNID") = dt.Rows.Item(Counter).Item("VNID")
                xDR.Item("NALOG") = dt.Rows.Item(Counter).Item("NALOG")
                xDR.Item("DATNALOG") = dt.Rows.Item(Counter).Item("DATNALOG")
                xDR.Item("DOK") = dt.Rows.Item(Counter).Item("DOK")
                xDR.Item("DATDOK") = dt.Rows.Item(Counter).Item("DATDOK")
                xDR.Item("PROJECT") = dt.Rows.Item(Counter).Item("ProjectShortName")
                xDR.Item("DUGUJE") = dt.Rows.Item(Counter).Item("DUGUJE")
                xDR.Item("POTRAZUJE") = dt.Rows.Item(Counter).Item("POTRAZUJE")
                xDR.Item("SALDO") = dt.Rows.Item(Counter).Item("SALDO")
                If CurrentUser.Language = "English" Then
                    xDR.Item("OPIS") = dt.Rows.Item(Counter).Item("OPISENG")
                Else
                    xDR.Item("OPIS") = dt.Rows.Item(Counter).Item("OPISLOC")
                End If
                xDT.Rows.Add(xDR)
                ' Only kept period rows add to these totals. Opening rows add to the V totals in
                ' the next block.
                Duguje += dt.Rows.Item(Counter).Item("DUGUJE")
                Potrazuje += dt.Rows.Item(Counter).Item("POTRAZUJE")
            End If
        Next
        dt.Clear()

        Saldo = Duguje - Potrazuje


        SQLString = ""
        ' The GROUP BY repeats the computed key and name expressions. This gives one opening row
        ' per partner, account and project, whose PartnerID value equals the SUPER of that card's
        ' period rows, so each opening row lands on the matching card.
        SQLString += "SELECT CAST(dbo.tblGkMaster.PartnerID AS nvarchar) + N' (' + dbo.tblGkMaster.KONTO + N') ' + dbo.tblProjects.ProjectShortName AS PartnerID, " & vbCrLf
        SQLString += " dbo.tblPartners.PartnerName + N' (Konto: ' + dbo.tblGkMaster.KONTO + N') ' + dbo.tblProjects.ProjectShortName AS PartnerName, " & vbCrLf
        SQLString += " dbo.tblGkMaster.ProjectID, dbo.tblProjects.ProjectShortName, SUM(dbo.tblGkMaster.DUGUJE) AS DUGUJE, SUM(dbo.tblGkMaster.POTRAZUJE) " & vbCrLf
        SQLString += " AS POTRAZUJE, SUM(dbo.tblGkMaster.DUGUJE - dbo.tblGkMaster.POTRAZUJE) AS SALDO " & vbCrLf
        SQLString += " FROM dbo.tblGkMaster INNER JOIN " & vbCrLf
        SQLString += " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto INNER JOIN " & vbCrLf
        SQLString += " dbo.tblProjects ON dbo.tblGkMaster.ProjectID = dbo.tblProjects.ProjectID INNER JOIN " & vbCrLf
        SQLString += " dbo.tblPartners ON dbo.tblGkMaster.PartnerID = dbo.tblPartners.PartnerID "

        ' The date column, the knjizeno test and the type filter go into one WHERE string here,
        ' picked by OBV.
        If OBV = False Then
            SQLString += " WHERE (dbo.tblGkMaster.Knjizeno = 1) AND (dbo.tblGkMaster.DATDOK < @OdDat) AND (dbo.tblKonta.KontoTypeID = @KontoTypeID) " & vbCrLf
        Else
            SQLString += " WHERE (dbo.tblGkMaster.Knjizeno = 1) AND (dbo.tblGkMaster.DATNALOG < @OdDat) AND (dbo.tblKonta.KontoTypeID = @KontoTypeID) " & vbCrLf
        End If
        ' This uses the same @Partner placeholders and the same checked items as the period query,
        ' rebound on the new command below.
        SQLString += " AND dbo.tblGkMaster.PartnerID IN (" & ListaParametara("@Partner", LVKonta.CheckedItems.Count) & ") "
        If txtOznaka.Text <> "" Then
            SQLString += " AND ISNULL(dbo.tblPartners.OZNAKA,'')=@Oznaka "
        End If

        SQLString += " GROUP BY CAST(dbo.tblGkMaster.PartnerID AS nvarchar) + N' (' + dbo.tblGkMaster.KONTO + N') ' + dbo.tblProjects.ProjectShortName, " & vbCrLf
        SQLString += " dbo.tblPartners.PartnerName + N' (Konto: ' + dbo.tblGkMaster.KONTO + N') ' + dbo.tblProjects.ProjectShortName, dbo.tblGkMaster.ProjectID, " & vbCrLf
        SQLString += " dbo.tblProjects.ProjectShortName " & vbCrLf

        cmd = New SqlClient.SqlCommand(SQLString, AppGetDB)
        cmd.CommandType = CommandType.Text
        cmd.CommandTimeout = 1200
        DodajParametreListe(cmd, "@Partner", LVKonta.CheckedItems)

        param = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        param.Value = CDate(txtOdDat.Text)
        cmd.Parameters.Add(param)
        param = New SqlClient.SqlParameter("@NizPartnera", SqlDbType.NVarChar, 4000)
        param.Value = strFilter
        cmd.Parameters.Add(param)
        param = New SqlClient.SqlParameter("@KontoTypeID", SqlDbType.Int)
        param.Value = Tip
        cmd.Parameters.Add(param)
        param = New SqlClient.SqlParameter("@Oznaka", SqlDbType.NVarChar, 4000)
        param.Value = txtOznaka.Text
        cmd.Parameters.Add(param)

        da = New SqlClient.SqlDataAdapter(cmd)
        dt = New DataTable
        da.Fill(dt)
        cmd.Dispose()
        da.Dispose()

        For Counter = 0 To dt.Rows.Count - 1
            OK = False
            For Counter2 = 0 To LVProjects.CheckedItems.Count - 1
                If dt.Rows.Item(Counter).Item("PROJECTID") = LVProjects.CheckedItems.Item(Counter2).Text Then
                    OK = True
                    Exit For
                End If
            Next

            If OK = True Then
                xDR = xDT.NewRow
                xDR.Item("SUPER") = dt.Rows.Item(Counter).Item("PartnerID")
                xDR.Item("KONTONAZIV") = dt.Rows.Item(Counter).Item("PartnerName")
                xDR.Item("GRUPAID") = 1
                xDR.Item("GRUPANAZIV") = LoadRes(285, -1)
                xDR.Item("VNID") = ""
                xDR.Item("NALOG") = 0
                xDR.Item("DATNALOG") = DatumP
                xDR.Item("DOK") = ""
                xDR.Item("DATDOK") = DatumP
                xDR.Item("PROJECT") = dt.Rows.Item(Counter).Item("ProjectShortName")
                xDR.Item("DUGUJE") = dt.Rows.Item(Counter).Item("DUGUJE")
                xDR.Item("POTRAZUJE") = dt.Rows.Item(Counter).Item("POTRAZUJE")
                xDR.Item("SALDO") = dt.Rows.Item(Counter).Item("SALDO")
                xDR.Item("OPIS") = LoadRes(288, -1)
                xDT.Rows.Add(xDR)

                DugujeV += dt.Rows.Item(Counter).Item("DUGUJE")
                PotrazujeV += dt.Rows.Item(Counter).Item("POTRAZUJE")
            End If
        Next
        dt.Clear()
        SaldoV = DugujeV - PotrazujeV

        da = New SqlClient.SqlDataAdapter(cmd)
        da.Fill(xDS)
        da.Dispose()

        ' The currency is read after both queries. Changing cboValuta while the queries run would
        ' still affect this print.
        ValutaID = cboValuta.SelectedItem.ID
        If cboValuta.SelectedIndex <> 0 Then
            DugujeV = 0
            Duguje = 0
            PotrazujeV = 0
            Potrazuje = 0
            SaldoV = 0
            Saldo = 0

            For KontoStatic = 0 To xDS.Tables(0).Rows.Count - 1
                xDS.Tables(0).Rows(KontoStatic).Item("Duguje") = GetKurs(ValutaID, CDate(xDS.Tables(0).Rows(KontoStatic).Item("DatDok")), CDbl(xDS.Tables(0).Rows(KontoStatic).Item("Duguje")))
                xDS.Tables(0).Rows(KontoStatic).Item("Potrazuje") = GetKurs(ValutaID, CDate(xDS.Tables(0).Rows(KontoStatic).Item("DatDok")), CDbl(xDS.Tables(0).Rows(KontoStatic).Item("Potrazuje")))
                xDS.Tables(0).Rows(KontoStatic).Item("Saldo") = GetKurs(ValutaID, CDate(xDS.Tables(0).Rows(KontoStatic).Item("DatDok")), CDbl(xDS.Tables(0).Rows(KontoStatic).Item("Saldo")))

                If xDS.Tables(0).Rows(KontoStatic).Item("GrupaID") = 1 Then
                    DugujeV += xDS.Tables(0).Rows(KontoStatic).Item("Duguje")
                    PotrazujeV += xDS.Tables(0).Rows(KontoStatic).Item("Potrazuje")
                Else
                    Duguje += xDS.Tables(0).Rows(KontoStatic).Item("Duguje")
                    Potrazuje += xDS.Tables(0).Rows(KontoStatic).Item("Potrazuje")
                End If
            Next

            SaldoV = DugujeV - PotrazujeV
            Saldo = Duguje - Potrazuje
        End If
        ' Unlike the other card reports, this call passes Tip as text before the currency ID and
        ' has no trailing empty string.
        OpenReport("PartneriKarticeReport", xDS, txtOdDat.Text, txtDoDat.Text, Vrsta, CStr(Tip), cboValuta.SelectedItem.ID, CStr(DugujeV), CStr(Duguje), CStr(PotrazujeV), CStr(Potrazuje), CStr(SaldoV), CStr(Saldo))

        xDS.Dispose()
    End Sub

    ''' <summary>
    ''' Fixed-asset card report from tblSSMaster, with one card per asset code. It uses the same
    ''' period and opening structure as the account cards, but filters projects by the asset's own
    ''' project.
    ''' </summary>
    Private Sub PrintajStalna()
        Dim msg As String = ""
        If LVKonta.CheckedItems.Count = 0 Then msg += LoadRes(305, -1) & vbNewLine
        If LVProjects.CheckedItems.Count = 0 Then msg += LoadRes(284, -1) & vbNewLine
        If msg <> "" Then
            MsgBox(msg)
            Exit Sub
        End If
        Defaults()
        ' OBV switches the asset queries from DatDok to DatNalog, just as it does for the ledger
        ' queries.
        Dim OBV As Boolean = False
        If MojaFirma.ShortName = "BRITENEX" Then OBV = True

        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Dim SQLString As String = ""
        Dim cmd As SqlClient.SqlCommand
        Dim dt As DataTable
        Dim da As SqlClient.SqlDataAdapter
        Dim param As SqlClient.SqlParameter
        Dim Counter As Integer
        Dim Counter2 As Integer
        Dim Duguje As Double = 0
        Dim Potrazuje As Double = 0
        Dim Saldo As Double = 0
        Dim DugujeV As Double = 0
        Dim PotrazujeV As Double = 0
        Dim SaldoV As Double = 0
        Dim OK As Boolean
        Dim strFilter As String = ""
        Dim DatumP As Date = DateAdd(DateInterval.Day, -1, CDate(txtOdDat.Text))
        Dim Vrsta As String = ""

        If rb1.Checked Then
            Vrsta = "K"
        Else
            Vrsta = "P"
        End If

        ' Codes are joined without quotes or spaces, newest first. Example: checking 10, 11 and 12
        ' gives "12,11,10", which is bound as @NizStalnih.
        For Counter = 0 To LVKonta.CheckedItems.Count - 1
            If strFilter = "" Then
                strFilter = LVKonta.CheckedItems.Item(Counter).Text
            Else
                strFilter = LVKonta.CheckedItems.Item(Counter).Text & "," & strFilter
            End If
        Next

        xDT.Columns.Clear()
        xDT.Rows.Clear()

        xDT.Columns.Add("SUPER", Type.GetType("System.String"))
        xDT.Columns.Add("KONTONAZIV", Type.GetType("System.String"))
        xDT.Columns.Add("GRUPAID", Type.GetType("System.Int32"))
        xDT.Columns.Add("GRUPANAZIV", Type.GetType("System.String"))
        xDT.Columns.Add("VNID", Type.GetType("System.String"))
        xDT.Columns.Add("NALOG", Type.GetType("System.Int32"))
        xDT.Columns.Add("DATNALOG", Type.GetType("System.DateTime"))
        xDT.Columns.Add("DOK", Type.GetType("System.String"))
        xDT.Columns.Add("DATDOK", Type.GetType("System.DateTime"))
        xDT.Columns.Add("PROJECT", Type.GetType("System.String"))
        xDT.Columns.Add("DUGUJE", Type.GetType("System.Double"))
        xDT.Columns.Add("POTRAZUJE", Type.GetType("System.Double"))
        xDT.Columns.Add("SALDO", Type.GetType("System.Double"))
        xDT.Columns.Add("OPIS", Type.GetType("System.String"))

        SQLString = ""
        SQLString += "SELECT dbo.tblStalnaSredstva.Sifra, dbo.tblStalnaSredstva.NazivEng, dbo.tblStalnaSredstva.NazivLoc, dbo.tblSSMaster.VNID, dbo.tblSSMaster.Nalog, " & vbCrLf
        SQLString += " dbo.tblSSMaster.DatNalog, dbo.tblSSMaster.Dok, dbo.tblSSMaster.DatDok, dbo.tblProjects.ProjectID, dbo.tblProjects.ProjectShortName, " & vbCrLf
        SQLString += " dbo.tblSSMaster.Duguje, dbo.tblSSMaster.Potrazuje, dbo.tblSSMaster.Duguje - dbo.tblSSMaster.Potrazuje AS SALDO, dbo.tblSSMaster.OpisLoc, " & vbCrLf
        SQLString += " dbo.tblSSMaster.OpisEng " & vbCrLf
        SQLString += " FROM         dbo.tblStalnaSredstva INNER JOIN " & vbCrLf
        SQLString += " dbo.tblSSMaster ON dbo.tblStalnaSredstva.Sifra = dbo.tblSSMaster.Sifra INNER JOIN " & vbCrLf
        ' The asset codes go as one comma-separated NVarChar(4000) value and are split in SQL by
        ' fn_SplitInputValues. The joined list must fit in 4000 characters. The project here is
        ' the asset's ProjekatID, not the posting's.
        SQLString += " dbo.fn_SplitInputValues(@NizStalnih) fn_SplitInputValues ON dbo.tblSSMaster.Sifra = fn_SplitInputValues.OrderID INNER JOIN " & vbCrLf
        SQLString += " dbo.tblProjects ON dbo.tblStalnaSredstva.ProjekatID = dbo.tblProjects.ProjectID " & vbCrLf
        If OBV = False Then
            ' This WHERE starts with the date test, and the knjizeno filter follows on the next
            ' line.
            SQLString += " WHERE (dbo.tblSSMaster.DatDok BETWEEN @OdDat AND @DoDat) "
        Else
            SQLString += " WHERE (dbo.tblSSMaster.DatNalog BETWEEN @OdDat AND @DoDat) "
        End If
        SQLString += " AND (dbo.tblSSMaster.knjizeno = 1) " & vbCrLf

        cmd = New SqlClient.SqlCommand(SQLString, AppGetDB)
        cmd.CommandType = CommandType.Text

        param = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        param.Value = CDate(txtOdDat.Text)
        cmd.Parameters.Add(param)
        param = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        param.Value = CDate(txtDoDat.Text)
        cmd.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@NizStalnih", SqlDbType.NVarChar, 4000)
        param.Value = strFilter
        cmd.Parameters.Add(param)

        da = New SqlClient.SqlDataAdapter(cmd)
        dt = New DataTable
        da.Fill(dt)
        cmd.Dispose()
        da.Dispose()

        For Counter = 0 To dt.Rows.Count - 1
            OK = False
            For Counter2 = 0 To LVProjects.CheckedItems.Count - 1
                If dt.Rows.Item(Counter).Item("PROJECTID") = LVProjects.CheckedItems.Item(Counter2).Text Then
                    OK = True
                    Exit For
                End If
            Next

            If OK = True Then
                xDR = xDT.NewRow
                ' SUPER is the asset's SIFRA. KONTONAZIV carries the asset name in the user's
                ' language.
                xDR.Item("SUPER") = dt.Rows.Item(Counter).Item("SIFRA")
                If CurrentUser.Language = "English" Then
                    xDR.Item("KONTONAZIV") = dt.Rows.Item(Counter).Item("NAZIVENG")
                Else
                    xDR.Item("KONTONAZIV") = dt.Rows.Item(Counter).Item("NAZIVLOC")
                End If
                xDR.Item("GRUPAID") = 2
                xDR.Item("GRUPANAZIV") = LoadRes(286, -1)
                xDR.Item("VNID") = dt.Rows.Item(Counter).Item("VNID")
                xDR.Item("NALOG") = dt.Rows.Item(Counter).Item("NALOG")
                xDR.Item("DATNALOG") = dt.Rows.Item(Counter).Item("DATNALOG")
                xDR.Item("DOK") = dt.Rows.Item(Counter).Item("DOK")
                xDR.Item("DATDOK") = dt.Rows.Item(Counter).Item("DATDOK")
                xDR.Item("PROJECT") = dt.Rows.Item(Counter).Item("ProjectShortName")
                xDR.Item("DUGUJE") = dt.Rows.Item(Counter).Item("DUGUJE")
                xDR.Item("POTRAZUJE") = dt.Rows.Item(Counter).Item("POTRAZUJE")
                xDR.Item("SALDO") = dt.Rows.Item(Counter).Item("SALDO")
                If CurrentUser.Language = "English" Then
                    xDR.Item("OPIS") = dt.Rows.Item(Counter).Item("OPISENG")
                Else
                    xDR.Item("OPIS") = dt.Rows.Item(Counter).Item("OPISLOC")
                End If
                xDT.Rows.Add(xDR)

                Duguje += dt.Rows.Item(Counter).Item("DUGUJE")
                Potrazuje += dt.Rows.Item(Counter).Item("POTRAZUJE")
            End If
        Next
        dt.Clear()

        Saldo = Duguje - Potrazuje

        SQLString = ""
        ' No HAVING clause is needed here, because the fn_SplitInputValues join already limits the
        ' rows to the checked assets.
        SQLString = "SELECT dbo.tblSSMaster.Sifra, dbo.tblStalnaSredstva.NazivEng, dbo.tblStalnaSredstva.NazivLoc, dbo.tblProjects.ProjectID, dbo.tblProjects.ProjectShortName, " & vbCrLf
        SQLString += " SUM(dbo.tblSSMaster.Duguje) AS DUGUJE, SUM(dbo.tblSSMaster.Potrazuje) AS POTRAZUJE, " & vbCrLf
        SQLString += " SUM(dbo.tblSSMaster.Duguje - dbo.tblSSMaster.Potrazuje) AS SALDO " & vbCrLf
        SQLString += " FROM dbo.tblSSMaster INNER JOIN " & vbCrLf
        SQLString += " dbo.tblStalnaSredstva ON dbo.tblSSMaster.Sifra = dbo.tblStalnaSredstva.Sifra INNER JOIN " & vbCrLf
        SQLString += " dbo.tblProjects ON dbo.tblStalnaSredstva.ProjekatID = dbo.tblProjects.ProjectID INNER JOIN " & vbCrLf
        SQLString += " dbo.fn_SplitInputValues(@NizStalnih) fn_SplitInputValues ON dbo.tblSSMaster.Sifra = fn_SplitInputValues.OrderID " & vbCrLf
        SQLString += " WHERE (dbo.tblSSMaster.knjizeno = 1) "

        If OBV = False Then
            SQLString += " AND (dbo.tblSSMaster.DatDok < @OdDat) " & vbCrLf
        Else
            SQLString += " AND (dbo.tblSSMaster.DatNalog < @OdDat) " & vbCrLf
        End If
        SQLString += " GROUP BY dbo.tblSSMaster.Sifra, dbo.tblStalnaSredstva.NazivEng, dbo.tblStalnaSredstva.NazivLoc, dbo.tblProjects.ProjectID, dbo.tblProjects.ProjectShortName " & vbCrLf

        cmd = New SqlClient.SqlCommand(SQLString, AppGetDB)
        cmd.CommandType = CommandType.Text

        param = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        param.Value = CDate(txtOdDat.Text)
        cmd.Parameters.Add(param)
        param = New SqlClient.SqlParameter("@NizStalnih", SqlDbType.NVarChar, 4000)
        param.Value = strFilter
        cmd.Parameters.Add(param)

        da = New SqlClient.SqlDataAdapter(cmd)
        dt = New DataTable
        da.Fill(dt)
        cmd.Dispose()
        da.Dispose()

        For Counter = 0 To dt.Rows.Count - 1
            OK = False
            For Counter2 = 0 To LVProjects.CheckedItems.Count - 1
                If dt.Rows.Item(Counter).Item("PROJECTID") = LVProjects.CheckedItems.Item(Counter2).Text Then
                    OK = True
                    Exit For
                End If
            Next

            If OK = True Then
                xDR = xDT.NewRow
                xDR.Item("SUPER") = dt.Rows.Item(Counter).Item("SIFRA")
                If CurrentUser.Language = "English" Then
                    xDR.Item("KONTONAZIV") = dt.Rows.Item(Counter).Item("NAZIVENG")
                Else
                    xDR.Item("KONTONAZIV") = dt.Rows.Item(Counter).Item("NAZIVLOC")
                End If
                xDR.Item("GRUPAID") = 1
                xDR.Item("GRUPANAZIV") = LoadRes(285, -1)
                xDR.Item("VNID") = ""
                xDR.Item("NALOG") = 0
                xDR.Item("DATNALOG") = DatumP
                xDR.Item("DOK") = ""
                xDR.Item("DATDOK") = DatumP
                xDR.Item("PROJECT") = dt.Rows.Item(Counter).Item("ProjectShortName")
                xDR.Item("DUGUJE") = dt.Rows.Item(Counter).Item("DUGUJE")
                xDR.Item("POTRAZUJE") = dt.Rows.Item(Counter).Item("POTRAZUJE")
                xDR.Item("SALDO") = dt.Rows.Item(Counter).Item("SALDO")
                xDR.Item("OPIS") = LoadRes(288, -1)
                xDT.Rows.Add(xDR)

                DugujeV += dt.Rows.Item(Counter).Item("DUGUJE")
                PotrazujeV += dt.Rows.Item(Counter).Item("POTRAZUJE")
            End If
        Next
        dt.Clear()
        SaldoV = DugujeV - PotrazujeV


        Dim DA2 As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(cmd)
        DA2.Fill(xDS)
        DA2.Dispose()


        ' Asset cards are always reported in the home currency, and cboValuta is hidden in this
        ' mode.
        OpenReport("StalnaKarticeReport", xDS, txtOdDat.Text, txtDoDat.Text, Vrsta, MojaFirma.Currency, CStr(DugujeV), CStr(Duguje), CStr(PotrazujeV), CStr(Potrazuje), CStr(SaldoV), CStr(Saldo), "")

        xDS.Dispose()
    End Sub

    ''' <summary>
    ''' Single-account statement through the Account stored procedure. The returned rows are
    ''' converted in place when a foreign currency is picked. Their Jezik column is then overwritten
    ''' with a grouping key before the whole dataset goes to the report.
    ''' </summary>
    Private Sub PrintajAccount()
        ' Checkboxes are off in Account mode, so the selected row picks the one account. With no
        ' row selected, nothing is printed.
        If LVKonta.SelectedItems.Count = 0 Then Exit Sub
        Defaults()
        Dim myDS As New DataSet
        Dim cmd As SqlClient.SqlCommand
        Dim param As SqlClient.SqlParameter
        Dim Counter As Integer
        Dim StrSQL As String
        Dim DA As SqlClient.SqlDataAdapter
        Dim ValutaID As String
        Dim Rok As String = ""
        Dim Mjesec As String = ""
        Dim Dan As String = ""

        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' The loop below reads DatDok, Duguje, Potrazuje, Jezik, TransNaziv, Izvor, Trosak and
        ' Aktivnost from the procedure's first result table, so all of them must be present.
        StrSQL = "Account"
        cmd = New SqlClient.SqlCommand(StrSQL, AppGetDB)
        cmd.CommandType = CommandType.StoredProcedure

        param = New SqlClient.SqlParameter("@Jezik", SqlDbType.NVarChar, 16)
        param.Value = CurrentUser.Language
        cmd.Parameters.Add(param)

        ' The selected item's Text is the account code from tblKonta, sent as NVarChar(16).
        param = New SqlClient.SqlParameter("@KOnto", SqlDbType.NVarChar, 16)
        param.Value = LVKonta.SelectedItems.Item(0).Text
        cmd.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        param.Value = CDate(txtOdDat.Text)
        cmd.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        param.Value = CDate(txtDoDat.Text)
        cmd.Parameters.Add(param)

        DA = New SqlClient.SqlDataAdapter(cmd)
        DA.Fill(myDS)
        DA.Dispose()

        ValutaID = cboValuta.SelectedItem.ID
        ' Every row is visited even for index 0. Conversion is then skipped, but the grouping key
        ' is still written.
        For Counter = 0 To myDS.Tables(0).Rows.Count - 1
            ' Only Duguje and Potrazuje are converted. Index 0 keeps the home-currency amounts.
            If cboValuta.SelectedIndex <> 0 Then
                myDS.Tables(0).Rows(Counter).Item("Duguje") = GetKurs(ValutaID, CDate(myDS.Tables(0).Rows(Counter).Item("DatDok")), CDbl(myDS.Tables(0).Rows(Counter).Item("Duguje")))
                myDS.Tables(0).Rows(Counter).Item("Potrazuje") = GetKurs(ValutaID, CDate(myDS.Tables(0).Rows(Counter).Item("DatDok")), CDbl(myDS.Tables(0).Rows(Counter).Item("Potrazuje")))
            End If

            ' The index follows the item order in PopulateCBOVrsta: Datum, Transakcija, Izvor,
            ' Trosak, Aktivnost. Reordering that list changes which column feeds Jezik. Jezik is
            ' overwritten with the grouping key the report uses.
            Select Case cboVrsta.SelectedIndex
                Case 0
                    'POD DATUMU
                    Rok = Year(CDate(myDS.Tables(0).Rows(Counter).Item("DatDok")))

                    ' Month and day are padded to two digits so the key sorts as text in date
                    ' order. Example: month 3 and day 5 become "03" and "05".
                    Mjesec = Month(CDate(myDS.Tables(0).Rows(Counter).Item("DatDok")))
                    If Mjesec.Length = 1 Then Mjesec = "0" & Mjesec

                    Dan = DateAndTime.Day(CDate(myDS.Tables(0).Rows(Counter).Item("DatDok")))
                    If Dan.Length = 1 Then Dan = "0" & Dan

                    ' The sortable key comes first, and the short date in the culture's format
                    ' follows in parentheses for display.
                    myDS.Tables(0).Rows(Counter).Item("Jezik") = Rok & "-" & Mjesec & "-" & Dan & "  (" & FormatDateTime(CDate(myDS.Tables(0).Rows(Counter).Item("DatDok")), DateFormat.ShortDate) & ")"
                Case 1
                    'POD TRANSAKACIJI
                    myDS.Tables(0).Rows(Counter).Item("Jezik") = myDS.Tables(0).Rows(Counter).Item("TransNaziv")
                Case 2
                    'POD IZVOR PONESENJA
                    myDS.Tables(0).Rows(Counter).Item("Jezik") = myDS.Tables(0).Rows(Counter).Item("Izvor")
                Case 3
                    'POD IZVOR TROSKA
                    myDS.Tables(0).Rows(Counter).Item("Jezik") = myDS.Tables(0).Rows(Counter).Item("Trosak")
                Case 4
                    'POD AKTIVNOST
                    myDS.Tables(0).Rows(Counter).Item("Jezik") = myDS.Tables(0).Rows(Counter).Item("Aktivnost")
            End Select
        Next

        ' The currency ID is the only report argument. The rest are empty strings.
        OpenReport("Account", myDS, cboValuta.SelectedItem.ID, "", "", "", "", "", "", "", "", "", "")
        myDS.Dispose()
    End Sub

    ''' <summary>
    ''' Open-items statement. It loads invoices and payments up to DoDat for the checked partners
    ''' and projects and matches them in memory by partner, project, contract and balance group. It
    ''' then drops whatever closed in full and reports the remaining invoices together with
    ''' unapplied payments through the Zatvaranje report.
    ''' </summary>
    Private Sub IOS(ByVal Tip As Integer)
        Dim msg As String = ""
        If LVKonta.CheckedItems.Count = 0 Then msg += LoadRes(298, -1) & vbNewLine
        If LVProjects.CheckedItems.Count = 0 Then msg += LoadRes(284, -1) & vbNewLine
        If msg <> "" Then
            MsgBox(msg)
            Exit Sub
        End If

        ' The wait cursor is set before Defaults and the queries. The final line of this routine
        ' restores it.
        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Defaults()

        Dim strSQL As String

        Dim myDS As New DataSet
        Dim A As Integer = 0
        Dim B As Integer = 0
        Dim C As Integer = 0
        Dim dt As New DataTable
        Dim dt2 As New DataTable
        Dim da As SqlClient.SqlDataAdapter
        Dim param As SqlClient.SqlParameter
        Dim cmd As SqlClient.SqlCommand
        Dim NizKonta As String = ""
        Dim NizProjekata As String = ""
        Dim Racuni As New DataTable("Racuni")
        Dim Uplate As New DataTable("Uplate")
        Dim dr As DataRow
        Dim OBV As Boolean = False

        ' Here the short name is trimmed before the comparison, which the card routines do not do.
        If MojaFirma.ShortName.Trim = "BRITENEX" Then OBV = True

        For A = 0 To LVKonta.CheckedItems.Count - 1
            If NizKonta = "" Then
                NizKonta = LVKonta.CheckedItems.Item(A).Text
            Else
                NizKonta = LVKonta.CheckedItems.Item(A).Text & "," & NizKonta
            End If
        Next

        For A = 0 To LVProjects.CheckedItems.Count - 1
            If NizProjekata = "" Then
                NizProjekata = LVProjects.CheckedItems.Item(A).Text
            Else
                NizProjekata = LVProjects.CheckedItems.Item(A).Text & "," & NizProjekata
            End If
        Next

        ' Both placeholder lists are built once and reused in all four SELECT branches. Their
        ' values are bound again on each of the two commands.
        Dim ParamPartneri As String = ListaParametara("@Partner", LVKonta.CheckedItems.Count)
        Dim ParamProjekti As String = ListaParametara("@Projekat", LVProjects.CheckedItems.Count)

        ' While the long steps run, the form caption shows progress. It is set back to MyTitle at
        ' the end.
        Text = "Pripremam račune..."
        strSQL = ""
        ' These are the open-item invoices: positive POTRAZUJE on accounts of type @Tip. Only
        ' DoDat bounds the query, so every item up to that date takes part and txtOdDat has no
        ' effect here. KONTO is replaced by one of two labels, chosen by whether its first
        ' character is at most 3.
        strSQL += "SELECT dbo.tblGkMaster.ID, ISNULL(dbo.tblGkMaster.UgovorID,0) AS UgovorID, CASE WHEN LEFT(dbo.tblGkMaster.KONTO,1)<=3 THEN '1. U Bilansu' ELSE '2. Van Bilansa' END AS KONTO, dbo.tblGkMaster.ProjectID, dbo.tblGkMaster.PartnerID, dbo.tblGkMaster.POTRAZUJE AS RAC, 0.00 AS UPL, " & vbCrLf
        ' ZAT, NEZATRAC, NEZATUPL and SALDO start at 0.00 so that the result has numeric columns
        ' for the matching and summary steps to write. NALOG is rebuilt as VNID, a dash, then the
        ' NALOG number.
        strSQL += " dbo.tblGkMaster.OPISLOC, dbo.tblGkMaster.DOK, dbo.tblGkMaster.DATDOK, dbo.tblProjects.ProjectShortName, dbo.tblPartners.PartnerName, 0.00 AS ZAT, 0.00 AS NEZATRAC, 0.00 AS NEZATUPL, 0.00 AS SALDO, dbo.tblGkMaster.VNID + N'-' + CAST(dbo.tblGkMaster.NALOG as nvarchar) AS NALOG " & vbCrLf
        strSQL += " FROM dbo.tblKonta INNER JOIN " & vbCrLf
        strSQL += " dbo.tblGkMaster ON dbo.tblKonta.Konto = dbo.tblGkMaster.KONTO INNER JOIN " & vbCrLf
        strSQL += " dbo.tblPartners ON dbo.tblGkMaster.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
        strSQL += " dbo.tblProjects ON dbo.tblGkMaster.ProjectID = dbo.tblProjects.ProjectID " & vbCrLf
        strSQL += " WHERE (dbo.tblGkMaster.Knjizeno = 1) AND (dbo.tblGkMaster.POTRAZUJE > 0) AND (dbo.tblKonta.KontoTypeID = @Tip) "
        If OBV = False Then
            strSQL += " AND (dbo.tblGkMaster.DATDOK <= @DoDat) "
        Else
            strSQL += " AND (dbo.tblGkMaster.DATNALOG <= @DoDat) "
        End If
        ' Unlike the card reports, this statement applies the project filter in SQL, through the
        ' @Projekat list.
        strSQL += " AND (dbo.tblGkMaster.PartnerID IN (" & ParamPartneri & ")) AND (dbo.tblGkMaster.ProjectID IN (" & ParamProjekti & ")) " & vbCrLf
        ' UNION ALL keeps every row. The two branches require opposite signs of POTRAZUJE, so one
        ' ledger line appears at most once in the result.
        strSQL += " UNION ALL " & vbCrLf
        ' A negative POTRAZUJE on transaction 5 or 55, on account type 3 or 4, is negated and
        ' counted as an invoice. A reversed payment therefore raises the amount owed instead of
        ' reducing the amount paid.
        strSQL += " SELECT dbo.tblGkMaster.ID, ISNULL(dbo.tblGkMaster.UgovorID,0) AS UgovorID, CASE WHEN LEFT(dbo.tblGkMaster.KONTO,1)<=3 THEN '1. U Bilansu' ELSE '2. Van Bilansa' END AS KONTO, dbo.tblGkMaster.ProjectID, dbo.tblGkMaster.PartnerID, -dbo.tblGkMaster.POTRAZUJE AS RAC, 0.00 AS UPL, " & vbCrLf
        strSQL += " dbo.tblGkMaster.OPISLOC, dbo.tblGkMaster.DOK, dbo.tblGkMaster.DATDOK, dbo.tblProjects.ProjectShortName, dbo.tblPartners.PartnerName, 0.00 AS ZAT, 0.00 AS NEZATRAC, 0.00 AS NEZATUPL, 0.00 AS SALDO, dbo.tblGkMaster.VNID + N'-' + CAST(dbo.tblGkMaster.NALOG as nvarchar) AS NALOG " & vbCrLf
        strSQL += " FROM dbo.tblKonta INNER JOIN " & vbCrLf
        strSQL += " dbo.tblGkMaster ON dbo.tblKonta.Konto = dbo.tblGkMaster.KONTO INNER JOIN " & vbCrLf
        strSQL += " dbo.tblPartners ON dbo.tblGkMaster.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
        strSQL += " dbo.tblProjects ON dbo.tblGkMaster.ProjectID = dbo.tblProjects.ProjectID " & vbCrLf
        strSQL += " WHERE (dbo.tblGkMaster.Knjizeno = 1) AND (dbo.tblGkMaster.POTRAZUJE < 0) AND (dbo.tblGkMaster.TRANS = 5 OR dbo.tblGkMaster.TRANS = 55) AND (dbo.tblKonta.KontoTypeID = 3 OR dbo.tblKonta.KontoTypeID = 4) "
        If OBV = False Then
            strSQL += " AND (dbo.tblGkMaster.DATDOK <= @DoDat) "
        Else
            strSQL += " AND (dbo.tblGkMaster.DATNALOG <= @DoDat) "
        End If
        strSQL += " AND (dbo.tblGkMaster.PartnerID IN (" & ParamPartneri & ")) AND (dbo.tblGkMaster.ProjectID IN (" & ParamProjekti & ")) "

        cmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        ' Both lists bind here, and the partner and project placeholders use different prefixes,
        ' so their names cannot clash.
        DodajParametreListe(cmd, "@Partner", LVKonta.CheckedItems)
        DodajParametreListe(cmd, "@Projekat", LVProjects.CheckedItems)

        param = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        param.Value = CDate(txtDoDat.Text)
        cmd.Parameters.Add(param)
        param = New SqlClient.SqlParameter("@Tip", SqlDbType.Int)
        param.Value = Tip
        cmd.Parameters.Add(param)

        da = New SqlClient.SqlDataAdapter(cmd)
        da.Fill(dt)
        da.Dispose()
        cmd.Dispose()

        Dim DV As New DataView(dt)
        ' This sort order sets which invoice meets which payment first in the matching passes
        ' below.
        DV.Sort = "PartnerID,ProjectID,KONTO,UgovorID,DATDOK"
        ' ToTable copies the rows in view order, so Racuni's row indexes follow the sort. The
        ' matching loops walk by index.
        Racuni = DV.ToTable
        Racuni.TableName = "Racuni"

        DV.Dispose()
        dt.Dispose()


        Text = "Pripremam uplate..."
        strSQL = ""
        ' Payments mirror the invoice query. They are positive POTRAZUJE on transaction 5 or 55,
        ' on account type 3 or 4, plus negated negative POTRAZUJE on type @Tip. A reversed invoice
        ' therefore counts as paid.
        strSQL += "SELECT dbo.tblGkMaster.ID, ISNULL(dbo.tblGkMaster.UgovorID,0) AS UgovorID, CASE WHEN LEFT(dbo.tblGkMaster.KONTO,1)<=3 THEN '1. U Bilansu' ELSE '2. Van Bilansa' END AS KONTO, dbo.tblGkMaster.ProjectID, dbo.tblGkMaster.PartnerID, 0.00 AS RAC, dbo.tblGkMaster.POTRAZUJE AS UPL, " & vbCrLf
        strSQL += " dbo.tblGkMaster.OPISLOC, dbo.tblGkMaster.DOK, dbo.tblGkMaster.DATDOK, dbo.tblProjects.ProjectShortName, dbo.tblPartners.PartnerName, 0.00 AS ZAT, 0.00 AS NEZATRAC, 0.00 AS NEZATUPL, 0.00 AS SALDO, dbo.tblGkMaster.VNID + N'-' + CAST(dbo.tblGkMaster.NALOG as nvarchar) AS NALOG " & vbCrLf
        strSQL += " FROM dbo.tblKonta INNER JOIN " & vbCrLf
        strSQL += " dbo.tblGkMaster ON dbo.tblKonta.Konto = dbo.tblGkMaster.KONTO INNER JOIN " & vbCrLf
        strSQL += " dbo.tblPartners ON dbo.tblGkMaster.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
        strSQL += " dbo.tblProjects ON dbo.tblGkMaster.ProjectID = dbo.tblProjects.ProjectID " & vbCrLf
        strSQL += " WHERE (dbo.tblGkMaster.Knjizeno = 1) AND (dbo.tblGkMaster.POTRAZUJE > 0) AND (dbo.tblGkMaster.TRANS = 5 OR dbo.tblGkMaster.TRANS = 55) AND (dbo.tblKonta.KontoTypeID = 3 OR dbo.tblKonta.KontoTypeID = 4) "
        If OBV = False Then
            strSQL += " AND (dbo.tblGkMaster.DATDOK <= @DoDat) "
        Else
            strSQL += " AND (dbo.tblGkMaster.DATNALOG <= @DoDat) "
        End If
        strSQL += " AND (dbo.tblGkMaster.PartnerID IN (" & ParamPartneri & ")) AND (dbo.tblGkMaster.ProjectID IN (" & ParamProjekti & ")) " & vbCrLf
        strSQL += " UNION ALL " & vbCrLf
        strSQL += " SELECT dbo.tblGkMaster.ID, ISNULL(dbo.tblGkMaster.UgovorID,0) AS UgovorID, CASE WHEN LEFT(dbo.tblGkMaster.KONTO,1)<=3 THEN '1. U Bilansu' ELSE '2. Van Bilansa' END AS KONTO, dbo.tblGkMaster.ProjectID, dbo.tblGkMaster.PartnerID, 0.00 AS RAC, -dbo.tblGkMaster.POTRAZUJE AS UPL, " & vbCrLf
        strSQL += " dbo.tblGkMaster.OPISLOC, dbo.tblGkMaster.DOK, dbo.tblGkMaster.DATDOK, dbo.tblProjects.ProjectShortName, dbo.tblPartners.PartnerName, 0.00 AS ZAT, 0.00 AS NEZATRAC, 0.00 AS NEZATUPL, 0.00 AS SALDO, dbo.tblGkMaster.VNID + N'-' + CAST(dbo.tblGkMaster.NALOG as nvarchar) AS NALOG " & vbCrLf
        strSQL += " FROM dbo.tblKonta INNER JOIN " & vbCrLf
        strSQL += " dbo.tblGkMaster ON dbo.tblKonta.Konto = dbo.tblGkMaster.KONTO INNER JOIN " & vbCrLf
        strSQL += " dbo.tblPartners ON dbo.tblGkMaster.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
        strSQL += " dbo.tblProjects ON dbo.tblGkMaster.ProjectID = dbo.tblProjects.ProjectID " & vbCrLf
        ' This branch takes negative POTRAZUJE on the mode's own account type. It is negated into
        ' a positive UPL.
        strSQL += " WHERE (dbo.tblGkMaster.Knjizeno = 1) AND (dbo.tblGkMaster.POTRAZUJE < 0) AND (dbo.tblKonta.KontoTypeID = @Tip) "
        If OBV = False Then
            strSQL += " AND (dbo.tblGkMaster.DATDOK <= @DoDat) "
        Else
            strSQL += " AND (dbo.tblGkMaster.DATNALOG <= @DoDat) "
        End If
        strSQL += " AND (dbo.tblGkMaster.PartnerID IN (" & ParamPartneri & ")) AND (dbo.tblGkMaster.ProjectID IN (" & ParamProjekti & ")) "

        cmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        DodajParametreListe(cmd, "@Partner", LVKonta.CheckedItems)
        DodajParametreListe(cmd, "@Projekat", LVProjects.CheckedItems)

        param = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        param.Value = CDate(txtDoDat.Text)
        cmd.Parameters.Add(param)
        param = New SqlClient.SqlParameter("@Tip", SqlDbType.Int)
        param.Value = Tip
        cmd.Parameters.Add(param)

        da = New SqlClient.SqlDataAdapter(cmd)
        da.Fill(dt2)
        da.Dispose()
        cmd.Dispose()

        DV = New DataView(dt2)
        DV.Sort = "PartnerID,ProjectID,KONTO,UgovorID,DATDOK"
        ' This is the same sort as Racuni, so within each group both tables run from oldest to
        ' newest.
        Uplate = DV.ToTable
        Uplate.TableName = "Uplate"

        DV.Dispose()
        dt2.Dispose()

        ' Invoices in Racuni and payments in Uplate are matched in ten passes. A pass only moves
        ' amounts where both rows still have ZAT below their total. Once nothing more can close,
        ' the remaining passes change nothing.
        For C = 1 To 10
            'ZATVARANJE
            Text = "Zatvaram " & C & "/10..."
            ' Rows are sorted by PartnerID, ProjectID, KONTO, UgovorID and DATDOK. Within a group,
            ' the oldest invoice therefore takes the oldest open payments first.
            For A = 0 To Racuni.Rows.Count - 1
                ' ZAT starts at 0 from the query, so on the first pass every invoice with RAC
                ' above 0 counts as open.
                If Racuni.Rows.Item(A).Item("ZAT") < Racuni.Rows.Item(A).Item("RAC") Then
                    For B = 0 To Uplate.Rows.Count - 1
                        ' A payment whose ZAT has reached UPL is skipped, so no payment is applied
                        ' beyond its amount.
                        If Uplate.Rows.Item(B).Item("ZAT") < Uplate.Rows.Item(B).Item("UPL") Then
                            ' An invoice and a payment pair up only when partner, project,
                            ' contract and KONTO group are all equal. The contract is UgovorID, or
                            ' 0 when there is none. The KONTO group is the two-value label from
                            ' the query, not the account itself.
                            If Racuni.Rows.Item(A).Item("PartnerID") = Uplate.Rows.Item(B).Item("PartnerID") Then
                                If Racuni.Rows.Item(A).Item("ProjectID") = Uplate.Rows.Item(B).Item("ProjectID") Then
                                    If Racuni.Rows.Item(A).Item("UgovorID") = Uplate.Rows.Item(B).Item("UgovorID") Then
                                        If Racuni.Rows.Item(A).Item("Konto") = Uplate.Rows.Item(B).Item("Konto") Then
                                            ' ZAT holds the amount already closed. The smaller of
                                            ' the two open amounts closes in full and the larger
                                            ' drops by that much. Equal amounts close both rows.
                                            ' Example: an invoice with RAC 100 meets a payment
                                            ' with UPL 60. The invoice has 100 open, which is more
                                            ' than 60, so the invoice's ZAT becomes 60 and the
                                            ' payment closes. A second payment of 50 then meets
                                            ' the 40 still open: the payment's ZAT becomes 40 and
                                            ' the invoice closes at 100.
                                            If Racuni.Rows.Item(A).Item("RAC") - Racuni.Rows.Item(A).Item("ZAT") < Uplate.Rows.Item(B).Item("UPL") - Uplate.Rows.Item(B).Item("ZAT") Then
                                                ' FormatNumber rounds each closed amount to two
                                                ' decimals as it is stored.
                                                Uplate.Rows.Item(B).Item("ZAT") = FormatNumber(Uplate.Rows.Item(B).Item("ZAT") + Racuni.Rows.Item(A).Item("RAC") - Racuni.Rows.Item(A).Item("ZAT"), 2)
                                                ' The invoice is set to exactly RAC, so the later
                                                ' removal test RAC = ZAT sees it as closed.
                                                Racuni.Rows.Item(A).Item("ZAT") = FormatNumber(Racuni.Rows.Item(A).Item("RAC"), 2)
                                            ElseIf Racuni.Rows.Item(A).Item("RAC") - Racuni.Rows.Item(A).Item("ZAT") > Uplate.Rows.Item(B).Item("UPL") - Uplate.Rows.Item(B).Item("ZAT") Then
                                                ' The payment has less open than the invoice. Its
                                                ' whole open remainder is added to the invoice's
                                                ' ZAT, and the payment is set to exactly UPL.
                                                Racuni.Rows.Item(A).Item("ZAT") = FormatNumber(Racuni.Rows.Item(A).Item("ZAT") + Uplate.Rows.Item(B).Item("UPL") - Uplate.Rows.Item(B).Item("ZAT"), 2)
                                                Uplate.Rows.Item(B).Item("ZAT") = FormatNumber(Uplate.Rows.Item(B).Item("UPL"), 2)
                                            Else
                                                Racuni.Rows.Item(A).Item("ZAT") = FormatNumber(Racuni.Rows.Item(A).Item("RAC"), 2)
                                                Uplate.Rows.Item(B).Item("ZAT") = FormatNumber(Uplate.Rows.Item(B).Item("UPL"), 2)
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next
                End If
            Next
        Next

        'RACUNI
        Text = "Izbacujem Zatvorene..."
        ' The loop walks backwards so that RemoveAt does not shift rows it has not yet visited. A
        ' row counts as closed only when ZAT equals its total exactly.
        For A = Racuni.Rows.Count - 1 To 0 Step -1
            ' The test compares RAC with ZAT as stored. Any row short of its total by even one
            ' unit stays in Racuni as open.
            If Racuni.Rows.Item(A).Item("RAC") = Racuni.Rows.Item(A).Item("ZAT") Then
                Racuni.Rows.RemoveAt(A)
            End If
        Next

        For B = Uplate.Rows.Count - 1 To 0 Step -1
            If Uplate.Rows.Item(B).Item("UPL") = Uplate.Rows.Item(B).Item("ZAT") Then
                Uplate.Rows.RemoveAt(B)
            End If
        Next

        ' DODAVANJE OTVORENE UPLATE KAO RACUN
        Text = "Otvorene Uplate..."
        ' Payments still open are copied into Racuni with RAC 0. The report then lists open
        ' invoices and unapplied payments in one table.
        If Uplate.Rows.Count > 0 Then
            For A = 0 To Uplate.Rows.Count - 1
                dr = Racuni.NewRow
                dr.Item("ID") = Uplate.Rows.Item(A).Item("ID")
                dr.Item("UgovorID") = Uplate.Rows.Item(A).Item("UgovorID")
                dr.Item("KONTO") = Uplate.Rows.Item(A).Item("KONTO")
                dr.Item("ProjectID") = Uplate.Rows.Item(A).Item("ProjectID")
                dr.Item("PartnerID") = Uplate.Rows.Item(A).Item("PartnerID")
                ' ID, ZAT and the VNID-NALOG text carry over, so the copied row keeps the
                ' payment's identity and the amount already applied.
                dr.Item("RAC") = Uplate.Rows.Item(A).Item("RAC")
                dr.Item("UPL") = Uplate.Rows.Item(A).Item("UPL")
                dr.Item("OPISLOC") = Uplate.Rows.Item(A).Item("OPISLOC")
                dr.Item("DOK") = Uplate.Rows.Item(A).Item("DOK")
                dr.Item("DATDOK") = Uplate.Rows.Item(A).Item("DATDOK")
                dr.Item("ProjectShortName") = Uplate.Rows.Item(A).Item("ProjectShortName")
                dr.Item("PartnerName") = Uplate.Rows.Item(A).Item("PartnerName")
                dr.Item("ZAT") = Uplate.Rows.Item(A).Item("ZAT")
                dr.Item("NALOG") = Uplate.Rows.Item(A).Item("NALOG")
                dr.Item("NEZATRAC") = 0
                dr.Item("NEZATUPL") = 0
                dr.Item("SALDO") = 0
                Racuni.Rows.Add(dr)
            Next
        End If

        Text = "Pripremam podatke..."
        For A = 0 To Racuni.Rows.Count - 1
            ' The partner code is appended in parentheses for invoice rows and payment rows alike.
            ' Example: PartnerID 17 adds " (Šifra:17)" to the name.
            Racuni.Rows.Item(A).Item("PartnerName") = Racuni.Rows.Item(A).Item("PartnerName") & " (Šifra:" & Racuni.Rows.Item(A).Item("PartnerID") & ")"
            ' RAC 0 marks a copied payment row. Invoice rows always have RAC above 0, because both
            ' invoice queries return a positive amount. Example: an invoice with RAC 100 and ZAT
            ' 60 gives NEZATRAC 40 and SALDO 40. A payment with UPL 50 and ZAT 40 gives NEZATUPL
            ' 10 and SALDO -10.
            If Racuni.Rows.Item(A).Item("RAC") <> 0 Then
                Racuni.Rows.Item(A).Item("NEZATRAC") = Racuni.Rows.Item(A).Item("RAC") - Racuni.Rows.Item(A).Item("ZAT")
                Racuni.Rows.Item(A).Item("NEZATUPL") = 0
            Else
                Racuni.Rows.Item(A).Item("NEZATRAC") = 0
                Racuni.Rows.Item(A).Item("NEZATUPL") = Racuni.Rows.Item(A).Item("UPL") - Racuni.Rows.Item(A).Item("ZAT")
            End If

            Racuni.Rows.Item(A).Item("SALDO") = Racuni.Rows.Item(A).Item("NEZATRAC") - Racuni.Rows.Item(A).Item("NEZATUPL")

            ' NALOG here is the VNID-NALOG text built in the query, and it is placed before the
            ' description.
            Racuni.Rows.Item(A).Item("OPISLOC") = Racuni.Rows.Item(A).Item("NALOG") & " " & Racuni.Rows.Item(A).Item("OPISLOC")
        Next

        Text = "Pripremam Izvještaj..."
        ' Only Racuni goes into myDS. Uplate serves just as a source for the matching and the
        ' copied rows.
        myDS.Tables.Add(Racuni)
        ' Only DoDat is passed, because the queries had no start date.
        OpenReport("Zatvaranje", myDS, txtDoDat.Text, "", "", "", "", "", "", "", "", "", "")

        ' MyTitle is the caption Resursi chose for the current mode.
        Text = MyTitle

        myDS.Dispose()
        Racuni.Dispose()
        Uplate.Dispose()

        Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Per-contract ledger for the checked partners on accounts of type Tip within the period.
    ''' Partner, project, contract and account labels are built in SQL, and the rows are shown in
    ''' the rptx_SaldoKontiPredmet report.
    ''' </summary>
    Private Sub SaldoKontiPredmeti(ByVal Tip As Integer)
        Dim msg As String = ""
        If LVKonta.CheckedItems.Count = 0 Then msg += LoadRes(298, -1) & vbNewLine
        If LVProjects.CheckedItems.Count = 0 Then msg += LoadRes(284, -1) & vbNewLine
        If msg <> "" Then
            MsgBox(msg)
            Exit Sub
        End If
        Defaults()
        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Dim SQLString As String = ""
        Dim cmd As SqlClient.SqlCommand
        Dim dt As DataTable
        Dim da As SqlClient.SqlDataAdapter
        Dim param As SqlClient.SqlParameter

        Dim Counter As Integer = 0
        Dim strFilter As String = ""
        Dim OBV As Boolean = False
        Dim xReport As DevExpress.XtraReports.UI.XtraReport


        If MojaFirma.ShortName.Trim = "BRITENEX" Then OBV = True

        ' The joined IDs, newest first, are bound as @NizPartnera. The IN list itself uses the
        ' numbered @Partner parameters.
        For Counter = 0 To LVKonta.CheckedItems.Count - 1
            If strFilter = "" Then
                strFilter = LVKonta.CheckedItems.Item(Counter).Text
            Else
                strFilter = LVKonta.CheckedItems.Item(Counter).Text & "," & strFilter
            End If
        Next

        ' Rows come ordered by DATDOK and go to the report as they are. This report gets no
        ' opening-balance rows.
        SQLString = "SELECT dbo.tblPartners.PartnerName + ' ' + CAST(dbo.tblGkMaster.PartnerID AS NVARCHAR(16)) AS PARTNER, " & vbNewLine
        SQLString += " dbo.tblProjects.ProjectShortName AS PROJEKAT, " & vbNewLine
        ' With SQL Server's default null handling, a NULL UgovorID makes the whole UGOVOR value
        ' NULL. When only the tender row is missing, ISNULL turns just the name part into an empty
        ' string.
        SQLString += " CAST(dbo.tblGkMaster.UgovorID AS NVARCHAR(100)) + ' ' + ISNULL(dbo.tblTenderiKupci.NazivLoc,'') AS UGOVOR, " & vbNewLine
        ' KONTO and OPIS always use the local texts, whatever the user's language.
        SQLString += " dbo.tblGkMaster.KONTO + N' ' + dbo.tblKonta.KontoLoc AS KONTO, " & vbNewLine
        SQLString += " dbo.tblGkMaster.VNID AS VN, " & vbCrLf
        SQLString += " dbo.tblGkMaster.NALOG, dbo.tblGkMaster.DATNALOG, dbo.tblGkMaster.DOK, dbo.tblGkMaster.DATDOK, dbo.tblGkMaster.DUGUJE, dbo.tblGkMaster.POTRAZUJE, " & vbCrLf
        SQLString += " dbo.tblGkMaster.DUGUJE - dbo.tblGkMaster.POTRAZUJE AS SALDO, dbo.tblGkMaster.OPISLOC AS OPIS " & vbCrLf
        SQLString += " FROM dbo.tblGkMaster INNER JOIN " & vbCrLf
        SQLString += " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto INNER JOIN " & vbCrLf
        SQLString += " dbo.tblPartners ON dbo.tblGkMaster.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
        ' The LEFT JOIN keeps postings that have no matching tender row.
        SQLString += " dbo.tblProjects ON dbo.tblGkMaster.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN " & vbCrLf
        SQLString += " dbo.tblTenderiKupci ON dbo.tblGkMaster.UgovorID = dbo.tblTenderiKupci.TenderID " & vbCrLf
        SQLString += " WHERE (dbo.tblGkMaster.Knjizeno = 1) "
        If OBV = False Then
            SQLString += " AND (dbo.tblGkMaster.DATDOK BETWEEN @OdDat AND @DoDat) "
        Else
            SQLString += " AND (dbo.tblGkMaster.DATNALOG BETWEEN @OdDat AND @DoDat) "
        End If
        SQLString += " AND (dbo.tblKonta.KontoTypeID = @KontoTypeID) " & vbCrLf
        SQLString += " AND dbo.tblGkMaster.PartnerID IN (" & ListaParametara("@Partner", LVKonta.CheckedItems.Count) & ") "


        If txtOznaka.Text <> "" Then
            SQLString += " AND ISNULL(dbo.tblPartners.OZNAKA,'')=@Oznaka "
        End If
        SQLString += " ORDER BY dbo.tblGkMaster.DATDOK "


        cmd = New SqlClient.SqlCommand(SQLString, AppGetDB)
        cmd.CommandType = CommandType.Text
        ' This query gets the same 20-minute timeout as the partner card queries.
        cmd.CommandTimeout = 1200
        DodajParametreListe(cmd, "@Partner", LVKonta.CheckedItems)

        param = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        param.Value = CDate(txtOdDat.Text)
        cmd.Parameters.Add(param)
        param = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        param.Value = CDate(txtDoDat.Text)
        cmd.Parameters.Add(param)
        param = New SqlClient.SqlParameter("@NizPartnera", SqlDbType.NVarChar, 4000)
        param.Value = strFilter
        cmd.Parameters.Add(param)
        param = New SqlClient.SqlParameter("@KontoTypeID", SqlDbType.Int)
        param.Value = Tip
        cmd.Parameters.Add(param)
        param = New SqlClient.SqlParameter("@Oznaka", SqlDbType.NVarChar, 4000)
        param.Value = txtOznaka.Text
        cmd.Parameters.Add(param)


        da = New SqlClient.SqlDataAdapter(cmd)
        dt = New DataTable
        da.Fill(dt)
        cmd.Dispose()
        da.Dispose()

        ' This report is shown as a ribbon preview instead of going through OpenReport.
        xReport = New rptx_SaldoKontiPredmet(CDate(txtOdDat.Text), CDate(txtDoDat.Text), dt)
        Dim printTool As New DevExpress.XtraReports.UI.ReportPrintTool(xReport, False)
        printTool.ShowRibbonPreview()

        dt.Dispose()
    End Sub

    Private Function ListaParametara(ByVal Prefiks As String, ByVal Broj As Integer) As String
        Dim Nazivi(Broj - 1) As String
        For I As Integer = 0 To Broj - 1
            Nazivi(I) = Prefiks & I
        Next
        Return String.Join(",", Nazivi)
    End Function

    ''' <summary>
    ''' Adds one value per item under the same numbered names. Prefiks and the collection must match
    ''' the ones given to ListaParametara for the same command, or a placeholder is left without a
    ''' value. Each value is the item's Text, sent as a string.
    ''' </summary>
    Private Sub DodajParametreListe(ByVal cmd As SqlClient.SqlCommand, ByVal Prefiks As String, ByVal Stavke As ListView.CheckedListViewItemCollection)
        ' Names follow the same pattern, Prefiks followed by an index from 0, which is why they
        ' line up with the output of ListaParametara. AddWithValue sends each Text as a string,
        ' and SQL Server converts it when comparing with numeric columns such as PartnerID.
        For I As Integer = 0 To Stavke.Count - 1
            cmd.Parameters.AddWithValue(Prefiks & I, Stavke.Item(I).Text)
        Next
    End Sub

End Class
