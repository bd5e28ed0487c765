Imports System.Data.SqlClient

''' <summary>
''' Dialog that posts general-ledger lines from a scheme chosen by name, in either plain or transfer
''' mode. In transfer mode it also writes balancing correction lines per transfer text.
''' </summary>
Public Class GKShemaForm

    ''' <summary>
    ''' Rows for transfer posting. F01 is compared with the last two characters of each scheme
    ''' konto, and F17 is the amount posted for that konto. F09, F10 and F11 are summed over all
    ''' rows for the correction lines. Nothing here means plain posting by percentage.
    ''' </summary>
    Friend myPrijenosDT As DataTable = Nothing
    ''' <summary>
    ''' Chooses the correction routine after a transfer posting. Only "PRIJENOS BAT", "PRIJENOS
    ''' GUM", "PRIJENOS ULJA" and "PRIJENOS VOZ" produce correction lines. Any non-empty value also
    ''' hides the amount field on load.
    ''' </summary>
    Friend myPrijenosTekst As String = ""

    ''' <summary>
    ''' Runs when the dialog is first loaded, before it appears. The caller must set myPrijenosDT
    ''' and myPrijenosTekst before showing it, because the title and the hidden amount box are
    ''' decided only here. Changing myPrijenosTekst later still changes which correction routine
    ''' Snimi_DT calls, but not what the dialog shows.
    ''' </summary>
    Private Sub GKShemaForm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Resursi()
        ' The combo is refilled from tblSheme on every load, so a scheme added elsewhere appears
        ' the next time the dialog opens. PopulateCBOSheme leaves the first name in NAZIV order
        ' selected, so a save without touching the combo posts that scheme.
        PopulateCBOSheme()

        ' The amount field is hidden based on myPrijenosTekst, but cmdSave_Click chooses the save
        ' path from myPrijenosDT. A caller has to set both together. Otherwise the amount field is
        ' hidden in plain mode, or shown in transfer mode where it is ignored.
        If myPrijenosTekst <> "" Then
            ' Resursi has already set the title to "Shema", so the transfer text is appended to
            ' it. Calling Resursi again after this would overwrite the title and drop the text.
            Me.Text = Me.Text & " (" & myPrijenosTekst & ")"
            ' A hidden TextBox cannot take focus. In transfer mode Tab therefore skips the amount
            ' box, and the user cannot type an amount that Snimi_DT would then ignore.
            lblIznos.Visible = False
            txtIznos.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Only the labels come from LoadRes; the title and lblShema text are fixed.
    ''' </summary>
    Private Sub Resursi()

        Me.Text = "Shema"

        ' Esc triggers cmdCancel, which closes the dialog without saving.
        Me.CancelButton = cmdCancel

        ' Each caption is the LoadRes text for its key with a colon appended here. The keys are
        ' plain numbers, so changing a caption's wording means changing the resource text, not
        ' this line.
        lblVN.Text = JeziciStuff.LoadRes(83) & ":"
        ' The journal caption joins two resource texts with a slash, and lblDok below does the
        ' same with the same second key. Both save routines pass these captions to MM when a field
        ' is missing, so a change here also changes what the missing-field check passes on.
        lblNalog.Text = JeziciStuff.LoadRes(84) & "/" & JeziciStuff.LoadRes(90) & ":"
        lblDok.Text = JeziciStuff.LoadRes(87) & "/" & JeziciStuff.LoadRes(90) & ":"
        ' The amount caption is set in both modes. In transfer mode Load hides it afterwards, so
        ' it is only seen in plain mode.
        lblIznos.Text = JeziciStuff.LoadRes(295) & ":"
        lblShema.Text = "Shema:"

        ' cmdCancel is also the form's CancelButton, set above, so pressing Esc and clicking the
        ' button go through the same Click handler.
        cmdCancel.Text = JeziciStuff.LoadRes(45)
        cmdSave.Text = JeziciStuff.LoadRes(55)

        ' Tab skips the copy button and the link labels; they are used with the mouse.
        cmdCopyDatum.TabStop = False
        ' lblVN and lblNalog still raise their LinkClicked events when clicked with the mouse.
        ' With TabStop off, keyboard focus never lands on these three labels.
        lblVN.TabStop = False
        lblNalog.TabStop = False
        lblIznos.TabStop = False

    End Sub

    ''' <summary>
    ''' Clicking the journal caption fills both the journal number and the journal date from the
    ''' database, replacing whatever was typed in either box.
    ''' </summary>
    Private Sub lblNalog_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblNalog.LinkClicked
        ' A number can only be suggested once a journal type is entered, because MAX is filtered
        ' by VNID.
        If txtVN.Text <> "" Then
            PredloziSljedeciBrojNaloga()
            ' Focus moves to the journal date, which has just been set to today, so the user can
            ' overwrite it at once if the journal belongs to another day.
            txtDatNalog.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Suggests the next journal number for the entered journal type and sets the journal date to
    ''' today.
    ''' </summary>
    Private Sub PredloziSljedeciBrojNaloga()

        Dim sqlString As String = ""
        ' The journal type is passed as @VNID instead of being joined into the SQL text. MAX is
        ' taken over every journal of that type in tblGKMaster, whatever its date.
        sqlString = "SELECT MAX(NALOG) AS MMAX FROM dbo.tblGKMaster WHERE VNID=@VNID"

        Dim brNaloga As Integer = 0

        Dim SQLcmd As SqlCommand
        ' Nothing in this class opens or closes the connection that AppGetDB returns. This
        ' ExecuteReader, like the other ExecuteReader and ExecuteNonQuery calls here, needs that
        ' connection to be open already.
        SQLcmd = New SqlCommand(sqlString, AppGetDB)
        SQLcmd.CommandType = CommandType.Text

        ' NVarChar with size 4 is the same declaration that every GKMasterNew call in this class
        ' uses for @VNID, so the lookup and the inserts send the journal type text the same way.
        Dim SQLpar As New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
        ' A string parameter with a declared size is cut to that size when sent. A journal type
        ' longer than four characters would therefore be looked up by its first four characters
        ' only.
        SQLpar.Value = txtVN.Text
        SQLcmd.Parameters.Add(SQLpar)

        Dim myReader As SqlDataReader
        myReader = SQLcmd.ExecuteReader
        SQLcmd.Dispose()

        ' MAX without GROUP BY always returns exactly one row. When this journal type has no
        ' journals yet, that row holds NULL, which goes through NullToNula.
        While myReader.Read
            ' The value is read by position, column 0 being MMAX. A NULL there is passed to
            ' NullToNula instead of being assigned to the Integer directly.
            brNaloga = NullToNula(myReader(0))
        End While

        ' Close the reader before the next command runs. On a single SqlConnection, an open
        ' SqlDataReader blocks further commands unless multiple active result sets is enabled.
        myReader.Close()

        ' The suggestion is the highest NALOG for this VNID plus one: with journals 1, 2 and 7 it
        ' proposes 8. The number is only read, not reserved; it reaches the table only when a save
        ' uses it.
        brNaloga = brNaloga + 1

        ' The Integer becomes text without group separators, so 1234 is shown as "1234". After a
        ' save, the list search compares this same text with SubItems(1), so an unedited
        ' suggestion matches.
        txtNalog.Text = brNaloga

        ' The journal date is reset to today whenever a number is suggested, replacing any date
        ' already typed.
        txtDatNalog.Text = FormatDateTime(Now(), DateFormat.ShortDate)

    End Sub

    ''' <summary>
    ''' This handler does not fill the journal type box itself. Show is non-modal, so the handler
    ''' returns at once and reads nothing back from BrowseForm.
    ''' </summary>
    Private Sub lblVN_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblVN.LinkClicked
        Try
            ' Closing first means SetPosiljalac applies to the window shown next, whether or not
            ' one was already open. Errors from Close are ignored.
            BrowseForm.Close()
        Catch ex As Exception
        End Try
        ' An owned form stays above its owner, so the browse window does not fall behind this
        ' dialog.
        BrowseForm.Owner = Me
        BrowseForm.SetPosiljalac("GKShema", "%")
        BrowseForm.Show()
        BrowseForm.BringToFront()
    End Sub

    ''' <summary>
    ''' Fills the combo with one entry per distinct scheme name and selects the first entry if there
    ''' is one.
    ''' </summary>
    Private Sub PopulateCBOSheme()
        Dim sqlString As String = ""
        ' DISTINCT collapses the rows that make up one scheme into a single name. ORDER BY NAZIV
        ' sorts the names by the database collation, and that order decides which name Load leaves
        ' selected.
        sqlString = "SELECT DISTINCT NAZIV FROM dbo.tblSheme ORDER BY NAZIV "
        Dim SQLcmd As SqlCommand
        ' Runs on the shared connection. The reader opened below must be closed before any save
        ' routine runs its own commands on it.
        SQLcmd = New SqlCommand(sqlString, AppGetDB)
        SQLcmd.CommandType = CommandType.Text

        Dim myReader As SqlDataReader
        myReader = SQLcmd.ExecuteReader
        SQLcmd.Dispose()

        ' Cleared first, so a second call would not list each name twice. Within this class only
        ' Load calls this method.
        cboShema.Items.Clear()

        While myReader.Read
            ' Each entry is a clsComboHolder. The save routines read cboShema.SelectedItem.ID
            ' late-bound, because SelectedItem is typed Object, so the holder class must keep a
            ' member named ID.
            Dim objComboHolder As New clsComboHolder
            ' ID and Naziv both take NAZIV, and DISTINCT folds all rows of one scheme into one
            ' entry. Schemes are told apart only by name.
            objComboHolder.ID = NullToPrazno(myReader("NAZIV"))
            objComboHolder.Naziv = NullToPrazno(myReader("NAZIV"))
            cboShema.Items.Add(objComboHolder)
        End While

        ' Closed before the method returns, so the connection is free for the commands the save
        ' routines run later.
        myReader.Close()

        ' With no schemes nothing is selected, and the empty-name check in both save routines
        ' stops the save.
        If cboShema.Items.Count > 0 Then
            ' Selecting an entry also sets cboShema.Text, which is the value both save routines
            ' test for emptiness.
            cboShema.SelectedIndex = 0
        End If

        ' The cursor is set to the default arrow once the list has been filled.
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Closing undoes nothing. Lines already written by earlier saves in plain mode stay written,
    ''' because each save executes its calls as soon as it runs.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(sender As System.Object, e As System.EventArgs) Handles cmdSave.Click
        ' Plain mode splits the entered amount by POSTO. Transfer mode takes the amounts from
        ' myPrijenosDT and then adds correction lines.
        If myPrijenosDT Is Nothing Then
            ' Snimi keeps the dialog open afterwards, so several schemes can be posted one after
            ' another into the same journal.
            Snimi()
        Else
            ' Snimi_DT closes the dialog after a complete save. When a required field is missing,
            ' it returns early and the dialog stays open with the transfer data unchanged.
            Snimi_DT()
        End If
    End Sub

    Private Sub cmdCopyDatum_Click(sender As System.Object, e As System.EventArgs) Handles cmdCopyDatum.Click
        ' Copies the journal date into the document date. An empty journal date leaves the
        ' document date unchanged.
        If txtDatNalog.Text <> "" Then
            ' The text is copied as it stands. If it is not a valid date, both dates then fail the
            ' same way in CDate when a save builds its first line.
            txtDatDok.Text = txtDatNalog.Text
        End If
    End Sub

    ''' <summary>
    ''' Posts one line per scheme row, each with the entered amount times that row's POSTO divided
    ''' by 100. The fields are then reset so another scheme can be posted into the same journal.
    ''' </summary>
    Private Sub Snimi()
        ' An empty amount becomes 0.00, so saving without an amount still writes one zero-valued
        ' line per scheme row.
        If txtIznos.Text = "" Then
            ' FormatNumber follows the current culture, so this is "0.00" or "0,00" depending on
            ' the decimal separator. The same culture is used when the text is converted back to
            ' Decimal below.
            txtIznos.Text = FormatNumber(0, 2)
        End If

        Dim SQLcmd As SqlCommand
        Dim SQLpar As SqlParameter
        Dim sqlString As String
        Dim myDT As DataTable
        Dim i As Integer

        ' Greska collects the MM result for each missing field, in the order the checks run below,
        ' starting with the journal type.
        Dim Greska As String = ""

        If txtVN.Text = "" Then
            Greska = Greska & MM(lblVN.Text)
        End If
        If txtNalog.Text = "" Then
            Greska = Greska & MM(lblNalog.Text)
        End If
        ' The journal number and its date share lblNalog's text, and the document and its date
        ' share lblDok's text. So either field of a pair being empty puts the same label in the
        ' message.
        If txtDatNalog.Text = "" Then
            Greska = Greska & MM(lblNalog.Text)
        End If
        ' The combo's Text is tested here, not SelectedItem. Selecting an entry fills the Text,
        ' and when no scheme exists it stays empty.
        If cboShema.Text = "" Then
            Greska = Greska & MM(lblShema.Text)
        End If
        If txtDok.Text = "" Then
            Greska = Greska & MM(lblDok.Text)
        End If
        If txtDatDok.Text = "" Then
            Greska = Greska & MM(lblDok.Text)
        End If

        ' All missing fields are collected first so one message lists them all. Nothing is written
        ' while any of them is missing.
        If Greska <> "" Then
            MsgBox(MME(Greska))
            Exit Sub
        End If

        ' SELECT * brings every column. The loop reads KONTO, PROJECTID, PARTNERID, DP, POSTO,
        ' OPIS, TRANSAKCIJA, IZVORID, UgovorID, TROSAKID, AKTIVNOST and OBRJEDID by name, so
        ' tblSheme must keep these column names. There is no ORDER BY, so lines are written in the
        ' order the server returns the rows.
        sqlString = "SELECT * FROM dbo.tblSheme WHERE NAZIV=@NAZIV "

        SQLcmd = New SqlCommand(sqlString, AppGetDB)
        SQLcmd.CommandType = CommandType.Text

        ' The name is sent as NVarChar of size 50, the same declaration Snimi_DT uses for its
        ' lookup of the same scheme.
        SQLpar = New SqlParameter("@NAZIV", SqlDbType.NVarChar, 50)
        ' ID holds NAZIV as PopulateCBOSheme filled it, so the scheme is looked up by its
        ' displayed name.
        SQLpar.Value = cboShema.SelectedItem.ID
        SQLcmd.Parameters.Add(SQLpar)

        Dim mySqlDataAdapter As SqlClient.SqlDataAdapter
        mySqlDataAdapter = New SqlClient.SqlDataAdapter(SQLcmd)
        myDT = New DataTable

        ' Fill opens the connection itself if it is closed and leaves it as it found it. It copies
        ' every row into myDT, so the loop below can run commands on the connection without an
        ' open reader.
        mySqlDataAdapter.Fill(myDT)
        mySqlDataAdapter.Dispose()
        SQLcmd.Dispose()

        ' FormatNumber returns text with two decimals, which is converted back to Decimal under
        ' the same culture. The amount is rounded to cents before it is split.
        Dim iznos As Decimal = FormatNumber(txtIznos.Text, 2)
        ' fIznos holds the rounded share of the current scheme row and is overwritten for each
        ' row.
        Dim fIznos As Decimal = 0

        ' The scheme is every tblSheme row that shares the selected NAZIV, and each row becomes
        ' one journal line. With no rows nothing is written, but the refresh and the field reset
        ' below still run.
        For i = 0 To myDT.Rows.Count - 1

            ' A new command with the full parameter set is built for each row. With
            ' CommandType.StoredProcedure the parameters reach GKMasterNew by name, so the order
            ' in which they are added does not matter.
            sqlString = "GKMasterNew"

            SQLcmd = New SqlCommand(sqlString, AppGetDB)
            SQLcmd.CommandType = CommandType.StoredProcedure

            SQLpar = New SqlParameter("@ID", SqlDbType.Int)
            SQLpar.Direction = ParameterDirection.Output
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            ' The journal type, number and date are the same on every line of one save, so all
            ' lines of the scheme land in one journal.
            SQLpar.Value = txtVN.Text
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@NALOG", SqlDbType.Int)
            ' The text goes into an Int parameter. A number that is not an integer fails when the
            ' first line executes, before any line exists.
            SQLpar.Value = txtNalog.Text
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            ' The checks above only test for empty text. An unparsable date fails in CDate on the
            ' first row, before that row is executed, so nothing has been written yet.
            SQLpar.Value = CDate(txtDatNalog.Text)
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' KONTO is taken from the scheme row as it is. Like the other string parameters, a
            ' value longer than the declared size of 16 would be cut when sent.
            SQLpar.Value = myDT.Rows(i)("KONTO")
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@ProjectID", SqlDbType.Int)
            ' Dimension columns are passed as their row values. A NULL column holds DBNull.Value,
            ' and that is sent to the procedure as SQL NULL.
            SQLpar.Value = myDT.Rows(i)("PROJECTID")
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@PartnerID", SqlDbType.Int)
            SQLpar.Value = myDT.Rows(i)("PARTNERID")
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            ' The document number and date are typed once and repeated on every line of this save.
            SQLpar.Value = txtDok.Text
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            SQLpar.Value = CDate(txtDatDok.Text)
            SQLcmd.Parameters.Add(SQLpar)

            ' Each share is rounded to 2 places on its own: 1000.00 at POSTO 25 gives 250.00.
            ' Because the rounding is per line, the lines need not add up to the entered amount.
            ' For example, 100.00 split over three rows of POSTO 33.3333 gives 33.33 each, 99.99
            ' in total.
            fIznos = FormatNumber(iznos * myDT.Rows(i)("POSTO") / 100, 2)

            ' DP 0 posts the share as a debit; any other value posts it as a credit. A NULL DP
            ' goes through NullToNula before the comparison.
            If NullToNula(myDT.Rows(i)("DP")) = 0 Then
                ' Both @DUGUJE and @POTRAZUJE are added on either branch, one with the share and
                ' the other with 0. GKMasterNew therefore gets the same parameter names whichever
                ' side is posted.
                SQLpar = New SqlParameter("@DUGUJE", SqlDbType.Float)
                ' fIznos is already rounded. FormatNumber turns it back into text such as
                ' "250.00", which is converted to the Float type when the command runs.
                SQLpar.Value = FormatNumber(fIznos, 2)
                SQLcmd.Parameters.Add(SQLpar)

                SQLpar = New SqlParameter("@POTRAZUJE", SqlDbType.Float)
                SQLpar.Value = 0
                SQLcmd.Parameters.Add(SQLpar)

            Else
                SQLpar = New SqlParameter("@DUGUJE", SqlDbType.Float)
                SQLpar.Value = 0
                SQLcmd.Parameters.Add(SQLpar)

                SQLpar = New SqlParameter("@POTRAZUJE", SqlDbType.Float)
                ' The side depends only on DP, not on the sign of the amount. POSTO -10 on an
                ' amount of 1000.00 with DP 1 gives a credit of -100.00.
                SQLpar.Value = FormatNumber(fIznos, 2)
                SQLcmd.Parameters.Add(SQLpar)

            End If

            ' Both PDV amounts are 0 on every line this class writes, scheme lines and correction
            ' lines alike.
            SQLpar = New SqlParameter("@PDVDa", SqlDbType.Float)
            SQLpar.Value = 0
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@PDVNe", SqlDbType.Float)
            SQLpar.Value = 0
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            ' OPIS fills both the local and the English description of the line.
            SQLpar.Value = myDT.Rows(i)("OPIS")
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            ' PROTUKONTO is sent as an empty string, not as NULL, on every line written in this
            ' class.
            SQLpar.Value = ""
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@TRANS", SqlDbType.Int)
            ' Column and parameter names differ here, TRANSAKCIJA feeding @TRANS, as they do for
            ' AKTIVNOST feeding @AktivnostID. Searching for one name will not find the other.
            SQLpar.Value = myDT.Rows(i)("TRANSAKCIJA")
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@IzvorID", SqlDbType.Int)
            SQLpar.Value = myDT.Rows(i)("IZVORID")
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@UgovorID", SqlDbType.Int)
            SQLpar.Value = myDT.Rows(i)("UgovorID")
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            SQLpar.Value = (myDT.Rows(i)("OPIS"))
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@TrosakID", SqlDbType.Int)
            SQLpar.Value = myDT.Rows(i)("TROSAKID")
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@AktivnostID", SqlDbType.Int)
            SQLpar.Value = myDT.Rows(i)("AKTIVNOST")
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@Knjizeno", SqlDbType.Bit)
            ' @Knjizeno, @SOE and @PDVPovrat are each sent as 0 on every line written by this
            ' class.
            SQLpar.Value = 0
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@SOE", SqlDbType.Int)
            SQLpar.Value = 0
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@ObrJedID", SqlDbType.Int)
            SQLpar.Value = myDT.Rows(i)("OBRJEDID")
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@PDVPovrat", SqlDbType.Int)
            SQLpar.Value = 0
            SQLcmd.Parameters.Add(SQLpar)

            ' Each line is its own stored procedure call, and no transaction is opened here. If
            ' one call fails, the lines already written for this journal stay in the table.
            SQLcmd.ExecuteNonQuery()
            ' Only the command is disposed. The connection stays as it was for the next row's
            ' call.
            SQLcmd.Dispose()

        Next

        ' Disposing myDT releases only the local copy of the scheme rows. tblSheme itself is not
        ' touched.
        myDT.Dispose()

        ' PopulateLB runs before the search so the new lines are included. The LB item is found by
        ' comparing its Text with txtVN and SubItems(1) with txtNalog as text. A number typed
        ' differently from how SubItems(1) shows it, such as "07" against "7", selects nothing.
        GKDnevniForm.PopulateLB()
        ' The loop stops at the first item whose type and number match. If several items share
        ' both texts, only the first is selected.
        For i = 0 To GKDnevniForm.LB.Items.Count - 1
            ' And evaluates both operands, so SubItems(1) is read for every item, even when the
            ' item's Text already differs.
            If GKDnevniForm.LB.Items(i).Text = txtVN.Text And _
                    GKDnevniForm.LB.Items(i).SubItems(1).Text = txtNalog.Text Then
                ' Clearing first leaves only the journal just saved selected, and EnsureVisible
                ' then scrolls it into view.
                GKDnevniForm.LB.SelectedItems.Clear()
                GKDnevniForm.LB.Items(i).Selected = True
                GKDnevniForm.LB.Items(i).Focused = True
                GKDnevniForm.LB.Items(i).EnsureVisible()
                Exit For
            End If
        Next

        ' The body runs only for i = 0. It selects item 0 of LV when LV has items and does nothing
        ' when it is empty.
        For i = 0 To GKDnevniForm.LV.Items.Count - 1
            If i = 0 Then
                GKDnevniForm.LV.SelectedItems.Clear()
                GKDnevniForm.LV.Items(i).Selected = True
                GKDnevniForm.LV.Items(i).Focused = True
                GKDnevniForm.LV.Items(i).EnsureVisible()
                Exit For
            End If
        Next

        ' Sviraj is called with "STAVKA" once per save, after both lists have been refreshed.
        Sviraj("STAVKA")

        ' Document fields and the amount are cleared, but journal type, number and journal date
        ' stay, so the next save writes into the same journal. The combo has at least one item
        ' here, since an empty scheme name stops the save earlier.
        cboShema.SelectedIndex = 0
        txtDok.Text = ""
        txtDatDok.Text = ""
        ' "0.00" is the same state Snimi gives an empty box at its start, so the next save posts a
        ' zero amount unless a new one is typed.
        txtIznos.Text = FormatNumber(0, 2)

    End Sub

    ''' <summary>
    ''' Posts one line per scheme row with amounts from myPrijenosDT, then writes the correction
    ''' lines for the transfer text and closes the dialog. The validation is the same as in Snimi.
    ''' </summary>
    Private Sub Snimi_DT()

        Dim sqlString As String
        Dim i As Integer, j As Integer

        Dim SQLcmd As SqlCommand
        Dim SQLpar As SqlParameter
        Dim myDT As DataTable
        ' cPosto holds the last two characters of the current konto as text, and iPosto their
        ' integer value, which selects the transfer row.
        Dim cPosto As String = ""
        Dim iPosto = 0

        ' jeRed is the amount of the current scheme line, taken from F17 of the matching transfer
        ' row. It also decides whether that line is written at all.
        Dim jeRed As Decimal = 0

        ' ovo je za doknjižavanje
        Dim mBAT_RMKP As Decimal = 0
        Dim mBAT_RMKN As Decimal = 0
        Dim mBAT_Razlika As Decimal = 0
        ' mBAT_Saldo is not summed from the rows. It is derived from the other three totals after
        ' they are rounded.
        Dim mBAT_Saldo As Decimal = 0

        ' The entered amount is not used in transfer mode, since every line amount comes from F17.
        If txtIznos.Text = "" Then
            txtIznos.Text = FormatNumber(0, 2)
        End If

        ' The six checks below match those in Snimi in field, order and caption, so both modes
        ' report a missing field the same way.
        Dim greska As String = ""

        If txtVN.Text = "" Then
            greska = greska & MM(lblVN.Text)
        End If
        If txtNalog.Text = "" Then
            greska = greska & MM(lblNalog.Text)
        End If
        If txtDatNalog.Text = "" Then
            greska = greska & MM(lblNalog.Text)
        End If
        If cboShema.Text = "" Then
            greska = greska & MM(lblShema.Text)
        End If
        If txtDok.Text = "" Then
            greska = greska & MM(lblDok.Text)
        End If
        If txtDatDok.Text = "" Then
            greska = greska & MM(lblDok.Text)
        End If

        If greska <> "" Then
            MsgBox(MME(greska))
            ' Leaving here writes nothing and keeps the dialog open. myPrijenosDT and
            ' myPrijenosTekst are unchanged, so the next click posts the whole transfer from the
            ' start.
            Exit Sub
        End If

        ' The scheme is read once. Its rows give the konto lines in the loop, and its first row
        ' also gives the dimensions of every correction line.
        sqlString = "SELECT * FROM dbo.tblSheme WHERE NAZIV=@NAZIV "

        SQLcmd = New SqlCommand(sqlString, AppGetDB)
        SQLcmd.CommandType = CommandType.Text

        SQLpar = New SqlParameter("@NAZIV", SqlDbType.NVarChar, 50)
        ' As in Snimi, the scheme is looked up by the name that PopulateCBOSheme stored in ID.
        SQLpar.Value = cboShema.SelectedItem.ID
        SQLcmd.Parameters.Add(SQLpar)

        Dim mySqlDataAdapter As SqlClient.SqlDataAdapter
        mySqlDataAdapter = New SqlClient.SqlDataAdapter(SQLcmd)
        myDT = New DataTable

        ' Fill copies the rows into myDT, so commands can run on the connection while the loop
        ' walks the rows.
        mySqlDataAdapter.Fill(myDT)
        mySqlDataAdapter.Dispose()
        SQLcmd.Dispose()

        ' Each scheme row gives at most one line. Its amount comes from the transfer rows, and
        ' POSTO is not read here.
        For j = 0 To myDT.Rows.Count - 1
            ' A command is built for every scheme row, even one with no matching transfer row. It
            ' is executed only when the amount is non-zero.
            sqlString = "GKMasterNew"

            SQLcmd = New SqlCommand(sqlString, AppGetDB)
            SQLcmd.CommandType = CommandType.StoredProcedure

            SQLpar = New SqlParameter("@ID", SqlDbType.Int)
            SQLpar.Direction = ParameterDirection.Output
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            SQLpar.Value = txtVN.Text
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@NALOG", SqlDbType.Int)
            SQLpar.Value = txtNalog.Text
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            SQLpar.Value = CDate(txtDatNalog.Text)
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' The full konto is posted. Only its last two characters take part in the match below.
            SQLpar.Value = myDT.Rows(j)("KONTO")
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@ProjectID", SqlDbType.Int)
            SQLpar.Value = myDT.Rows(j)("PROJECTID")
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@PartnerID", SqlDbType.Int)
            SQLpar.Value = myDT.Rows(j)("PARTNERID")
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            SQLpar.Value = txtDok.Text
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            SQLpar.Value = CDate(txtDatDok.Text)
            SQLcmd.Parameters.Add(SQLpar)

            ' The scheme row is matched to a transfer row by the last two characters of its konto,
            ' so a konto ending in "12" gives 12. If the last group has a single digit, the dash
            ' is kept: a konto ending in "-06-1" yields "-1", which CInt reads as -1. Text that
            ' does not parse becomes 0 and then matches a transfer row whose F01 is 0.
            cPosto = Strings.Right(myDT.Rows(j)("KONTO").ToString, 2)

            ' CInt throws on text it cannot read. A NULL KONTO becomes "" through DBNull.ToString,
            ' lands in the Catch and becomes 0, the same as the text "AB" would.
            Try
                iPosto = CInt(cPosto)
            Catch ex As Exception
                iPosto = 0
            End Try


            ' Reset for each scheme row, so a row with no matching transfer row cannot carry over
            ' the previous row's amount.
            jeRed = 0

            ' Only the first transfer row with that F01 is used, and its F17 becomes the line
            ' amount. If no row matches, jeRed stays 0 and the line is not written.
            For i = 0 To myPrijenosDT.Rows.Count - 1
                ' The row value is Object, so this comparison is late-bound. An F01 stored as the
                ' number 12 and one stored as the text "12" both match an iPosto of 12.
                If myPrijenosDT.Rows(i)("F01") = iPosto Then
                    ' Assigning to the Decimal jeRed converts F17 from Object. The amount keeps
                    ' its sign and all its decimals until it is formatted below.
                    jeRed = myPrijenosDT.Rows(i)("F17")
                    Exit For
                End If
            Next

            ' nađi red u PrijenosDT
            If NullToNula(myDT.Rows(j)("DP")) = 0 Then
                ' As in Snimi, DP 0 posts a debit and any other value a credit.
                SQLpar = New SqlParameter("@DUGUJE", SqlDbType.Float)
                ' jeRed is rounded to two places only here, for the parameter: an F17 of 12.344 is
                ' sent as 12.34.
                SQLpar.Value = FormatNumber(jeRed, 2)
                SQLcmd.Parameters.Add(SQLpar)

                SQLpar = New SqlParameter("@POTRAZUJE", SqlDbType.Float)
                SQLpar.Value = 0
                SQLcmd.Parameters.Add(SQLpar)

            Else
                SQLpar = New SqlParameter("@DUGUJE", SqlDbType.Float)
                SQLpar.Value = 0
                SQLcmd.Parameters.Add(SQLpar)

                SQLpar = New SqlParameter("@POTRAZUJE", SqlDbType.Float)
                ' A negative F17 keeps its sign. With a non-zero DP, an F17 of -40.00 becomes a
                ' credit of -40.00.
                SQLpar.Value = FormatNumber(jeRed, 2)
                SQLcmd.Parameters.Add(SQLpar)

            End If

            SQLpar = New SqlParameter("@PDVDa", SqlDbType.Float)
            SQLpar.Value = 0
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@PDVNe", SqlDbType.Float)
            SQLpar.Value = 0
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            ' The description comes from the scheme row, not from the transfer row, so every
            ' posting of one scheme repeats the same text.
            SQLpar.Value = myDT.Rows(j)("OPIS")
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            SQLpar.Value = ""
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@TRANS", SqlDbType.Int)
            SQLpar.Value = myDT.Rows(j)("TRANSAKCIJA")
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@IzvorID", SqlDbType.Int)
            SQLpar.Value = myDT.Rows(j)("IZVORID")
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@UgovorID", SqlDbType.Int)
            SQLpar.Value = myDT.Rows(j)("UgovorID")
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            SQLpar.Value = (myDT.Rows(j)("OPIS"))
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@TrosakID", SqlDbType.Int)
            SQLpar.Value = myDT.Rows(j)("TROSAKID")
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@AktivnostID", SqlDbType.Int)
            SQLpar.Value = myDT.Rows(j)("AKTIVNOST")
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@Knjizeno", SqlDbType.Bit)
            SQLpar.Value = 0
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@SOE", SqlDbType.Int)
            SQLpar.Value = 0
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@ObrJedID", SqlDbType.Int)
            SQLpar.Value = myDT.Rows(j)("OBRJEDID")
            SQLcmd.Parameters.Add(SQLpar)

            SQLpar = New SqlParameter("@PDVPovrat", SqlDbType.Int)
            SQLpar.Value = 0
            SQLcmd.Parameters.Add(SQLpar)

            ' Parameters are always built, but a line is written only for a non-zero amount.
            ' Scheme rows with no matching transfer row, or with a zero F17, leave no line. Snimi
            ' has no such check and writes zero lines too.
            If jeRed <> 0 Then
                ' The test uses jeRed before rounding. An F17 of 0.004 passes it, and the line is
                ' sent with an amount of 0.00.
                SQLcmd.ExecuteNonQuery()
            End If

            ' Disposed on both paths, because a command was created for every scheme row whether
            ' or not it ran.
            SQLcmd.Dispose()

        Next

        ' The correction routines called below still read Rows(0) of this table for every
        ' dimension they post. Its rows must stay readable until the Select that calls them has
        ' finished.
        myDT.Dispose()

        ' Totals are only built for these four transfer texts. For any other text they stay 0 and
        ' no correction lines are written. This list and the Select below must name the same
        ' texts. A text added only below would call its routine with four zeros, and that routine
        ' would write nothing.
        Select Case myPrijenosTekst
            Case "PRIJENOS BAT", "PRIJENOS GUM", "PRIJENOS ULJA", "PRIJENOS VOZ"
                ' F09, F10 and F11 are summed over every transfer row, unlike F17, which is read
                ' only from the row matched to each konto.
                For i = 0 To myPrijenosDT.Rows.Count - 1
                    ' Each transfer row adds to the running totals whatever its F01, so rows that
                    ' matched no konto in the loop above still count here.
                    mBAT_RMKP += myPrijenosDT.Rows(i)("F09")
                    mBAT_RMKN += myPrijenosDT.Rows(i)("F10")
                    mBAT_Razlika += myPrijenosDT.Rows(i)("F11")
                Next

                mBAT_RMKP = FMDec(mBAT_RMKP, 2)
                mBAT_RMKN = FMDec(mBAT_RMKN, 2)
                mBAT_Razlika = FMDec(mBAT_Razlika, 2)

                ' The saldo makes the correction lines cancel out on the credit side. The routines
                ' post -T09, T10, T11 and T12, where T12 = T09 - T10 - T11. Example: F09 totals
                ' 500.00, F10 totals 300.00 and F11 totals 150.00. The saldo is then 50.00, and
                ' the credits come to -500.00 + 300.00 + 150.00 + 50.00 = 0. The saldo is built
                ' from the three totals after FMDec, so it matches exactly the values the
                ' correction routine receives.
                mBAT_Saldo = FMDec((mBAT_RMKP - mBAT_RMKN) - mBAT_Razlika, 2)
        End Select

        Select Case myPrijenosTekst
            Case "PRIJENOS BAT"
                ' Every correction line takes project, partner, description, transaction, source,
                ' contract, cost, activity and unit from the first scheme row. A transfer with any
                ' non-zero total therefore needs a scheme with at least one row.
                Doknjizavanje_BAT(mBAT_RMKP, mBAT_RMKN, mBAT_Razlika, mBAT_Saldo, myDT)
            ' GUM receives the same four values. Its routine differs from the BAT one only in the
            ' konto texts it writes.
            Case "PRIJENOS GUM"
                Doknjizavanje_GUM(mBAT_RMKP, mBAT_RMKN, mBAT_Razlika, mBAT_Saldo, myDT)
            ' ULJA is passed the same four values, and Doknjizavanje_ULJA differs only in its four
            ' konto literals.
            Case "PRIJENOS ULJA"
                Doknjizavanje_ULJA(mBAT_RMKP, mBAT_RMKN, mBAT_Razlika, mBAT_Saldo, myDT)
            ' VOZ goes to Doknjizavanje_VOZ, which writes to the 722554-08 kontos with the same
            ' four values.
            Case "PRIJENOS VOZ"
                Doknjizavanje_VOZ(mBAT_RMKP, mBAT_RMKN, mBAT_Razlika, mBAT_Saldo, myDT)
        End Select

        ' PopulateLB is called only after every line of this save, correction lines included, has
        ' been written.
        GKDnevniForm.PopulateLB()
        ' Same search as in Snimi: the match is on the type and number text exactly as typed in
        ' the dialog.
        For i = 0 To GKDnevniForm.LB.Items.Count - 1
            If GKDnevniForm.LB.Items(i).Text = txtVN.Text And _
                    GKDnevniForm.LB.Items(i).SubItems(1).Text = txtNalog.Text Then
                GKDnevniForm.LB.SelectedItems.Clear()
                GKDnevniForm.LB.Items(i).Selected = True
                GKDnevniForm.LB.Items(i).Focused = True
                GKDnevniForm.LB.Items(i).EnsureVisible()
                Exit For
            End If
        Next

        ' As in Snimi, only the first item of LV is selected, and only when LV has any items.
        For i = 0 To GKDnevniForm.LV.Items.Count - 1
            If i = 0 Then
                GKDnevniForm.LV.SelectedItems.Clear()
                GKDnevniForm.LV.Items(i).Selected = True
                GKDnevniForm.LV.Items(i).Focused = True
                GKDnevniForm.LV.Items(i).EnsureVisible()
                Exit For
            End If
        Next

        ' Sviraj is called once per transfer save, after both lists are refreshed and before the
        ' dialog closes.
        Sviraj("STAVKA")

        ' Transfer posting closes the dialog after one save instead of resetting the fields for
        ' another posting.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes up to four credit lines to the fixed kontos 722553-06-66, 722553-06-1, 722553-06-2
    ''' and 722553-06-3. Each line is written only when its value is non-zero, and all dimensions
    ''' come from DT.Rows(0). The four routines and both save routines pass the same parameter list
    ''' to GKMasterNew, so any change to it has to be made in all six places.
    ''' </summary>
    Private Sub Doknjizavanje_BAT(ByVal T09 As Decimal, ByVal T10 As Decimal, ByVal T11 As Decimal, ByVal T12 As Decimal, ByVal DT As DataTable)

        ' sqlstring and SQLParam are shared by all four blocks and reassigned in each. Each block
        ' declares its own cmd inside its If, so the name can be reused without a clash.
        Dim sqlstring As String = ""
        Dim SQLParam As SqlParameter

        'MAMAOK: 722553-06-66 | RMKP | +722553-06-1 | RMKN | +722553-06-2 , 722553-06-3

        If T09 <> 0 Then
            ' Each block tests only its own total. With T09 = 0, T10 = 300.00 and T11 = 0, T12 is
            ' -300.00, so two lines are written: a credit of 300.00 and a credit of -300.00.
            sqlstring = "GKMasterNew"

            ' Runs on the same AppGetDB connection as the konto lines, one procedure call per
            ' correction line.
            Dim cmd As New SqlClient.SqlCommand(sqlstring, AppGetDB)
            cmd.CommandType = CommandType.StoredProcedure

            SQLParam = New SqlParameter("@ID", SqlDbType.Int)
            SQLParam.Direction = ParameterDirection.Output
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            SQLParam.Value = txtVN.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@NALOG", SqlDbType.Int)
            ' The journal type, number, date and document come from the dialog fields, the same
            ' values the konto lines used, so the correction lines join the same journal.
            SQLParam.Value = txtNalog.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            SQLParam.Value = CDate(txtDatNalog.Text)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' The konto is a literal. Each of the four blocks names its own konto text, and the
            ' other three routines use different literals.
            SQLParam.Value = "722553-06-66"
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@ProjectID", SqlDbType.Int)
            ' Every dimension of a correction line comes from DT.Rows(0), the first scheme row in
            ' the order the lookup returned the rows.
            SQLParam.Value = DT.Rows(0)("PROJECTID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PartnerID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("PARTNERID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            SQLParam.Value = txtDok.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            SQLParam.Value = CDate(txtDatDok.Text)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DUGUJE", SqlDbType.Float)
            ' The debit side is sent as the text from FormatNumber(0, 2), not as the number 0 used
            ' on the scheme lines. Both convert to zero.
            SQLParam.Value = FormatNumber(0, 2)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' The first total is credited with its sign reversed, so that with the three positive
            ' credits below the four lines sum to zero. A total of 500.00 becomes a credit of
            ' -500.00.
            SQLParam.Value = FormatNumber(-T09, 2)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVDa", SqlDbType.Float)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVNe", SqlDbType.Float)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            ' The first scheme row's OPIS fills both description parameters, so every correction
            ' line repeats that one text.
            SQLParam.Value = DT.Rows(0)("OPIS")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            SQLParam.Value = ""
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@TRANS", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("TRANSAKCIJA")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@IzvorID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("IZVORID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@UgovorID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("UgovorID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            SQLParam.Value = (DT.Rows(0)("OPIS"))
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@TrosakID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("TROSAKID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@AktivnostID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("AKTIVNOST")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@Knjizeno", SqlDbType.Bit)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@SOE", SqlDbType.Int)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@ObrJedID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("OBRJEDID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVPovrat", SqlDbType.Int)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            ' Each correction line is its own call, and no transaction is opened here. If a later
            ' block fails, the lines from earlier blocks stay written.
            cmd.ExecuteNonQuery()
            cmd.Dispose()

        End If

        'CONTO 722553-06-1

        If T10 <> 0 Then
            ' Second block, controlled by T10 alone. A zero T10 skips only this line, not the ones
            ' after it.
            sqlstring = "GKMasterNew"

            Dim cmd As New SqlClient.SqlCommand(sqlstring, AppGetDB)
            cmd.CommandType = CommandType.StoredProcedure

            SQLParam = New SqlParameter("@ID", SqlDbType.Int)
            SQLParam.Direction = ParameterDirection.Output
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            SQLParam.Value = txtVN.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@NALOG", SqlDbType.Int)
            SQLParam.Value = txtNalog.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            SQLParam.Value = CDate(txtDatNalog.Text)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' Second fixed konto of this routine. It receives the F10 total.
            SQLParam.Value = "722553-06-1"
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@ProjectID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("PROJECTID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PartnerID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("PARTNERID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            SQLParam.Value = txtDok.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            SQLParam.Value = CDate(txtDatDok.Text)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DUGUJE", SqlDbType.Float)
            SQLParam.Value = FormatNumber(0, 2)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' T10 is credited as it is: an F10 total of 300.00 gives a credit of 300.00.
            SQLParam.Value = FormatNumber(T10, 2)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVDa", SqlDbType.Float)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVNe", SqlDbType.Float)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            SQLParam.Value = DT.Rows(0)("OPIS")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            SQLParam.Value = ""
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@TRANS", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("TRANSAKCIJA")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@IzvorID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("IZVORID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@UgovorID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("UgovorID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            SQLParam.Value = (DT.Rows(0)("OPIS"))
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@TrosakID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("TROSAKID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@AktivnostID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("AKTIVNOST")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@Knjizeno", SqlDbType.Bit)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@SOE", SqlDbType.Int)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@ObrJedID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("OBRJEDID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVPovrat", SqlDbType.Int)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            ' Executed only inside the T10 check, so a zero F10 total writes nothing for this
            ' konto.
            cmd.ExecuteNonQuery()
            cmd.Dispose()

        End If

        'CONTO 722553-06-2

        If T11 <> 0 Then
            ' Third block, controlled by T11 alone.
            sqlstring = "GKMasterNew"

            Dim cmd As New SqlClient.SqlCommand(sqlstring, AppGetDB)
            cmd.CommandType = CommandType.StoredProcedure

            SQLParam = New SqlParameter("@ID", SqlDbType.Int)
            SQLParam.Direction = ParameterDirection.Output
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            SQLParam.Value = txtVN.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@NALOG", SqlDbType.Int)
            SQLParam.Value = txtNalog.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            SQLParam.Value = CDate(txtDatNalog.Text)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' Third fixed konto of this routine. It receives the F11 total.
            SQLParam.Value = "722553-06-2"
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@ProjectID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("PROJECTID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PartnerID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("PARTNERID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            SQLParam.Value = txtDok.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            SQLParam.Value = CDate(txtDatDok.Text)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DUGUJE", SqlDbType.Float)
            SQLParam.Value = FormatNumber(0, 2)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' T11 is credited as passed, with its sign: an F11 total of 150.00 gives a credit of
            ' 150.00.
            SQLParam.Value = FormatNumber(T11, 2)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVDa", SqlDbType.Float)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVNe", SqlDbType.Float)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            SQLParam.Value = DT.Rows(0)("OPIS")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            SQLParam.Value = ""
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@TRANS", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("TRANSAKCIJA")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@IzvorID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("IZVORID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@UgovorID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("UgovorID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            SQLParam.Value = (DT.Rows(0)("OPIS"))
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@TrosakID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("TROSAKID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@AktivnostID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("AKTIVNOST")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@Knjizeno", SqlDbType.Bit)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@SOE", SqlDbType.Int)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@ObrJedID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("OBRJEDID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVPovrat", SqlDbType.Int)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            ' Executed only when T11 is non-zero.
            cmd.ExecuteNonQuery()
            cmd.Dispose()

        End If


        'CONTO 722553-06-3

        If T12 <> 0 Then
            ' Fourth block, for the saldo. It is skipped when T12 is 0, which happens when the
            ' totals already net out, for example 500.00, 300.00 and 200.00.
            sqlstring = "GKMasterNew"

            Dim cmd As New SqlClient.SqlCommand(sqlstring, AppGetDB)
            cmd.CommandType = CommandType.StoredProcedure

            SQLParam = New SqlParameter("@ID", SqlDbType.Int)
            SQLParam.Direction = ParameterDirection.Output
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            SQLParam.Value = txtVN.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@NALOG", SqlDbType.Int)
            SQLParam.Value = txtNalog.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            SQLParam.Value = CDate(txtDatNalog.Text)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' Fourth fixed konto of this routine. It receives the saldo.
            SQLParam.Value = "722553-06-3"
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@ProjectID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("PROJECTID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PartnerID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("PARTNERID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            SQLParam.Value = txtDok.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            SQLParam.Value = CDate(txtDatDok.Text)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DUGUJE", SqlDbType.Float)
            SQLParam.Value = FormatNumber(0, 2)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' T12 is the saldo from Snimi_DT and brings the four credits to zero.
            SQLParam.Value = FormatNumber(T12, 2)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVDa", SqlDbType.Float)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVNe", SqlDbType.Float)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            SQLParam.Value = DT.Rows(0)("OPIS")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            SQLParam.Value = ""
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@TRANS", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("TRANSAKCIJA")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@IzvorID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("IZVORID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@UgovorID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("UgovorID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            SQLParam.Value = (DT.Rows(0)("OPIS"))
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@TrosakID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("TROSAKID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@AktivnostID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("AKTIVNOST")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@Knjizeno", SqlDbType.Bit)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@SOE", SqlDbType.Int)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@ObrJedID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("OBRJEDID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVPovrat", SqlDbType.Int)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            ' After the last block the routine returns to Snimi_DT, which refreshes the lists.
            ' Nothing here reports how many of the four lines were written.
            cmd.ExecuteNonQuery()
            cmd.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' Same as Doknjizavanje_BAT, with kontos 722553-05-55, 722553-05-1, 722553-05-2 and
    ''' 722553-05-3.
    ''' </summary>
    Private Sub Doknjizavanje_GUM(ByVal T09 As Decimal, ByVal T10 As Decimal, ByVal T11 As Decimal, ByVal T12 As Decimal, ByVal DT As DataTable)

        ' Same shared variables as in Doknjizavanje_BAT, and the same block layout. Only the four
        ' konto literals differ.
        Dim sqlstring As String = ""
        Dim SQLParam As SqlParameter

        ' With the totals 500.00, 300.00, 150.00 and 50.00, this routine writes four lines with
        ' credits of -500.00, 300.00, 150.00 and 50.00, which add up to 0.
        If T09 <> 0 Then
            sqlstring = "GKMasterNew"

            Dim cmd As New SqlClient.SqlCommand(sqlstring, AppGetDB)
            cmd.CommandType = CommandType.StoredProcedure

            SQLParam = New SqlParameter("@ID", SqlDbType.Int)
            SQLParam.Direction = ParameterDirection.Output
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            SQLParam.Value = txtVN.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@NALOG", SqlDbType.Int)
            SQLParam.Value = txtNalog.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            SQLParam.Value = CDate(txtDatNalog.Text)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' First GUM konto, credited with -T09.
            SQLParam.Value = "722553-05-55"
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@ProjectID", SqlDbType.Int)
            ' The dimensions again come from the first row of the scheme table that Snimi_DT
            ' passed in as DT.
            SQLParam.Value = DT.Rows(0)("PROJECTID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PartnerID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("PARTNERID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            SQLParam.Value = txtDok.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            SQLParam.Value = CDate(txtDatDok.Text)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DUGUJE", SqlDbType.Float)
            SQLParam.Value = FormatNumber(0, 2)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' Reversed sign, as in Doknjizavanje_BAT, so the four credits sum to zero.
            SQLParam.Value = FormatNumber(-T09, 2)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVDa", SqlDbType.Float)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVNe", SqlDbType.Float)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            SQLParam.Value = DT.Rows(0)("OPIS")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            SQLParam.Value = ""
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@TRANS", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("TRANSAKCIJA")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@IzvorID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("IZVORID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@UgovorID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("UgovorID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            SQLParam.Value = (DT.Rows(0)("OPIS"))
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@TrosakID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("TROSAKID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@AktivnostID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("AKTIVNOST")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@Knjizeno", SqlDbType.Bit)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@SOE", SqlDbType.Int)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@ObrJedID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("OBRJEDID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVPovrat", SqlDbType.Int)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            ' Executed only when T09 is non-zero.
            cmd.ExecuteNonQuery()
            cmd.Dispose()

        End If

        ' Controlled by T10 alone. A zero T10 skips only this line.
        If T10 <> 0 Then
            sqlstring = "GKMasterNew"

            Dim cmd As New SqlClient.SqlCommand(sqlstring, AppGetDB)
            cmd.CommandType = CommandType.StoredProcedure

            SQLParam = New SqlParameter("@ID", SqlDbType.Int)
            SQLParam.Direction = ParameterDirection.Output
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            SQLParam.Value = txtVN.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@NALOG", SqlDbType.Int)
            SQLParam.Value = txtNalog.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            SQLParam.Value = CDate(txtDatNalog.Text)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' GUM konto for the F10 total.
            SQLParam.Value = "722553-05-1"
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@ProjectID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("PROJECTID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PartnerID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("PARTNERID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            SQLParam.Value = txtDok.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            SQLParam.Value = CDate(txtDatDok.Text)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DUGUJE", SqlDbType.Float)
            SQLParam.Value = FormatNumber(0, 2)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' T10 is credited as passed, sign included.
            SQLParam.Value = FormatNumber(T10, 2)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVDa", SqlDbType.Float)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVNe", SqlDbType.Float)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            SQLParam.Value = DT.Rows(0)("OPIS")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            SQLParam.Value = ""
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@TRANS", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("TRANSAKCIJA")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@IzvorID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("IZVORID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@UgovorID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("UgovorID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            SQLParam.Value = (DT.Rows(0)("OPIS"))
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@TrosakID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("TROSAKID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@AktivnostID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("AKTIVNOST")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@Knjizeno", SqlDbType.Bit)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@SOE", SqlDbType.Int)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@ObrJedID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("OBRJEDID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVPovrat", SqlDbType.Int)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            cmd.ExecuteNonQuery()
            cmd.Dispose()

        End If

        ' Controlled by T11 alone.
        If T11 <> 0 Then
            sqlstring = "GKMasterNew"

            Dim cmd As New SqlClient.SqlCommand(sqlstring, AppGetDB)
            cmd.CommandType = CommandType.StoredProcedure

            SQLParam = New SqlParameter("@ID", SqlDbType.Int)
            SQLParam.Direction = ParameterDirection.Output
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            SQLParam.Value = txtVN.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@NALOG", SqlDbType.Int)
            SQLParam.Value = txtNalog.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            SQLParam.Value = CDate(txtDatNalog.Text)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' GUM konto for the F11 total.
            SQLParam.Value = "722553-05-2"
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@ProjectID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("PROJECTID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PartnerID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("PARTNERID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            SQLParam.Value = txtDok.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            SQLParam.Value = CDate(txtDatDok.Text)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DUGUJE", SqlDbType.Float)
            SQLParam.Value = FormatNumber(0, 2)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' T11 is credited as passed, sign included.
            SQLParam.Value = FormatNumber(T11, 2)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVDa", SqlDbType.Float)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVNe", SqlDbType.Float)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            SQLParam.Value = DT.Rows(0)("OPIS")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            SQLParam.Value = ""
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@TRANS", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("TRANSAKCIJA")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@IzvorID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("IZVORID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@UgovorID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("UgovorID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            SQLParam.Value = (DT.Rows(0)("OPIS"))
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@TrosakID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("TROSAKID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@AktivnostID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("AKTIVNOST")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@Knjizeno", SqlDbType.Bit)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@SOE", SqlDbType.Int)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@ObrJedID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("OBRJEDID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVPovrat", SqlDbType.Int)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            cmd.ExecuteNonQuery()
            cmd.Dispose()

        End If


        ' Saldo block. T12 can be negative when T10 and T11 together exceed T09: 100.00, 80.00 and
        ' 40.00 give -20.00.
        If T12 <> 0 Then
            sqlstring = "GKMasterNew"

            Dim cmd As New SqlClient.SqlCommand(sqlstring, AppGetDB)
            cmd.CommandType = CommandType.StoredProcedure

            SQLParam = New SqlParameter("@ID", SqlDbType.Int)
            SQLParam.Direction = ParameterDirection.Output
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            SQLParam.Value = txtVN.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@NALOG", SqlDbType.Int)
            SQLParam.Value = txtNalog.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            SQLParam.Value = CDate(txtDatNalog.Text)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' GUM konto for the saldo.
            SQLParam.Value = "722553-05-3"
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@ProjectID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("PROJECTID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PartnerID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("PARTNERID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            SQLParam.Value = txtDok.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            SQLParam.Value = CDate(txtDatDok.Text)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DUGUJE", SqlDbType.Float)
            SQLParam.Value = FormatNumber(0, 2)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' T12 is credited as passed, so a negative saldo appears as a negative credit.
            SQLParam.Value = FormatNumber(T12, 2)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVDa", SqlDbType.Float)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVNe", SqlDbType.Float)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            SQLParam.Value = DT.Rows(0)("OPIS")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            SQLParam.Value = ""
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@TRANS", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("TRANSAKCIJA")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@IzvorID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("IZVORID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@UgovorID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("UgovorID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            SQLParam.Value = (DT.Rows(0)("OPIS"))
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@TrosakID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("TROSAKID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@AktivnostID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("AKTIVNOST")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@Knjizeno", SqlDbType.Bit)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@SOE", SqlDbType.Int)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@ObrJedID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("OBRJEDID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVPovrat", SqlDbType.Int)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            ' Last call of the routine. Like the three before it, it runs on its own, outside any
            ' transaction opened here.
            cmd.ExecuteNonQuery()
            cmd.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' Same as Doknjizavanje_BAT, with kontos 722554-07-77, 722554-07-1, 722554-07-2 and
    ''' 722554-07-3.
    ''' </summary>
    Private Sub Doknjizavanje_ULJA(ByVal T09 As Decimal, ByVal T10 As Decimal, ByVal T11 As Decimal, ByVal T12 As Decimal, ByVal DT As DataTable)

        ' Same layout as Doknjizavanje_BAT. Only the four konto literals differ.
        Dim sqlstring As String = ""
        Dim SQLParam As SqlParameter

        ' When all four totals are 0, this routine writes no line at all, as for a transfer whose
        ' F09, F10 and F11 each sum to 0.
        If T09 <> 0 Then
            sqlstring = "GKMasterNew"

            Dim cmd As New SqlClient.SqlCommand(sqlstring, AppGetDB)
            cmd.CommandType = CommandType.StoredProcedure

            SQLParam = New SqlParameter("@ID", SqlDbType.Int)
            SQLParam.Direction = ParameterDirection.Output
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            SQLParam.Value = txtVN.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@NALOG", SqlDbType.Int)
            SQLParam.Value = txtNalog.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            SQLParam.Value = CDate(txtDatNalog.Text)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' First ULJA konto, credited with -T09.
            SQLParam.Value = "722554-07-77"
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@ProjectID", SqlDbType.Int)
            ' DT is the scheme table Snimi_DT read, and its Rows(0) is read again for every
            ' parameter and every line.
            SQLParam.Value = DT.Rows(0)("PROJECTID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PartnerID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("PARTNERID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            SQLParam.Value = txtDok.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            SQLParam.Value = CDate(txtDatDok.Text)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DUGUJE", SqlDbType.Float)
            SQLParam.Value = FormatNumber(0, 2)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' Reversed sign, as in Doknjizavanje_BAT, so the four credits sum to zero.
            SQLParam.Value = FormatNumber(-T09, 2)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVDa", SqlDbType.Float)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVNe", SqlDbType.Float)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            SQLParam.Value = DT.Rows(0)("OPIS")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            SQLParam.Value = ""
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@TRANS", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("TRANSAKCIJA")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@IzvorID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("IZVORID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@UgovorID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("UgovorID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            SQLParam.Value = (DT.Rows(0)("OPIS"))
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@TrosakID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("TROSAKID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@AktivnostID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("AKTIVNOST")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@Knjizeno", SqlDbType.Bit)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@SOE", SqlDbType.Int)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@ObrJedID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("OBRJEDID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVPovrat", SqlDbType.Int)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            ' Executed only when T09 is non-zero.
            cmd.ExecuteNonQuery()
            cmd.Dispose()

        End If

        ' Controlled by T10 alone.
        If T10 <> 0 Then
            sqlstring = "GKMasterNew"

            Dim cmd As New SqlClient.SqlCommand(sqlstring, AppGetDB)
            cmd.CommandType = CommandType.StoredProcedure

            SQLParam = New SqlParameter("@ID", SqlDbType.Int)
            SQLParam.Direction = ParameterDirection.Output
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            SQLParam.Value = txtVN.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@NALOG", SqlDbType.Int)
            SQLParam.Value = txtNalog.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            SQLParam.Value = CDate(txtDatNalog.Text)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' ULJA konto for the F10 total.
            SQLParam.Value = "722554-07-1"
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@ProjectID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("PROJECTID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PartnerID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("PARTNERID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            SQLParam.Value = txtDok.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            SQLParam.Value = CDate(txtDatDok.Text)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DUGUJE", SqlDbType.Float)
            SQLParam.Value = FormatNumber(0, 2)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' T10 is credited as passed, sign included.
            SQLParam.Value = FormatNumber(T10, 2)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVDa", SqlDbType.Float)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVNe", SqlDbType.Float)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            SQLParam.Value = DT.Rows(0)("OPIS")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            SQLParam.Value = ""
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@TRANS", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("TRANSAKCIJA")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@IzvorID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("IZVORID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@UgovorID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("UgovorID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            SQLParam.Value = (DT.Rows(0)("OPIS"))
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@TrosakID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("TROSAKID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@AktivnostID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("AKTIVNOST")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@Knjizeno", SqlDbType.Bit)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@SOE", SqlDbType.Int)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@ObrJedID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("OBRJEDID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVPovrat", SqlDbType.Int)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            ' Executed only when T10 is non-zero.
            cmd.ExecuteNonQuery()
            cmd.Dispose()

        End If

        ' Controlled by T11 alone.
        If T11 <> 0 Then
            sqlstring = "GKMasterNew"

            Dim cmd As New SqlClient.SqlCommand(sqlstring, AppGetDB)
            cmd.CommandType = CommandType.StoredProcedure

            SQLParam = New SqlParameter("@ID", SqlDbType.Int)
            SQLParam.Direction = ParameterDirection.Output
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            SQLParam.Value = txtVN.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@NALOG", SqlDbType.Int)
            SQLParam.Value = txtNalog.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            SQLParam.Value = CDate(txtDatNalog.Text)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' ULJA konto for the F11 total.
            SQLParam.Value = "722554-07-2"
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@ProjectID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("PROJECTID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PartnerID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("PARTNERID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            SQLParam.Value = txtDok.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            SQLParam.Value = CDate(txtDatDok.Text)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DUGUJE", SqlDbType.Float)
            SQLParam.Value = FormatNumber(0, 2)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' T11 is credited as passed, sign included.
            SQLParam.Value = FormatNumber(T11, 2)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVDa", SqlDbType.Float)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVNe", SqlDbType.Float)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            SQLParam.Value = DT.Rows(0)("OPIS")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            SQLParam.Value = ""
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@TRANS", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("TRANSAKCIJA")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@IzvorID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("IZVORID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@UgovorID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("UgovorID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            SQLParam.Value = (DT.Rows(0)("OPIS"))
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@TrosakID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("TROSAKID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@AktivnostID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("AKTIVNOST")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@Knjizeno", SqlDbType.Bit)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@SOE", SqlDbType.Int)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@ObrJedID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("OBRJEDID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVPovrat", SqlDbType.Int)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            cmd.ExecuteNonQuery()
            cmd.Dispose()

        End If


        ' Saldo block, skipped when T09 - T10 - T11 came out as exactly 0 after rounding.
        If T12 <> 0 Then
            sqlstring = "GKMasterNew"

            Dim cmd As New SqlClient.SqlCommand(sqlstring, AppGetDB)
            cmd.CommandType = CommandType.StoredProcedure

            SQLParam = New SqlParameter("@ID", SqlDbType.Int)
            SQLParam.Direction = ParameterDirection.Output
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            SQLParam.Value = txtVN.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@NALOG", SqlDbType.Int)
            SQLParam.Value = txtNalog.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            SQLParam.Value = CDate(txtDatNalog.Text)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' ULJA konto for the saldo.
            SQLParam.Value = "722554-07-3"
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@ProjectID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("PROJECTID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PartnerID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("PARTNERID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            SQLParam.Value = txtDok.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            SQLParam.Value = CDate(txtDatDok.Text)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DUGUJE", SqlDbType.Float)
            SQLParam.Value = FormatNumber(0, 2)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' T12 is credited as passed. With totals of 500.00, 300.00 and 150.00 it is 50.00.
            SQLParam.Value = FormatNumber(T12, 2)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVDa", SqlDbType.Float)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVNe", SqlDbType.Float)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            SQLParam.Value = DT.Rows(0)("OPIS")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            SQLParam.Value = ""
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@TRANS", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("TRANSAKCIJA")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@IzvorID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("IZVORID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@UgovorID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("UgovorID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            SQLParam.Value = (DT.Rows(0)("OPIS"))
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@TrosakID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("TROSAKID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@AktivnostID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("AKTIVNOST")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@Knjizeno", SqlDbType.Bit)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@SOE", SqlDbType.Int)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@ObrJedID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("OBRJEDID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVPovrat", SqlDbType.Int)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            cmd.ExecuteNonQuery()
            cmd.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' Same as Doknjizavanje_BAT, with kontos 722554-08-88, 722554-08-1, 722554-08-2 and
    ''' 722554-08-3.
    ''' </summary>
    Private Sub Doknjizavanje_VOZ(ByVal T09 As Decimal, ByVal T10 As Decimal, ByVal T11 As Decimal, ByVal T12 As Decimal, ByVal DT As DataTable)

        ' Same layout as Doknjizavanje_BAT. Only the four konto literals differ.
        Dim sqlstring As String = ""
        Dim SQLParam As SqlParameter

        ' Each block here is skipped for a zero total, so a VOZ transfer can write anywhere from
        ' zero to four correction lines.
        If T09 <> 0 Then
            sqlstring = "GKMasterNew"

            Dim cmd As New SqlClient.SqlCommand(sqlstring, AppGetDB)
            cmd.CommandType = CommandType.StoredProcedure

            SQLParam = New SqlParameter("@ID", SqlDbType.Int)
            SQLParam.Direction = ParameterDirection.Output
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            SQLParam.Value = txtVN.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@NALOG", SqlDbType.Int)
            SQLParam.Value = txtNalog.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            SQLParam.Value = CDate(txtDatNalog.Text)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' First VOZ konto, credited with -T09.
            SQLParam.Value = "722554-08-88"
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@ProjectID", SqlDbType.Int)
            ' As in the other routines, every dimension is read from DT.Rows(0).
            SQLParam.Value = DT.Rows(0)("PROJECTID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PartnerID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("PARTNERID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            SQLParam.Value = txtDok.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            SQLParam.Value = CDate(txtDatDok.Text)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DUGUJE", SqlDbType.Float)
            SQLParam.Value = FormatNumber(0, 2)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' Reversed sign, as in Doknjizavanje_BAT, so the four credits sum to zero.
            SQLParam.Value = FormatNumber(-T09, 2)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVDa", SqlDbType.Float)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVNe", SqlDbType.Float)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            SQLParam.Value = DT.Rows(0)("OPIS")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            SQLParam.Value = ""
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@TRANS", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("TRANSAKCIJA")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@IzvorID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("IZVORID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@UgovorID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("UgovorID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            SQLParam.Value = (DT.Rows(0)("OPIS"))
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@TrosakID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("TROSAKID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@AktivnostID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("AKTIVNOST")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@Knjizeno", SqlDbType.Bit)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@SOE", SqlDbType.Int)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@ObrJedID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("OBRJEDID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVPovrat", SqlDbType.Int)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            ' Executed only when T09 is non-zero.
            cmd.ExecuteNonQuery()
            cmd.Dispose()

        End If

        ' Controlled by T10 alone.
        If T10 <> 0 Then
            sqlstring = "GKMasterNew"

            Dim cmd As New SqlClient.SqlCommand(sqlstring, AppGetDB)
            cmd.CommandType = CommandType.StoredProcedure

            SQLParam = New SqlParameter("@ID", SqlDbType.Int)
            SQLParam.Direction = ParameterDirection.Output
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            SQLParam.Value = txtVN.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@NALOG", SqlDbType.Int)
            SQLParam.Value = txtNalog.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            SQLParam.Value = CDate(txtDatNalog.Text)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' VOZ konto for the F10 total.
            SQLParam.Value = "722554-08-1"
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@ProjectID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("PROJECTID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PartnerID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("PARTNERID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            SQLParam.Value = txtDok.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            SQLParam.Value = CDate(txtDatDok.Text)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DUGUJE", SqlDbType.Float)
            SQLParam.Value = FormatNumber(0, 2)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' T10 is credited as passed, sign included.
            SQLParam.Value = FormatNumber(T10, 2)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVDa", SqlDbType.Float)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVNe", SqlDbType.Float)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            SQLParam.Value = DT.Rows(0)("OPIS")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            SQLParam.Value = ""
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@TRANS", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("TRANSAKCIJA")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@IzvorID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("IZVORID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@UgovorID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("UgovorID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            SQLParam.Value = (DT.Rows(0)("OPIS"))
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@TrosakID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("TROSAKID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@AktivnostID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("AKTIVNOST")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@Knjizeno", SqlDbType.Bit)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@SOE", SqlDbType.Int)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@ObrJedID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("OBRJEDID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVPovrat", SqlDbType.Int)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            cmd.ExecuteNonQuery()
            cmd.Dispose()

        End If

        ' Controlled by T11 alone.
        If T11 <> 0 Then
            sqlstring = "GKMasterNew"

            Dim cmd As New SqlClient.SqlCommand(sqlstring, AppGetDB)
            cmd.CommandType = CommandType.StoredProcedure

            SQLParam = New SqlParameter("@ID", SqlDbType.Int)
            SQLParam.Direction = ParameterDirection.Output
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            SQLParam.Value = txtVN.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@NALOG", SqlDbType.Int)
            SQLParam.Value = txtNalog.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            SQLParam.Value = CDate(txtDatNalog.Text)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' VOZ konto for the F11 total.
            SQLParam.Value = "722554-08-2"
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@ProjectID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("PROJECTID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PartnerID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("PARTNERID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            SQLParam.Value = txtDok.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            SQLParam.Value = CDate(txtDatDok.Text)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DUGUJE", SqlDbType.Float)
            SQLParam.Value = FormatNumber(0, 2)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' T11 is credited as passed, sign included.
            SQLParam.Value = FormatNumber(T11, 2)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVDa", SqlDbType.Float)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVNe", SqlDbType.Float)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            SQLParam.Value = DT.Rows(0)("OPIS")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            SQLParam.Value = ""
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@TRANS", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("TRANSAKCIJA")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@IzvorID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("IZVORID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@UgovorID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("UgovorID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            SQLParam.Value = (DT.Rows(0)("OPIS"))
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@TrosakID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("TROSAKID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@AktivnostID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("AKTIVNOST")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@Knjizeno", SqlDbType.Bit)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@SOE", SqlDbType.Int)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@ObrJedID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("OBRJEDID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVPovrat", SqlDbType.Int)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            cmd.ExecuteNonQuery()
            cmd.Dispose()

        End If


        ' Saldo block. With totals of 100.00, 80.00 and 40.00, T12 is -20.00 and is still written,
        ' because only exactly 0 is skipped.
        If T12 <> 0 Then
            sqlstring = "GKMasterNew"

            Dim cmd As New SqlClient.SqlCommand(sqlstring, AppGetDB)
            cmd.CommandType = CommandType.StoredProcedure

            SQLParam = New SqlParameter("@ID", SqlDbType.Int)
            SQLParam.Direction = ParameterDirection.Output
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            SQLParam.Value = txtVN.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@NALOG", SqlDbType.Int)
            SQLParam.Value = txtNalog.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            SQLParam.Value = CDate(txtDatNalog.Text)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' VOZ konto for the saldo.
            SQLParam.Value = "722554-08-3"
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@ProjectID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("PROJECTID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PartnerID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("PARTNERID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            SQLParam.Value = txtDok.Text
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            SQLParam.Value = CDate(txtDatDok.Text)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@DUGUJE", SqlDbType.Float)
            SQLParam.Value = FormatNumber(0, 2)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' T12 is credited as passed, so the four VOZ credits add up to 0.
            SQLParam.Value = FormatNumber(T12, 2)
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVDa", SqlDbType.Float)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVNe", SqlDbType.Float)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            SQLParam.Value = DT.Rows(0)("OPIS")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            SQLParam.Value = ""
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@TRANS", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("TRANSAKCIJA")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@IzvorID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("IZVORID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@UgovorID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("UgovorID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            SQLParam.Value = (DT.Rows(0)("OPIS"))
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@TrosakID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("TROSAKID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@AktivnostID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("AKTIVNOST")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@Knjizeno", SqlDbType.Bit)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@SOE", SqlDbType.Int)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@ObrJedID", SqlDbType.Int)
            SQLParam.Value = DT.Rows(0)("OBRJEDID")
            cmd.Parameters.Add(SQLParam)

            SQLParam = New SqlParameter("@PDVPovrat", SqlDbType.Int)
            SQLParam.Value = 0
            cmd.Parameters.Add(SQLParam)

            ' Last call of the routine. Control then returns to Snimi_DT, which refreshes the
            ' lists and closes the dialog.
            cmd.ExecuteNonQuery()
            cmd.Dispose()

        End If


    End Sub


End Class
