Imports System.Data.SqlClient

Partial Public Class TenderSingleForm
    Inherits System.Windows.Forms.Form

#Region " Krediti "

    ''' <summary>
    ''' Columns: 0 ID, 1 RBr, 2 Datum, 3 Isplata, 4 Glavnica, 5 Kamata, 6 KNS, 7 Rata, 8 Saldo,
    ''' 9 Zatvoreno, 10 Nalog, 11 Aneks. A booked row (VN filled) carries Tag "1", the open plan
    ''' Tag "0", and the two closing rows (separator and totals) Tag "-1", as Refresh_Kredit reads
    ''' them.
    ''' </summary>
    Private Sub PopulateLVKrediti()
        ' The plan rows come back ordered by date and then by disbursement, and the running
        ' balance below is built in exactly that order. Changing the ORDER BY changes every Saldo
        ' shown.
        Dim cm As New SqlCommand("SELECT * FROM dbo.tblTenderiOtplatni WHERE TenderID=@TenderID ORDER BY Datum, Isplata", AppGetDB)
        cm.CommandType = CommandType.Text
        cm.Parameters.Add("@TenderID", SqlDbType.Int).Value = MyID
        Dim dr As SqlDataReader = cm.ExecuteReader
        cm.Dispose()

        LVKrediti.Items.Clear()
        Dim ListItem As ListViewItem
        ' Saldo accumulates across rows: each row adds its disbursement and subtracts its
        ' principal. A row paying out 10,000.00 followed by a row repaying 2,500.00 shows
        ' 10,000.00 and then 7,500.00.
        Dim Saldo As Double = 0
        Dim UkIsplata As Double = 0
        Dim UkGlavnica As Double = 0
        Dim UkKamata As Double = 0
        Dim UkKNS As Double = 0
        Dim UkZatvoreno As Double = 0
        While dr.Read
            ' FormatNumber returns text, which is converted back to Double on assignment. Each
            ' amount is therefore rounded to two decimals before it enters the running balance and
            ' the totals, so the totals add up the values the user sees.
            Dim Isplata As Double = FormatNumber(NullToNula(dr("Isplata")), 2)
            Dim Glavnica As Double = FormatNumber(NullToNula(dr("Glavnica")), 2)
            Dim Kamata As Double = FormatNumber(NullToNula(dr("Kamata")), 2)
            Dim KNS As Double = FormatNumber(NullToNula(dr("KNS")), 2)
            Saldo = Saldo + Isplata - Glavnica
            ListItem = New ListViewItem
            ListItem.Text = dr("ID")
            ' An empty VN means the row is still only planned (Tag "0"). Any VN value marks it as
            ' booked (Tag "1"), and such a row is greyed further down.
            If NullToPrazno(dr("VN")) = "" Then ListItem.Tag = "0" Else ListItem.Tag = "1"
            ListItem.SubItems.Add(FormatNumber(NullToNula(dr("RBr")), 0))
            ListItem.SubItems.Add(NullToPrazno(dr("Datum")))
            ListItem.SubItems.Add(FormatNumber(Isplata, 2))
            ListItem.SubItems.Add(FormatNumber(Glavnica, 2))
            ListItem.SubItems.Add(FormatNumber(Kamata, 2))
            ListItem.SubItems.Add(FormatNumber(KNS, 2))
            ' The instalment column is computed here rather than read from the table. It is
            ' principal plus interest plus fee, so 1,000.00 + 150.00 + 20.00 shows as 1,170.00.
            ListItem.SubItems.Add(FormatNumber(Glavnica + Kamata + KNS, 2))
            ListItem.SubItems.Add(FormatNumber(Saldo, 2))
            ListItem.SubItems.Add(FormatNumber(NullToNula(dr("Zatvoreno")), 2))
            ' The Nalog column stays blank for planned rows. Booked rows show VN and Nalog joined
            ' by " - ".
            If NullToPrazno(dr("VN")) = "" Then
                ListItem.SubItems.Add("")
            Else
                ' ModifyKredit copies this joined text into txtKR_Nalog. SaveKredit never writes
                ' Nalog, so this column is for display only.
                ListItem.SubItems.Add(NullToPrazno(dr("VN")) & " - " & NullToPrazno(dr("Nalog")))
            End If
            ' Balance is shown with no decimals and sits in sub-item 11, the last column
            ' ModifyKredit reads.
            ListItem.SubItems.Add(FormatNumber(NullToNula(dr("Balance")), 0))
            If NullToPrazno(dr("Napomena")) <> "" Then ListItem.ToolTipText = NullToPrazno(dr("Napomena"))
            If ListItem.Tag = "1" Then ListItem.ForeColor = Color.Gray
            UkIsplata += Isplata
            UkGlavnica += Glavnica
            UkKamata += Kamata
            UkKNS += KNS
            ' Zatvoreno is rounded to two decimals the same way before it is summed, so its total
            ' matches the visible column.
            UkZatvoreno += FormatNumber(NullToNula(dr("Zatvoreno")), 2)
            LVKrediti.Items.Add(ListItem)
        End While
        dr.Close()

        ' The separator and totals rows are added only when at least one plan row exists. A
        ' contract with no plan leaves the list empty and nothing selected.
        If LVKrediti.Items.Count > 0 Then
            ListItem = New ListViewItem
            ListItem.Text = "-1"
            ListItem.Tag = "-1"
            ' Sub-items 1 to 11 follow the column layout. Indexes 3 to 9, Isplata through
            ' Zatvoreno, get a dash line and the rest a blank, so the line sits under the numeric
            ' columns only.
            For i As Integer = 1 To 11
                If i >= 3 And i <= 9 Then ListItem.SubItems.Add(" ------------------") Else ListItem.SubItems.Add(" ")
            Next
            LVKrediti.Items.Add(ListItem)

            ListItem = New ListViewItem
            ListItem.Text = "-1"
            ListItem.Tag = "-1"
            ListItem.SubItems.Add(" ")
            ListItem.SubItems.Add("TOTAL")
            ListItem.SubItems.Add(FormatNumber(UkIsplata, 2))
            ListItem.SubItems.Add(FormatNumber(UkGlavnica, 2))
            ListItem.SubItems.Add(FormatNumber(UkKamata, 2))
            ListItem.SubItems.Add(FormatNumber(UkKNS, 2))
            ListItem.SubItems.Add(FormatNumber(UkGlavnica + UkKamata + UkKNS, 2))
            ' In the totals row Saldo is not a sum but the last running balance. For the two rows
            ' traced above it shows 7,500.00.
            ListItem.SubItems.Add(FormatNumber(Saldo, 2))
            ListItem.SubItems.Add(FormatNumber(UkZatvoreno, 2))
            ListItem.SubItems.Add(" ")
            ListItem.SubItems.Add(" ")
            ListItem.Font = New Font(LVKrediti.Font, FontStyle.Bold)
            LVKrediti.Items.Add(ListItem)
            ' Selecting the first row lets Enter or the modify button act on it straight away.
            LVKrediti.Items(0).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' The total rate is the margin plus the reference rate, e.g. 2.500 + 1.250 gives 3.750.
    ''' </summary>
    Private Sub UkupnoKamata()
        ' An empty box is filled with a three-decimal zero before the sum, because CDbl cannot
        ' convert empty text. Text that is not a number still makes CDbl throw.
        If txtKamata.Text = "" Then txtKamata.Text = FormatNumber(0, 3)
        If txtEurBor.Text = "" Then txtEurBor.Text = FormatNumber(0, 3)
        txtUkupnoKamata.Text = FormatNumber(CDbl(txtKamata.Text) + CDbl(txtEurBor.Text), 3)
    End Sub

    Private Sub txtKamata_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKamata.Leave
        UkupnoKamata()
    End Sub

    Private Sub txtEurBor_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEurBor.Leave
        UkupnoKamata()
    End Sub

    Private Sub cmdKamata_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKamata.Click
        UkupnoKamata()
    End Sub

    ''' <summary>
    ''' With the credit module on, the label beside the planned completion shows the day the
    ''' commitment fee (KNS) starts: KR_KNSDani days after that date.
    ''' </summary>
    Private Sub PrikaziKNS()
        ' Resursi gives the label the KNS text only when the credit module is on.
        If Not lblCompletedPlan.Text.StartsWith(MyKNS) Then Exit Sub
        ' IsDate guards CDate. With KR_KNSDani at 30, the label shows the prefix followed by the
        ' entered date plus 30 days in short date form.
        If IsDate(txtCompletedPlan.Text) Then
            lblCompletedPlan.Text = MyKNS & FormatDateTime(DateAdd(DateInterval.Day, MojaFirma.KR_KNSDani, CDate(txtCompletedPlan.Text)), DateFormat.ShortDate)
        Else
            ' A missing or invalid date resets the label to the prefix alone. The label then still
            ' starts with MyKNS, so later calls keep updating it.
            lblCompletedPlan.Text = MyKNS
        End If
    End Sub

    Private Sub txtCompletedPlan_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCompletedPlan.LostFocus
        PrikaziKNS()
    End Sub

    Private Sub cmdRefreshKredit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRefreshKredit.Click
        ' The schedule is not rebuilt for a read-only form or for a contract that has not been
        ' saved yet (MyID 0).
        If MyReadOnly Or MyID = 0 Then Exit Sub
        Refresh_Kredit()
    End Sub

    Private Sub cmdRefreshZatvoreno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRefreshZatvoreno.Click
        If MyID = 0 Then Exit Sub
        Cursor.Current = Cursors.WaitCursor
        ' Kredit_Zatvaranja runs before the list is refilled, so the Zatvoreno column shows its
        ' result. SaveKredit uses the same order.
        Kredit_Zatvaranja(MyID)
        PopulateLVKrediti()
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub NewKredit()
        If MyReadOnly Or MyID = 0 Then Exit Sub
        ' "-1" in lblCodeKredit marks a new row; SaveKredit chooses INSERT when it sees it. The
        ' fields start at formatted zeros so that Broj has numeric text to read.
        lblCodeKredit.Text = "-1"
        txtKR_RBR.Text = FormatNumber(0, 0)
        txtKR_Datum.Text = ""
        txtKR_Isplata.Text = FormatNumber(0, 2)
        txtKR_Glavnica.Text = FormatNumber(0, 2)
        txtKR_Kamata.Text = FormatNumber(0, 2)
        txt_KRKNS.Text = FormatNumber(0, 2)
        txtKR_Rata.Text = FormatNumber(0, 2)
        txtKR_Nalog.Text = ""
        txtKR_Zatvoreno.Text = FormatNumber(0, 2)
        txtKR_Balance.Text = FormatNumber(0, 0)
        PNLKrediti.Visible = True
        txtKR_Datum.Focus()
    End Sub

    Private Sub ModifyKredit()
        If MyReadOnly Then Exit Sub
        If LVKrediti.SelectedItems.Count = 0 Then Exit Sub
        ' The separator and totals rows carry "-1" as their Text and cannot be opened for editing.
        If LVKrediti.SelectedItems(0).Text = "-1" Then Exit Sub
        With LVKrediti.SelectedItems(0)
            lblCodeKredit.Text = .Text
            ' Sub-item indexes follow the layout built in PopulateLVKrediti. Index 8 (Saldo) is
            ' skipped because it is derived from the other rows rather than stored.
            txtKR_RBR.Text = .SubItems(1).Text
            txtKR_Datum.Text = .SubItems(2).Text
            txtKR_Isplata.Text = .SubItems(3).Text
            txtKR_Glavnica.Text = .SubItems(4).Text
            txtKR_Kamata.Text = .SubItems(5).Text
            txt_KRKNS.Text = .SubItems(6).Text
            txtKR_Rata.Text = .SubItems(7).Text
            ' Zatvoreno is shown in the panel, but SaveKredit does not write it. On insert it is
            ' set to 0 and on update it is left unchanged.
            txtKR_Zatvoreno.Text = .SubItems(9).Text
            txtKR_Nalog.Text = .SubItems(10).Text
            txtKR_Balance.Text = .SubItems(11).Text
        End With
        PNLKrediti.Visible = True
        txtKR_Datum.Focus()
    End Sub

    Private Sub SaveKredit()
        If MyReadOnly Then Exit Sub
        ' Only emptiness is checked here. The text must also be a valid date, because CDate
        ' converts it below.
        If txtKR_Datum.Text = "" Then
            MsgBox(MME(MM(lblKR_Datum.Text)))
            Exit Sub
        End If
        Dim SQL As String
        ' The same panel serves both cases. The code label holds "-1" for a new row and the
        ' database ID for an existing one.
        If lblCodeKredit.Text = "-1" Then
            SQL = "INSERT INTO dbo.tblTenderiOtplatni (TenderID, RBr, Datum, Isplata, Glavnica, Kamata, KNS, Balance, Zatvoreno) "
            SQL &= " VALUES (@TenderID, @RBr, @Datum, @Isplata, @Glavnica, @Kamata, @KNS, @Balance, 0)"
        Else
            SQL = "UPDATE dbo.tblTenderiOtplatni SET RBr=@RBr, Datum=@Datum, Isplata=@Isplata, Glavnica=@Glavnica, Kamata=@Kamata, KNS=@KNS, Balance=@Balance "
            ' The update also matches TenderID, so a row ID belonging to another contract changes
            ' nothing.
            SQL &= " WHERE ID=@ID AND TenderID=@TenderID"
        End If
        Dim cm As New SqlCommand(SQL, AppGetDB)
        cm.CommandType = CommandType.Text
        cm.Parameters.Add("@TenderID", SqlDbType.Int).Value = MyID
        ' @ID is added for both statements. The INSERT text does not reference it.
        cm.Parameters.Add("@ID", SqlDbType.Int).Value = CInt(lblCodeKredit.Text)
        cm.Parameters.Add("@RBr", SqlDbType.Float).Value = Broj(txtKR_RBR)
        ' CDate throws on text that is not a date. The save then stops before anything is written.
        cm.Parameters.Add("@Datum", SqlDbType.DateTime).Value = CDate(txtKR_Datum.Text)
        cm.Parameters.Add("@Isplata", SqlDbType.Float).Value = Broj(txtKR_Isplata)
        cm.Parameters.Add("@Glavnica", SqlDbType.Float).Value = Broj(txtKR_Glavnica)
        cm.Parameters.Add("@Kamata", SqlDbType.Float).Value = Broj(txtKR_Kamata)
        cm.Parameters.Add("@KNS", SqlDbType.Float).Value = Broj(txt_KRKNS)
        cm.Parameters.Add("@Balance", SqlDbType.Float).Value = Broj(txtKR_Balance)
        cm.ExecuteNonQuery()
        cm.Dispose()
        ' After the row is stored, the panel is hidden, the closing amounts are recalculated and
        ' the list is rebuilt with fresh balances and totals.
        Sviraj("STAVKA")
        PNLKrediti.Visible = False
        Kredit_Zatvaranja(MyID)
        PopulateLVKrediti()
    End Sub

    Private Sub cmdNewKredit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNewKredit.Click
        NewKredit()
    End Sub

    Private Sub cmdModifyKredit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdModifyKredit.Click
        ' As with the attributes, the same button opens the panel and, once it is open, saves it.
        If PNLKrediti.Visible = False Then
            ModifyKredit()
        Else
            SaveKredit()
        End If
    End Sub

    Private Sub LVKrediti_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LVKrediti.DoubleClick
        If LVKrediti.SelectedItems.Count = 0 Then Exit Sub
        ModifyKredit()
    End Sub

    Private Sub LVKrediti_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LVKrediti.KeyDown
        If LVKrediti.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Enter Then ModifyKredit()
    End Sub

    ''' <summary>
    ''' An instalment is principal plus interest plus the commitment fee.
    ''' </summary>
    Private Sub txtKR_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKR_Isplata.Leave, txtKR_Glavnica.Leave, txtKR_Kamata.Leave
        ' The sender is cast to ELTextVS8, the type of the three boxes listed in Handles.
        ' txt_KRKNS is not among them, so a changed fee reaches Rata only when one of these three
        ' boxes is left.
        Dim Polje As ELTextVS8 = CType(sender, ELTextVS8)
        If Polje.Text = "" Then Polje.Text = FormatNumber(0, 2)
        If txt_KRKNS.Text = "" Then txt_KRKNS.Text = FormatNumber(0, 2)
        ' For example, principal 1,000.00, interest 150.00 and fee 20.00 give an instalment of
        ' 1,170.00.
        txtKR_Rata.Text = FormatNumber(Broj(txtKR_Glavnica) + Broj(txtKR_Kamata) + Broj(txt_KRKNS), 2)
    End Sub

#End Region

#Region " Kofinansiranje "

    ''' <summary>
    ''' Project value is co-financing plus the contract amount; each part is shown as its share,
    ''' e.g. 25,000.00 and 75,000.00 give 100,000.00, 25.00 % and 75.00 %.
    ''' </summary>
    Private Sub PreracunKofinansiranje()
        ' Only the co-financing box is zero-filled here. txtUgovoreno is read through Broj and
        ' mirrored, formatted, into txtUgovoreno2.
        If txtKofinansiranje.Text = "" Then txtKofinansiranje.Text = FormatNumber(0, 2)
        txtUgovoreno2.Text = FormatNumber(Broj(txtUgovoreno), 2)
        Dim Ukupno As Double = Broj(txtKofinansiranje) + Broj(txtUgovoreno)
        txtUkupno2.Text = FormatNumber(Ukupno, 2)
        ' The zero check avoids dividing by a zero total. When both amounts are zero, the two
        ' percentage labels are cleared instead.
        If Ukupno <> 0 Then
            lblKofinPosto.Text = FormatNumber(Broj(txtKofinansiranje) / Ukupno * 100, 2) & " %"
            lblUgovorenoPosto.Text = FormatNumber(Broj(txtUgovoreno) / Ukupno * 100, 2) & " %"
        Else
            lblKofinPosto.Text = ""
            lblUgovorenoPosto.Text = ""
        End If
    End Sub

    Private Sub txtKofinansiranje_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKofinansiranje.LostFocus
        ' The percentages are recalculated first and the co-financing list is then refilled; the
        ' refresh button runs the same pair in the same order.
        PreracunKofinansiranje()
        PopulateLVKofinansiranje()
    End Sub

    Private Sub cmdRefreshKofin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRefreshKofin.Click
        PreracunKofinansiranje()
        PopulateLVKofinansiranje()
    End Sub

    Private Sub NewKofin()
        If MyReadOnly Or MyID = 0 Then Exit Sub
        lblCodeKofin.Text = "-1"
        ' A new entry defaults to today's date and zero amounts, and "-1" tells SaveKofin to
        ' insert.
        txtDatumKofin.Text = FormatDateTime(Now, DateFormat.ShortDate)
        txtOpisKofin.Text = ""
        txtOpcinaIznos.Text = FormatNumber(0, 2)
        txtPCUIznos.Text = FormatNumber(0, 2)
        txtOpcinaAvans.Text = FormatNumber(0, 2)
        txtPCUAvans.Text = FormatNumber(0, 2)
        PNLKOEF.Visible = True
        txtDatumKofin.Focus()
    End Sub

    Private Sub ModifyKofin()
        If MyReadOnly Then Exit Sub
        If LVKofinansiranje.SelectedItems.Count = 0 Then Exit Sub
        ' -1 is the opening balance and -2 the totals row.
        If CInt(LVKofinansiranje.SelectedItems(0).Text) < 0 Then Exit Sub
        ' Only sub-items 1, 2, 3, 5, 7 and 8 go into the panel. Sub-items 4 and 6 are neither
        ' loaded here nor written by SaveKofin.
        With LVKofinansiranje.SelectedItems(0)
            lblCodeKofin.Text = .Text
            txtDatumKofin.Text = .SubItems(1).Text
            txtOpisKofin.Text = .SubItems(2).Text
            txtOpcinaIznos.Text = .SubItems(3).Text
            txtPCUIznos.Text = .SubItems(5).Text
            txtOpcinaAvans.Text = .SubItems(7).Text
            txtPCUAvans.Text = .SubItems(8).Text
        End With
        PNLKOEF.Visible = True
        txtDatumKofin.Focus()
    End Sub

    Private Sub SaveKofin()
        If MyReadOnly Then Exit Sub
        If txtDatumKofin.Text = "" Then
            MsgBox(MME(MM(lblDatumKofin.Text)))
            Exit Sub
        End If
        Dim SQL As String
        ' "-1" selects INSERT. Any other value is taken as the ID of the row to update.
        If lblCodeKofin.Text = "-1" Then
            SQL = "INSERT INTO dbo.tblTenderiOpcine (TenderID, Datum, Opis, Opcina_Iznos, PCU_Iznos, Opcina_Avans, PCU_Avans) "
            SQL &= " VALUES (@TenderID, @Datum, @Opis, @Opcina_Iznos, @PCU_Iznos, @Opcina_Avans, @PCU_Avans)"
        Else
            SQL = "UPDATE dbo.tblTenderiOpcine SET Datum=@Datum, Opis=@Opis, Opcina_Iznos=@Opcina_Iznos, PCU_Iznos=@PCU_Iznos, "
            ' Matching TenderID as well as ID keeps the update inside the current contract.
            SQL &= " Opcina_Avans=@Opcina_Avans, PCU_Avans=@PCU_Avans WHERE ID=@ID AND TenderID=@TenderID"
        End If
        Dim cm As New SqlCommand(SQL, AppGetDB)
        cm.CommandType = CommandType.Text
        cm.Parameters.Add("@TenderID", SqlDbType.Int).Value = MyID
        cm.Parameters.Add("@ID", SqlDbType.Int).Value = CInt(lblCodeKofin.Text)
        ' The date goes out as SmallDateTime, while the credit plan uses DateTime. The text must
        ' parse as a date for CDate.
        cm.Parameters.Add("@Datum", SqlDbType.SmallDateTime).Value = CDate(txtDatumKofin.Text)
        cm.Parameters.Add("@Opis", SqlDbType.NVarChar, 64).Value = txtOpisKofin.Text
        cm.Parameters.Add("@Opcina_Iznos", SqlDbType.Float).Value = Broj(txtOpcinaIznos)
        cm.Parameters.Add("@PCU_Iznos", SqlDbType.Float).Value = Broj(txtPCUIznos)
        cm.Parameters.Add("@Opcina_Avans", SqlDbType.Float).Value = Broj(txtOpcinaAvans)
        cm.Parameters.Add("@PCU_Avans", SqlDbType.Float).Value = Broj(txtPCUAvans)
        cm.ExecuteNonQuery()
        cm.Dispose()
        Sviraj("STAVKA")
        ' The panel is hidden before the list is refilled, so the refreshed rows are not covered
        ' by it.
        PNLKOEF.Visible = False
        PopulateLVKofinansiranje()
    End Sub

    Private Sub cmdNoviKofin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNoviKofin.Click
        NewKofin()
    End Sub

    Private Sub cmdModifyKofin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdModifyKofin.Click
        If PNLKOEF.Visible = False Then
            ModifyKofin()
        Else
            SaveKofin()
        End If
    End Sub

    Private Sub LVKofinansiranje_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LVKofinansiranje.DoubleClick
        If LVKofinansiranje.SelectedItems.Count = 0 Then Exit Sub
        ModifyKofin()
    End Sub

    Private Sub LVKofinansiranje_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LVKofinansiranje.KeyDown
        If LVKofinansiranje.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Enter Then ModifyKofin()
    End Sub

#End Region

#Region " Dokumenti "

    Private Sub lnkNewDocument_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkNewDocument.LinkClicked
        If MyReadOnly Or MyID = 0 Then Exit Sub
        ' A new document starts with today as its first date, an empty second date and the
        ' finished box unchecked.
        lblCodeDok.Text = "-1"
        txtOpis.Text = ""
        txtDatum1.Text = FormatDateTime(Now, DateFormat.ShortDate)
        txtDatum2.Text = ""
        chkZavrseno.Checked = False
        pnlDokumenti.Visible = True
        txtOpis.Focus()
    End Sub

    Private Sub ModifyDokument()
        If MyReadOnly Then Exit Sub
        If LVDokumenti.SelectedItems.Count = 0 Then Exit Sub
        With LVDokumenti.SelectedItems(0)
            lblCodeDok.Text = .Text
            txtOpis.Text = .SubItems(1).Text
            txtDatum1.Text = .SubItems(2).Text
            txtDatum2.Text = .SubItems(3).Text
            ' The box is checked only when the column text is exactly "DA". Any other text leaves
            ' it unchecked.
            chkZavrseno.Checked = (.SubItems(4).Text = "DA")
        End With
        pnlDokumenti.Visible = True
        txtOpis.Focus()
    End Sub

    Private Sub cmdSaveDok_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSaveDok.Click
        ' Unlike the other save routines, this one also refuses while MyID is 0, because a
        ' document row needs an existing contract.
        If MyReadOnly Or MyID = 0 Then Exit Sub
        If txtOpis.Text = "" Then
            MsgBox(MME(MM(Label3.Text)))
            Exit Sub
        End If
        Dim SQL As String
        ' As in the other panels, "-1" selects INSERT and any other value selects the UPDATE of
        ' that ID within this contract.
        If lblCodeDok.Text = "-1" Then
            SQL = "INSERT INTO dbo.tblTenderiDokumenti (TenderID, Opis, Datum1, Datum2, Zavreno) VALUES (@TenderID, @Opis, @Datum1, @Datum2, @Zavreno)"
        Else
            SQL = "UPDATE dbo.tblTenderiDokumenti SET Opis=@Opis, Datum1=@Datum1, Datum2=@Datum2, Zavreno=@Zavreno WHERE ID=@ID AND TenderID=@TenderID"
        End If
        Dim cm As New SqlCommand(SQL, AppGetDB)
        cm.CommandType = CommandType.Text
        cm.Parameters.Add("@TenderID", SqlDbType.Int).Value = MyID
        cm.Parameters.Add("@ID", SqlDbType.Int).Value = CInt(lblCodeDok.Text)
        cm.Parameters.Add("@Opis", SqlDbType.NVarChar, 64).Value = txtOpis.Text
        cm.Parameters.Add("@Datum1", SqlDbType.SmallDateTime).Value = Datum(txtDatum1)
        cm.Parameters.Add("@Datum2", SqlDbType.SmallDateTime).Value = Datum(txtDatum2)
        ' The checkbox state goes straight into the bit column Zavreno.
        cm.Parameters.Add("@Zavreno", SqlDbType.Bit).Value = chkZavrseno.Checked
        cm.ExecuteNonQuery()
        cm.Dispose()
        Sviraj("STAVKA")
        pnlDokumenti.Visible = False
        PopulateLVDokumenti()
    End Sub

    Private Sub LVDokumenti_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LVDokumenti.DoubleClick
        If LVDokumenti.SelectedItems.Count = 0 Then Exit Sub
        ModifyDokument()
    End Sub

    Private Sub LVDokumenti_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LVDokumenti.KeyDown
        If LVDokumenti.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Enter Then ModifyDokument()
    End Sub

#End Region

#Region " Budget "

    Private Sub PopulateLVBudget()
        ' The LEFT OUTER JOIN keeps budget rows whose source is missing from tblIzvori. Their
        ' source name shows as blank through NullToPrazno.
        Dim SQL As String = "SELECT dbo.tblTenderiBudget.ID, dbo.tblTenderiBudget.Godina, dbo.tblTenderiBudget.Kvartal, dbo.tblTenderiBudget.IznosKM, "
        SQL &= " dbo.tblTenderiBudget.Valuta, dbo.tblTenderiBudget.IznosVAL, dbo.tblIzvori.IzvorNazivEng, dbo.tblIzvori.IzvorNazivLoc "
        SQL &= " FROM dbo.tblTenderiBudget LEFT OUTER JOIN dbo.tblIzvori ON dbo.tblTenderiBudget.IzvorID = dbo.tblIzvori.IzvorID "
        ' Rows are ordered by year, then quarter, then source ID.
        SQL &= " WHERE dbo.tblTenderiBudget.TenderID = @TenderID ORDER BY dbo.tblTenderiBudget.Godina, dbo.tblTenderiBudget.Kvartal, dbo.tblTenderiBudget.IzvorID "
        Dim cm As New SqlCommand(SQL, AppGetDB)
        cm.CommandType = CommandType.Text
        cm.Parameters.Add("@TenderID", SqlDbType.Int).Value = MyID
        Dim dr As SqlDataReader = cm.ExecuteReader
        cm.Dispose()
        LVBudget.Items.Clear()
        Dim ListItem As ListViewItem
        While dr.Read
            ListItem = New ListViewItem
            ListItem.Text = dr("ID")
            ' Only the exact language "English" shows the English source name. Any other setting
            ' shows the local name.
            If CurrentUser.Language = "English" Then
                ListItem.SubItems.Add(NullToPrazno(dr("IzvorNazivEng")))
            Else
                ListItem.SubItems.Add(NullToPrazno(dr("IzvorNazivLoc")))
            End If
            ListItem.SubItems.Add(NullToPrazno(dr("Godina")))
            ListItem.SubItems.Add(NullToPrazno(dr("Kvartal")))
            ListItem.SubItems.Add(FormatNumber(NullToNula(dr("IznosKM")), 2))
            ListItem.SubItems.Add(NullToPrazno(dr("Valuta")))
            ListItem.SubItems.Add(FormatNumber(NullToNula(dr("IznosVAL")), 2))
            LVBudget.Items.Add(ListItem)
        End While
        dr.Close()
        ' The first row is selected so that Enter or the modify button works without a click.
        If LVBudget.Items.Count > 0 Then LVBudget.Items(0).Selected = True
    End Sub

    Private Sub ModifyBudget()
        If MyReadOnly Then Exit Sub
        If LVBudget.SelectedItems.Count = 0 Then Exit Sub
        With LVBudget.SelectedItems(0)
            ' Source, year and quarter are copied into the panel for reference only. SaveBudget
            ' writes none of them back.
            txtBudgetIzvor.Text = .SubItems(1).Text
            txtBudgetGodina.Text = .SubItems(2).Text
            txtBudgetKvartal.Text = .SubItems(3).Text
            txtBudgetIznosKM.Text = .SubItems(4).Text
            txtBudgetValuta.Text = .SubItems(5).Text
            txtBudgetIznosVAL.Text = .SubItems(6).Text
        End With
        PNLBudget.Visible = True
        txtBudgetIznosKM.Focus()
    End Sub

    ''' <summary>
    ''' Source, year and quarter name the row; only the amounts and the currency change here.
    ''' </summary>
    Private Sub SaveBudget()
        If MyReadOnly Then Exit Sub
        ' The row updated is whichever row is selected when the save runs, taken from its Text as
        ' the ID.
        If LVBudget.SelectedItems.Count = 0 Then Exit Sub
        Dim IDBudget As Integer = CInt(LVBudget.SelectedItems(0).Text)
        ' The update matches on ID alone, without TenderID, unlike the other panels.
        Dim cm As New SqlCommand("UPDATE dbo.tblTenderiBudget SET IznosKM=@IznosKM, Valuta=@Valuta, IznosVAL=@IznosVAL WHERE ID=@ID", AppGetDB)
        cm.CommandType = CommandType.Text
        cm.Parameters.Add("@IznosKM", SqlDbType.Float).Value = Broj(txtBudgetIznosKM)
        ' The currency goes out as a four-character NVarChar.
        cm.Parameters.Add("@Valuta", SqlDbType.NVarChar, 4).Value = txtBudgetValuta.Text
        cm.Parameters.Add("@IznosVAL", SqlDbType.Float).Value = Broj(txtBudgetIznosVAL)
        cm.Parameters.Add("@ID", SqlDbType.Int).Value = IDBudget
        cm.ExecuteNonQuery()
        cm.Dispose()
        Sviraj("STAVKA")
        PNLBudget.Visible = False
        PopulateLVBudget()
        ' After the refill, the saved row is found by comparing each item's Text with IDBudget,
        ' then selected and scrolled into view. Exit For stops at the first match.
        For i As Integer = 0 To LVBudget.Items.Count - 1
            If LVBudget.Items(i).Text = IDBudget Then
                LVBudget.Items(i).Selected = True
                LVBudget.Items(i).EnsureVisible()
                Exit For
            End If
        Next
    End Sub

    Private Sub cmdBudgetModify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBudgetModify.Click
        If PNLBudget.Visible = False Then
            ModifyBudget()
        Else
            SaveBudget()
        End If
    End Sub

    Private Sub cmdBudgetRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBudgetRefresh.Click
        ' Refresh hides the panel, which drops any unsaved edits in it, and then reloads the rows.
        PNLBudget.Visible = False
        PopulateLVBudget()
    End Sub

    Private Sub LVBudget_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LVBudget.DoubleClick
        If LVBudget.SelectedItems.Count = 0 Then Exit Sub
        ModifyBudget()
    End Sub

    Private Sub LVBudget_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LVBudget.KeyDown
        If LVBudget.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Enter Then ModifyBudget()
    End Sub

#End Region

#Region " Finansirane aktivnosti "

    ''' <summary>
    ''' A financed activity is edited in its own dialog, which calls back after a save so that the
    ''' list is filled again.
    ''' </summary>
    Private Sub OtvoriFinansiranuAktivnost(ByVal ID As Integer)
        ' The dialog is modal. -1 asks it for a new activity, and its callback refills the list
        ' after each save.
        If MyReadOnly Or MyID = 0 Then Exit Sub
        Dim frm As New TenderSingleFinansiraneAktivnosti
        frm.myID = ID
        frm.TenderID = MyID
        frm.myCallback = AddressOf FinansiranaAktivnostSpremljena
        frm.ShowDialog(Me)
        ' The dialog is disposed once ShowDialog returns, because a form shown modally is not
        ' disposed when it closes.
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' The signature matches the callback delegate the dialog holds. Every call rebuilds the
    ''' activity list from the database.
    ''' </summary>
    Private Sub FinansiranaAktivnostSpremljena(ByVal Tekst As String)
        PopulateLVFinansiranaAktivnost()
    End Sub

    Private Sub lnkNovaFinansiranaAktivnost_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkNovaFinansiranaAktivnost.LinkClicked
        ' -1 opens the dialog for a new financed activity.
        OtvoriFinansiranuAktivnost(-1)
    End Sub

    Private Sub LVFinansiraneAktivnosti_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LVFinansiraneAktivnosti.DoubleClick
        If LVFinansiraneAktivnosti.SelectedItems.Count = 0 Then Exit Sub
        ' The UKUPNO row carries -1.
        If LVFinansiraneAktivnosti.SelectedItems(0).Text = "-1" Then Exit Sub
        ' Any other row passes its database ID, taken from the item Text, to open that activity.
        OtvoriFinansiranuAktivnost(CInt(LVFinansiraneAktivnosti.SelectedItems(0).Text))
    End Sub

#End Region

#Region " Slike i partner "

    ''' <summary>
    ''' The chosen picture file is stored in the contract row itself (Slika or Slika2).
    ''' </summary>
    Private Sub SpremiSliku(ByVal SlikaBroj As Integer)
        ' A picture can be stored only for a saved contract on an editable form. Cancelling the
        ' file dialog changes nothing.
        If MyReadOnly Or MyID = 0 Then Exit Sub
        ofd.Filter = "Images (*.jpg;*.jpeg;*.png;*.bmp;*.gif)|*.jpg;*.jpeg;*.png;*.bmp;*.gif"
        ofd.FileName = ""
        If ofd.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' The whole file is read into memory and sent as varbinary with size -1, which means MAX.
        Dim b() As Byte = IO.File.ReadAllBytes(ofd.FileName)
        Dim SQL As String
        ' SlikaBroj 1 writes Slika. Any other value writes Slika2.
        If SlikaBroj = 1 Then
            SQL = "UPDATE dbo.tblTenderi SET Slika=@Slika WHERE TenderID=@TenderID"
        Else
            SQL = "UPDATE dbo.tblTenderi SET Slika2=@Slika WHERE TenderID=@TenderID"
        End If
        Dim cm As New SqlCommand(SQL, AppGetDB)
        cm.CommandType = CommandType.Text
        cm.Parameters.Add("@Slika", SqlDbType.VarBinary, -1).Value = b
        cm.Parameters.Add("@TenderID", SqlDbType.Int).Value = MyID
        cm.ExecuteNonQuery()
        cm.Dispose()
        ' Only the first picture is shown in PictureBox1 and sets MyImaSlika. The second only
        ' enables its link.
        If SlikaBroj = 1 Then
            MyImaSlika = True
            ' The MemoryStream is left open, because an image loaded with Image.FromStream needs
            ' its stream for as long as the image is used.
            PictureBox1.Image = Image.FromStream(New IO.MemoryStream(b))
            lnkPrikaziSliku.Enabled = True
        Else
            lnkPrikaziSliku2.Enabled = True
        End If
        Sviraj("STAVKA")
    End Sub

    Private Sub PrikaziSliku(ByVal SlikaBroj As Integer)
        If MyID = 0 Then Exit Sub
        ' Closing the default instance first makes the next access create a fresh SlikaForm, which
        ' shows the new contract and picture number. A failure to close is ignored.
        Try
            SlikaForm.Close()
        Catch ex As Exception
        End Try
        SlikaForm.MyTenderID = MyID
        SlikaForm.MySlikaBroj = SlikaBroj
        ' The owner is set so that the picture window stays above this form and is closed together
        ' with it.
        SlikaForm.Owner = Me
        SlikaForm.Show()
        SlikaForm.BringToFront()
    End Sub

    Private Sub cmdSlika_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSlika.Click
        SpremiSliku(1)
    End Sub

    Private Sub cmdSlika2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSlika2.Click
        SpremiSliku(2)
    End Sub

    Private Sub lnkPrikaziSliku_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkPrikaziSliku.LinkClicked
        PrikaziSliku(1)
    End Sub

    Private Sub lnkPrikaziSliku2_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkPrikaziSliku2.LinkClicked
        PrikaziSliku(2)
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' A click on the preview opens the viewer only when the first picture has been stored or
        ' loaded.
        If MyImaSlika Then PrikaziSliku(1)
    End Sub

    ''' <summary>
    ''' Opens the partner list; the chosen partner is selected in cboPartner by BrowseForm.
    ''' </summary>
    Private Sub lblPartner_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPartner.Click
        If MyReadOnly Then Exit Sub
        Try
            ' The same close-and-reopen pattern as SlikaForm gives a fresh BrowseForm each time.
            ' An error from closing is ignored.
            BrowseForm.Close()
        Catch ex As Exception
        End Try
        BrowseForm.Owner = Me
        ' The sender name "TenderSingleForm" is passed so that BrowseForm knows which form
        ' receives the chosen partner.
        BrowseForm.SetPosiljalac("TenderSingleForm", "%")
        BrowseForm.Show()
        BrowseForm.BringToFront()
    End Sub

#End Region

End Class
