''' <summary>
''' Windows form for entering one general-ledger document against a contract and expanding it into a
''' balanced set of journal lines, using the booking scheme picked in cboShema. Snimi is the entry
''' point. It validates the header fields, then reloads the contract's project, partner, source,
''' cost, activity, SOE, unit and advance/retention percentages into the private fields through
''' PostaviUgovorVarijable. It then calls one scheme routine, and each scheme routine calls _Snimi
''' once per line to run the GKMasterNew stored procedure. Code and contract lookups open shared
''' browse forms owned by this form. After a save, the journal list on GKDnevniForm is refreshed and
''' the new order is selected. Contract fields are then cleared, but the order type, number and date
''' are kept so further documents can go into the same order.
''' </summary>
Public Class GKSingleBEEP

    ''' <summary>
    ''' Contract-derived values that PostaviUgovorVarijable fills and _Snimi writes onto every
    ''' journal line. ClearUgovorVarijable zeroes them, and zero is also what they hold when no
    ''' contract row is found.
    ''' </summary>
    Private _ProjectID As Integer = 0
    Private _PartnerID As Integer = 0
    Private _IzvorID As Integer = 0
    Private _Trosak As Integer = 0
    Private _Aktivnost As Integer = 0
    Private _SOE As Integer = 0
    Private _ObrJed As Integer = 0

    ''' <summary>
    ''' Advance and retention shares of the contract, kept as percentages: the situation schemes
    ''' divide them by 100, so 20 means 20%.
    ''' </summary>
    Private _AvansPosto As Decimal = 0
    Private _RetencijaPosto As Decimal = 0

    ''' <summary>
    ''' Fills the scheme list before ClearFields so the combo already holds its placeholder item
    ''' when the empty form is first shown, then puts the cursor on the order-type code.
    ''' </summary>
    Private Sub GKSingleBEEP_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        PopulateCBOSheme()
        ClearFields()
        'Onemoguceni taststure
        lblVN.TabStop = False
        ' With these link labels and helper controls taken out of the tab order, Tab moves only
        ' through the editable boxes and the scheme combo.
        lbnVN.TabStop = False
        lblNalog.TabStop = False
        lblShema.TabStop = False
        lblUgovor.TabStop = False
        lblDuguje.TabStop = False
        lblPDVDa.TabStop = False
        lblPDVNe.TabStop = False
        lblOpisLoc.TabStop = False
        lblOpisEng.TabStop = False
        cmdCopy.TabStop = False
        cmdCopyDatum.TabStop = False
        chkPovrat.TabStop = False
        txtVN.Focus()
        txtVN.Select()
    End Sub

    ''' <summary>
    ''' Builds the booking-scheme list. Each item's ID equals its position (0 to 15), so Snimi can
    ''' branch on SelectedIndex alone. Items 1–7 are the base schemes, 8–11 the Opštine variants and
    ''' 12–15 the Klinički variants. Adding or reordering items means changing the Select Case in
    ''' Snimi to match.
    ''' </summary>
    Private Sub PopulateCBOSheme()
        ' Clearing first keeps the list from doubling if this is called again.
        cboShema.Items.Clear()
        Dim HolderSDTax As New clsComboHolder
        HolderSDTax.ID = CStr(0)
        ' Position 0 is a prompt, not a scheme; Snimi refuses to save while it is selected.
        HolderSDTax.Naziv = "<Odaberite Shemu za knjiženje>"
        cboShema.Items.Add(HolderSDTax)
        HolderSDTax = Nothing
        '-------------------------------------------------------------------------------------------------------------------------
        HolderSDTax = New clsComboHolder
        HolderSDTax.ID = CStr(1)
        HolderSDTax.Naziv = "1. AVANSNA FAKTURA"
        cboShema.Items.Add(HolderSDTax)
        HolderSDTax = Nothing

        HolderSDTax = New clsComboHolder
        HolderSDTax.ID = CStr(2)
        HolderSDTax.Naziv = "1. PRIVREMENA SITUACIJA"
        cboShema.Items.Add(HolderSDTax)
        HolderSDTax = Nothing

        HolderSDTax = New clsComboHolder
        HolderSDTax.ID = CStr(3)
        HolderSDTax.Naziv = "1. PLAĆANJE AVANSNE FAKTURE"
        cboShema.Items.Add(HolderSDTax)
        HolderSDTax = Nothing

        HolderSDTax = New clsComboHolder
        HolderSDTax.ID = CStr(4)
        HolderSDTax.Naziv = "1. PLAĆANJE PRIVREMENE SITUACIJE"
        cboShema.Items.Add(HolderSDTax)
        HolderSDTax = Nothing

        HolderSDTax = New clsComboHolder
        HolderSDTax.ID = CStr(5)
        HolderSDTax.Naziv = "1. AVANSNA GARANCIJA"
        cboShema.Items.Add(HolderSDTax)
        HolderSDTax = Nothing

        HolderSDTax = New clsComboHolder
        HolderSDTax.ID = CStr(6)
        HolderSDTax.Naziv = "1. PERFORMANS GARANCIJA"
        cboShema.Items.Add(HolderSDTax)
        HolderSDTax = Nothing

        HolderSDTax = New clsComboHolder
        HolderSDTax.ID = CStr(7)
        HolderSDTax.Naziv = "1. RJEŠENJE UIO O POVRATU PDV"
        cboShema.Items.Add(HolderSDTax)
        HolderSDTax = Nothing

        'OPŠTINE--------------------------------------------------------------------------------------------------------------------------
        HolderSDTax = New clsComboHolder
        HolderSDTax.ID = CStr(8)
        HolderSDTax.Naziv = "2. AVANSNA FAKTURA (Opštine)"
        cboShema.Items.Add(HolderSDTax)
        HolderSDTax = Nothing

        HolderSDTax = New clsComboHolder
        HolderSDTax.ID = CStr(9)
        HolderSDTax.Naziv = "2. PRIVREMENA SITUACIJA (Opštine)"
        cboShema.Items.Add(HolderSDTax)
        HolderSDTax = Nothing

        HolderSDTax = New clsComboHolder
        HolderSDTax.ID = CStr(10)
        HolderSDTax.Naziv = "2. PLAĆANJE AVANSNE FAKTURE (Opštine)"
        cboShema.Items.Add(HolderSDTax)
        HolderSDTax = Nothing

        HolderSDTax = New clsComboHolder
        HolderSDTax.ID = CStr(11)
        HolderSDTax.Naziv = "2. PLAĆANJE PRIVREMENE SITUACIJE (Opštine)"
        cboShema.Items.Add(HolderSDTax)
        HolderSDTax = Nothing

        'Klinički--------------------------------------------------------------------------------------------------------------------------
        HolderSDTax = New clsComboHolder
        HolderSDTax.ID = CStr(12)
        HolderSDTax.Naziv = "3. AVANSNA FAKTURA (Klinički)"
        cboShema.Items.Add(HolderSDTax)
        HolderSDTax = Nothing

        HolderSDTax = New clsComboHolder
        HolderSDTax.ID = CStr(13)
        HolderSDTax.Naziv = "3. PRIVREMENA SITUACIJA (Klinički)"
        cboShema.Items.Add(HolderSDTax)
        HolderSDTax = Nothing

        HolderSDTax = New clsComboHolder
        HolderSDTax.ID = CStr(14)
        HolderSDTax.Naziv = "3. PLAĆANJE AVANSNE FAKTURE (Klinički)"
        cboShema.Items.Add(HolderSDTax)
        HolderSDTax = Nothing

        HolderSDTax = New clsComboHolder
        HolderSDTax.ID = CStr(15)
        HolderSDTax.Naziv = "3. PLAĆANJE PRIVREMENE SITUACIJE (Klinički)"
        cboShema.Items.Add(HolderSDTax)
        HolderSDTax = Nothing

        'FINALIZACIJA------------------------------------------------------------------------------------------------------------------------------
        cboShema.SelectedIndex = 0
    End Sub


    ''' <summary>
    ''' Save button; all validation and posting happen in Snimi.
    ''' </summary>
    Private Sub cmdSave_Click(sender As System.Object, e As System.EventArgs) Handles cmdSave.Click
        Snimi()
    End Sub

    Private Sub cmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads everything about the contract in txtUgovor that the journal lines need, using four
    ''' queries in sequence. It returns True only when a funding source was found. An empty contract
    ''' box clears the fields and returns the initial False, so Snimi cannot post a document without
    ''' a contract.
    ''' </summary>
    Private Function PostaviUgovorVarijable() As Boolean
        PostaviUgovorVarijable = False

        Dim strSQL As String = ""
        Dim SqlCmd As SqlClient.SqlCommand

        If txtUgovor.Text <> "" Then
            Dim dtReader As SqlClient.SqlDataReader

            strSQL = "SELECT * FROM dbo.tblTenderi WHERE TenderID=@TenderID"

            SqlCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
            SqlCmd.CommandType = CommandType.Text
            SqlCmd.Parameters.AddWithValue("@TenderID", txtUgovor.Text)
            ' The reader is opened before the fields are cleared, so a TenderID with no row leaves
            ' every contract field at zero rather than at the previous contract's values.
            dtReader = SqlCmd.ExecuteReader

            ClearUgovorVarijable()

            ' Reads every returned row; if more than one row matched, the values from the last row
            ' are kept.
            While dtReader.Read
                _ProjectID = dtReader("ProjectID")
                _PartnerID = dtReader("PartnerID")
                _Trosak = dtReader("TrosakID")
                _Aktivnost = dtReader("AktivnostID")
                ' DefaultSOE goes through NullToNula, unlike the other columns, which are assigned
                ' straight from the reader.
                _SOE = NullToNula(dtReader("DefaultSOE"))
                _ObrJed = dtReader("ObrJedID")
            End While
            dtReader.Close()
            SqlCmd.Dispose()

            'POSTAVLJANJE IZVORA
            '-------------------------
            strSQL = "SELECT TOP 1 IzvorID FROM dbo.tblTenderiPosto WHERE Posto>0 AND TenderID=@TenderID ORDER BY POSTO DESC "

            ' Picks the source with the largest positive share for this contract. For example,
            ' shares of 60 and 40 give the source of the 60 row, and a contract whose only share
            ' is 0 gives no row.
            SqlCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
            SqlCmd.CommandType = CommandType.Text
            SqlCmd.Parameters.AddWithValue("@TenderID", txtUgovor.Text)
            dtReader = SqlCmd.ExecuteReader
            ' Reset before reading so that "no row" leaves the source at 0, which makes the
            ' function return False.
            _IzvorID = 0
            While dtReader.Read
                _IzvorID = CInt(NullToNula(dtReader("IzvorID")))
            End While
            dtReader.Close()
            SqlCmd.Dispose()

            'POSTAVLJANJE AVANSA I RETENCIJE
            '--------------------------------
            strSQL = "SELECT Broj FROM tblTipPodaci INNER JOIN tblTipDefinicije ON tblTipPodaci.TipID=tblTipDefinicije.TipID WHERE TipNazivLoc='Avans' AND TenderID=@TenderID"
            ' The advance percentage is read from the generic type/value tables by the local type
            ' name 'Avans'. A missing row is passed through NullToNula.
            SqlCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
            SqlCmd.CommandType = CommandType.Text
            SqlCmd.Parameters.AddWithValue("@TenderID", txtUgovor.Text)
            _AvansPosto = NullToNula(SqlCmd.ExecuteScalar)
            SqlCmd.Dispose()
            '-----------------
            strSQL = "SELECT Broj FROM tblTipPodaci INNER JOIN tblTipDefinicije ON tblTipPodaci.TipID=tblTipDefinicije.TipID WHERE (TipNazivLoc='Retencija' OR TipNazivLoc='Retenacija') AND TenderID=@TenderID"
            ' The retention percentage matches either of two spellings of the type name, so
            ' contracts stored under either one are picked up.
            SqlCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
            SqlCmd.CommandType = CommandType.Text
            SqlCmd.Parameters.AddWithValue("@TenderID", txtUgovor.Text)
            _RetencijaPosto = NullToNula(SqlCmd.ExecuteScalar)
            SqlCmd.Dispose()

            '-----------------
            'E OVO JE TEK NAJMANJE!!!!!!!!!!!
            If _IzvorID = 0 Then
                ' A missing source blocks posting even when the contract row itself was found.
                PostaviUgovorVarijable = False
            Else
                PostaviUgovorVarijable = True
            End If
        Else
            ' No contract entered: all contract fields go back to zero and the function keeps its
            ' False result.
            ClearUgovorVarijable()
        End If

    End Function

    ''' <summary>
    ''' Resets the contract state shared between PostaviUgovorVarijable and _Snimi, including both
    ''' percentages.
    ''' </summary>
    Private Sub ClearUgovorVarijable()
        _ProjectID = 0
        _PartnerID = 0
        _IzvorID = 0
        _Trosak = 0
        _Aktivnost = 0
        _SOE = 0
        _ObrJed = 0

        _AvansPosto = 0
        _RetencijaPosto = 0
    End Sub

    ''' <summary>
    ''' With isFull False (after a save), the order type, order number and order date are kept so
    ''' the next document lands in the same order. Everything tied to the document and contract is
    ''' emptied, and the amounts are reset to 0 with two decimals.
    ''' </summary>
    Private Sub ClearFields(Optional ByVal isFull As Boolean = True)
        ClearUgovorVarijable()
        If isFull = True Then
            lbnVN.Text = ""
            txtVN.Text = ""
            txtNalog.Text = ""
            txtDatNalog.Text = ""
        End If

        ' Contract, document and amount fields are always cleared, whether or not the order header
        ' is kept.
        lbnUgovor.Text = ""
        txtUgovor.Text = ""

        txtDok.Text = ""
        txtDatDok.Text = ""

        ' Amounts are reset to a formatted zero rather than an empty string, so the CDbl/CDec
        ' conversions in the scheme routines get a number.
        txtIznos.Text = FormatNumber(0, 2)
        txtPDVDa.Text = FormatNumber(0, 2)
        txtPDVNe.Text = FormatNumber(0, 2)

        txtOpisLoc.Text = ""
        txtOpisEng.Text = ""
    End Sub

    ''' <summary>
    ''' When focus leaves the order-type box, the code is looked up; its name is shown beside it, or
    ''' the browse list opens if the code is unknown.
    ''' </summary>
    Private Sub txtVN_Leave(sender As Object, e As System.EventArgs) Handles txtVN.Leave
        If txtVN.Text <> "" Then
            ' CheckVN returns the display name, and an empty result is treated as "code not
            ' found".
            lbnVN.Text = CheckVN(txtVN.Text)
            If lbnVN.Text = "" Then
                ' Opens the order-type browse so the user can pick a valid code instead of the one
                ' typed.
                Skakanje("VrsteNaloga_BEEP")
            End If
        Else
            lbnVN.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Same lookup pattern as the order-type box, but for contracts through CheckTender and the
    ''' contract browse.
    ''' </summary>
    Private Sub txtUgovor_Leave(sender As Object, e As System.EventArgs) Handles txtUgovor.Leave
        If txtUgovor.Text <> "" Then
            ' An empty name means the contract number was not found, and the contract browse is
            ' opened in response.
            lbnUgovor.Text = CheckTender(txtUgovor.Text, False)
            If lbnUgovor.Text = "" Then
                SkakanjeUgovori("GK_BEEP")
            End If
        Else
            lbnUgovor.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Opens the order-type browse with the wildcard filter, so all types are listed.
    ''' </summary>
    Private Sub lblVN_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblVN.LinkClicked
        Dim SubVN As String = ""
        SubVN = "%"
        Skakanje("VrsteNaloga_BEEP", SubVN)
    End Sub

    ''' <summary>
    ''' With no order type entered, control jumps to the contract box. Otherwise the next free order
    ''' number for that type and today's date are proposed, and the cursor moves to the order date.
    ''' </summary>
    Private Sub lblNalog_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblNalog.LinkClicked
        If txtVN.Text = "" Then
            DajPodatkeOdZadnjeStavke()
            txtUgovor.Focus()
        Else
            PredloziSljedeciBrojNaloga()
            txtDatNalog.Focus()
        End If
    End Sub

    Private Sub lblUgovor_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblUgovor.LinkClicked
        SkakanjeUgovori("GK_BEEP")
    End Sub

    ''' <summary>
    ''' Fills in the amount in local currency. Depending on the company setting UseAutoConvert, it
    ''' either opens the currency form for manual entry or converts in place with the stored rate.
    ''' Nothing happens when the amount box is empty.
    ''' </summary>
    Private Sub lblDuguje_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblDuguje.LinkClicked
        If txtIznos.Text <> "" Then
            If SinglesStuff.MojaFirma.UseAutoConvert = 0 Then
                Try
                    ' Closing first resets a currency form that may already be open; any error
                    ' from closing is ignored so the form can still be reopened.
                    ValuteForm.Close()
                Catch ex As Exception
                End Try
                ' The currency form is owned by this form and told who called it through
                ' SetPosiljalac.
                ValuteForm.Owner = Me
                ValuteForm.SetPosiljalac("GKSingle_BEEP")
                ValuteForm.Show()
                ValuteForm.BringToFront()
            Else
                Call AutoConvert()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Splits the VAT out of a gross amount with a 17% rate: VAT = gross − gross / 1.17. For
    ''' example, a gross of 117.00 gives 117 − 100 = 17.00. An empty amount is first set to 0, so
    ''' the result is 0.00.
    ''' </summary>
    Private Sub lblPDVDa_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblPDVDa.LinkClicked
        If txtIznos.Text = "" Then txtIznos.Text = FormatNumber(0, 2)
        ' CDbl of a non-numeric amount throws here; only the empty case is guarded above.
        txtPDVDa.Text = CDbl(txtIznos.Text) - (CDbl(txtIznos.Text) / 1.17)
        txtPDVDa.Text = FormatNumber(txtPDVDa.Text, 2)

        txtOpisLoc.Focus()
    End Sub

    Private Sub lblOpisLoc_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblOpisLoc.LinkClicked
        Skakanje("OpisiLoc_BEEP")
    End Sub

    Private Sub lblOpisEng_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblOpisEng.LinkClicked
        Skakanje("OpisiEng_BEEP")
    End Sub

    ''' <summary>
    ''' Converts the amount in place with the rate of the company's configured currency, read from
    ''' tblValute. If no currency is configured, or the rate found is 0 or missing, the amount is
    ''' only reformatted to two decimals. For example, 100 at a rate of 2 becomes 200.00.
    ''' </summary>
    Private Sub AutoConvert()
        Dim strSQL As String
        Dim SqlCmd As SqlClient.SqlCommand
        Dim SqlPar As SqlClient.SqlParameter
        Dim myIznos As Double = 0
        Dim Kurs As Double = 0

        myIznos = CDbl(txtIznos.Text)

        ' No configured currency means no lookup at all.
        If NullToPrazno(SinglesStuff.MojaFirma.CurrencyAutoConvert) <> "" Then
            '+++++++++++++++
            If txtDatDok.Text = "" Then
                ' Without a document date, the most recent rate for the currency is used.
                strSQL = "SELECT TOP 1 KURS FROM dbo.tblValute WHERE Valuta=@Valuta ORDER BY Datum DESC "
                SqlCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
                SqlCmd.CommandType = CommandType.Text
                SqlCmd.Parameters.AddWithValue("@Valuta", SinglesStuff.MojaFirma.CurrencyAutoConvert)
                Kurs = NullToNula(SqlCmd.ExecuteScalar)
                SqlCmd.Dispose()

                ' A zero rate leaves the amount unchanged instead of turning it into 0.
                If Kurs <> 0 Then
                    myIznos = myIznos * Kurs
                End If
            Else
                ' With a document date, the rate used is the latest one on or before that date, so
                ' a weekend date takes the last earlier rate.
                strSQL = "SELECT TOP 1 KURS FROM dbo.tblValute WHERE Valuta=@Valuta AND Datum<=@Datum ORDER BY Datum DESC "
                SqlCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
                SqlCmd.CommandType = CommandType.Text
                SqlCmd.Parameters.AddWithValue("@Valuta", SinglesStuff.MojaFirma.CurrencyAutoConvert)

                ' The date is sent as SmallDateTime, so txtDatDok must hold text that converts to
                ' a date.
                SqlPar = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
                SqlPar.Value = txtDatDok.Text
                SqlCmd.Parameters.Add(SqlPar)

                Kurs = NullToNula(SqlCmd.ExecuteScalar)
                SqlCmd.Dispose()

                If Kurs <> 0 Then
                    myIznos = myIznos * Kurs
                End If
            End If

        End If
        '----------------------------------
        txtIznos.Text = FormatNumber(myIznos, 2)
    End Sub

    ''' <summary>
    ''' Shared way of opening the generic browse form. It closes any open instance (ignoring
    ''' errors), makes this form its owner, and passes a sender key and filter so the browse knows
    ''' which list to show and which form called it.
    ''' </summary>
    Private Sub Skakanje(ByVal Posiljalac As String, Optional ByVal DodFilter As String = "%", Optional ByVal DodFilterProject As String = "%")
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
    ''' Same pattern as Skakanje, but for the contract browse, which takes only the sender key.
    ''' </summary>
    Private Sub SkakanjeUgovori(ByVal Posiljalac As String)
        Try
            BrowseTenderi.Close()
        Catch ex As Exception
        End Try
        BrowseTenderi.Owner = Me
        BrowseTenderi.SetPosiljalac(Posiljalac)
        BrowseTenderi.Show()
        BrowseTenderi.BringToFront()
    End Sub

    Friend Sub DajPodatkeOdZadnjeStavke()
        If GKDnevniForm.LV.SelectedItems.Count <> 0 Then
        End If
    End Sub

    ''' <summary>
    ''' Proposes the next order number for the entered order type as the highest stored NALOG plus
    ''' one. For example, a maximum of 41 gives 42; a type with no orders gives a NULL maximum, read
    ''' as 0, and so proposes 1.
    ''' </summary>
    Private Sub PredloziSljedeciBrojNaloga()
        Dim strSQL As String = ""
        Dim dtReader As SqlClient.SqlDataReader
        Dim SqlCmd As SqlClient.SqlCommand

        strSQL = "SELECT MAX(NALOG) AS MMAX FROM dbo.tblGKMaster WHERE VNID=@VNID"

        Dim LastNalog As Integer = 0

        SqlCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        SqlCmd.CommandType = CommandType.Text
        SqlCmd.Parameters.AddWithValue("@VNID", txtVN.Text)
        dtReader = SqlCmd.ExecuteReader
        SqlCmd.Dispose()

        While dtReader.Read
            LastNalog = NullToNula(dtReader(0))
        End While
        dtReader.Close()

        LastNalog = LastNalog + 1
        txtNalog.Text = CStr(LastNalog)

        ' The order date is set to today in the short date format.
        txtDatNalog.Text = FormatDateTime(Now, 2)
    End Sub

    ''' <summary>
    ''' Copies the order date into the document date only when the document date is still empty, so
    ''' an entered date is never overwritten. It then moves to the amount with its text selected for
    ''' typing.
    ''' </summary>
    Private Sub cmdCopyDatum_Click(sender As System.Object, e As System.EventArgs) Handles cmdCopyDatum.Click
        If txtDatDok.Text = "" Then
            If txtDatNalog.Text <> "" Then
                txtDatDok.Text = txtDatNalog.Text
            End If
        End If
        txtIznos.Focus()
        txtIznos.SelectAll()
    End Sub

    ''' <summary>
    ''' Copies the local description into the English one.
    ''' </summary>
    Private Sub cmdCopy_Click(sender As System.Object, e As System.EventArgs) Handles cmdCopy.Click
        txtOpisEng.Text = txtOpisLoc.Text
    End Sub

    ''' <summary>
    ''' Posting sequence: default the empty amounts, check the required header fields, reload the
    ''' contract, run the chosen scheme's lines, then refresh the journal list and prepare for the
    ''' next document. Each step stops with a message before anything is written, unless the
    ''' previous steps passed.
    ''' </summary>
    Private Sub Snimi()
        ' Empty amounts become 0.00 so the CDec/CDbl calls in the scheme routines and in _Snimi do
        ' not fail on an empty string.
        If txtIznos.Text = "" Then txtIznos.Text = FormatNumber(0, 2)
        If txtPDVDa.Text = "" Then txtPDVDa.Text = FormatNumber(0, 2)
        If txtPDVNe.Text = "" Then txtPDVNe.Text = FormatNumber(0, 2)
        ' The English description defaults to "-" rather than staying empty.
        If txtOpisEng.Text = "" Then txtOpisEng.Text = "-"

        Dim myMsg As String = ""

        ' Each missing field adds that field's label text to one message, so the user sees every
        ' missing field at once; MME wraps the collected text for display.
        If txtVN.Text = "" Then myMsg = myMsg & MM(lblVN.Text)
        If txtNalog.Text = "" Then myMsg = myMsg & MM(lblNalog.Text)
        If txtDatNalog.Text = "" Then myMsg = myMsg & MM(lblNalog.Text)
        If txtDok.Text = "" Then myMsg = myMsg & MM(lblDok.Text)
        If txtDatDok.Text = "" Then myMsg = myMsg & MM(lblDok.Text)

        ' Nothing has been written yet at this point, so leaving here leaves the ledger unchanged.
        If myMsg <> "" Then
            MsgBox(MME(myMsg))
            Exit Sub
        End If
        '===================================================================================
        'Vracanje IzvorID varijable
        '===================================================================================
        If PostaviUgovorVarijable() = False Then
            ' Reached both when the contract box is empty and when the contract has no source with
            ' a positive share.
            MsgBox("Izvor nije postavljen za ovaj ugovor. Knjiženje nije moguće.")
            Exit Sub

        End If
        '===================================================================================
        'SHEMA ZA KNJIZENJE
        '===================================================================================
        Select Case CInt(cboShema.SelectedIndex)
            ' The position in cboShema selects the scheme; position 0 is the prompt item, so
            ' nothing is posted.
            Case CInt(0)
                MsgBox("Niste odabrali Shemu za knjiženje")
                Exit Sub
            ' Each scheme routine reads the amount and VAT boxes itself and calls _Snimi once per
            ' journal line; the lines are written one by one as separate procedure calls.
            Case CInt(1)    '01. AVANSNA FAKTURA
                AVANSNA_FAKTURA()
            Case CInt(2)    '02. PRIVREMENA SITUACIJA
                PRIVREMENA_SITUACIJA()
            Case CInt(3)    '03. PLACANJE AVANSNE FAKTURE
                PLACANJE_AVANSNE_FAKTURE()
            Case CInt(4)    '04. PLACANJE PRIVREMENE SITUACIJE
                PLACANJE_PRIVREMENE_SITUACIJE()
            Case CInt(5)    '05. AVANSNA GARANCIJA
                AVANSNA_GARANCIJA()
            Case CInt(6)    '06. PERFORMANS GARANCIJA
                PERFORMANS_GARANCIJA()
            Case CInt(7)    '07. RJESENJE UIO O POVRATU PDV
                RJESENJE_UIO_POVRAT_PDV()
            Case CInt(8)
                AVANSNA_FAKTURA_OPSTINE()
            Case CInt(9)
                PRIVREMENA_SITUACIJA_OPSTINE()
            Case CInt(10)
                PLACANJE_AVANSNE_FAKTURE_OPSTINE()
            Case CInt(11)
                PLACANJE_PRIVREMENE_SITUACIJE_OPSTINE()
            Case CInt(12)
                AVANSNA_FAKTURA_KLINICKI()
            Case CInt(13)
                PRIVREMENA_SITUACIJA_KLINICKI()
            Case CInt(14)
                PLACANJE_AVANSNE_FAKTURE_KLINICKI()
            Case CInt(15)
                PLACANJE_PRIVREMENE_SITUACIJE_KLINICKI()
        End Select

        '-------------------
        GKDnevniForm.PopulateLB()
        ' After the list is reloaded, the loop finds the row whose first column is the order type
        ' and whose second column is the order number, then selects it and scrolls it into view.
        ' The search ends at the first match.
        Dim BrojStavki As Integer = GKDnevniForm.LB.Items.Count - 1
        Dim j As Integer = 0
        For j = 0 To BrojStavki
            If GKDnevniForm.LB.Items(j).Text = txtVN.Text And GKDnevniForm.LB.Items(j).SubItems(1).Text = txtNalog.Text Then
                GKDnevniForm.LB.Items(j).Selected = True
                GKDnevniForm.LB.Items(j).Focused = True
                GKDnevniForm.LB.Items(j).EnsureVisible()
                Exit For
            End If
        Next
        ' Plays the "STAVKA" sound to signal that the document was posted.
        Sviraj("STAVKA")
        ' Keeps the order header so consecutive documents share the order number, and returns the
        ' cursor to the scheme list.
        ClearFields(False)
        cboShema.Focus()
    End Sub

    ''' <summary>
    ''' Writes one journal line through the GKMasterNew stored procedure. Account, debit, credit and
    ''' transaction code come from the caller; the header, document, VAT, descriptions and contract
    ''' fields come from the form and the fields that PostaviUgovorVarijable just loaded.
    ''' ForcePartnerID and ForceOpis override the contract partner and the local description only
    ''' when they are non-zero or non-empty.
    ''' </summary>
    Private Sub _Snimi(ByVal Konto As String, ByVal Duguje As Decimal, ByVal Potrazuje As Decimal, _
                       ByVal Transakcija As Integer, Optional ByVal ForcePartnerID As Integer = 0, _
                       Optional ByVal ForceOpis As String = "")
        Dim strSQL As String = ""
        Dim SqlCmd As SqlClient.SqlCommand
        Dim SqlPar As SqlClient.SqlParameter

        strSQL = "GKMasterNew"
        SqlCmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        SqlCmd.CommandType = CommandType.StoredProcedure

        ' @ID is declared as an output parameter as the procedure requires; its value is not read
        ' after execution.
        SqlPar = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
        SqlPar.Direction = ParameterDirection.Output
        SqlCmd.Parameters.Add(SqlPar)

        SqlPar = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
        SqlPar.Value = txtVN.Text
        SqlCmd.Parameters.Add(SqlPar)

        ' The order number is passed as text into an Int parameter, so it must be numeric.
        SqlPar = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
        SqlPar.Value = txtNalog.Text
        SqlCmd.Parameters.Add(SqlPar)

        SqlPar = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
        ' CDate throws on an unparsable order date, and the same holds for the document date
        ' below; Snimi checks only that they are not empty.
        SqlPar.Value = CDate(txtDatNalog.Text)
        SqlCmd.Parameters.Add(SqlPar)

        SqlPar = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
        SqlPar.Value = Konto
        SqlCmd.Parameters.Add(SqlPar)

        SqlPar = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
        SqlPar.Value = _ProjectID
        SqlCmd.Parameters.Add(SqlPar)

        SqlPar = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
        ' Zero means "use the contract's partner", so a real partner ID of 0 cannot be forced.
        If ForcePartnerID = 0 Then
            SqlPar.Value = _PartnerID
        Else
            SqlPar.Value = ForcePartnerID
        End If

        SqlCmd.Parameters.Add(SqlPar)

        SqlPar = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
        SqlPar.Value = txtDok.Text
        SqlCmd.Parameters.Add(SqlPar)

        SqlPar = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
        SqlPar.Value = CDate(txtDatDok.Text)
        SqlCmd.Parameters.Add(SqlPar)

        SqlPar = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
        ' Amounts are rounded to two decimals by FormatNumber before being sent as Float. For
        ' example, 12.345 goes out as 12.35 (the value is Decimal, so the midpoint rounds away
        ' from zero).
        SqlPar.Value = FormatNumber(Duguje, 2)
        SqlCmd.Parameters.Add(SqlPar)

        SqlPar = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
        SqlPar.Value = FormatNumber(Potrazuje, 2)
        SqlCmd.Parameters.Add(SqlPar)

        ' Both VAT boxes are copied onto every line of the document, not only onto the VAT lines.
        SqlPar = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
        SqlPar.Value = FormatNumber(CDbl(txtPDVDa.Text), 2)
        SqlCmd.Parameters.Add(SqlPar)

        SqlPar = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
        SqlPar.Value = FormatNumber(CDbl(txtPDVNe.Text), 2)
        SqlCmd.Parameters.Add(SqlPar)

        SqlPar = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
        ' An empty ForceOpis means the line takes the local description from the form.
        If ForceOpis = "" Then
            SqlPar.Value = txtOpisLoc.Text
        Else
            SqlPar.Value = ForceOpis
        End If

        SqlCmd.Parameters.Add(SqlPar)

        ' No counter-account is sent; the balancing side is written as separate lines by the
        ' scheme routines.
        SqlPar = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
        SqlPar.Value = ""
        SqlCmd.Parameters.Add(SqlPar)

        ' Transaction code: the scheme routines pass 5 on the credit lines to 121212 and 392114
        ' and 0 on all other lines.
        SqlPar = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
        SqlPar.Value = Transakcija
        SqlCmd.Parameters.Add(SqlPar)

        SqlPar = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
        SqlPar.Value = _IzvorID
        SqlCmd.Parameters.Add(SqlPar)

        ' An empty contract box is sent as 0; otherwise the contract number text goes into the Int
        ' parameter.
        SqlPar = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
        If txtUgovor.Text = "" Then
            SqlPar.Value = 0
        Else
            SqlPar.Value = txtUgovor.Text
        End If

        SqlCmd.Parameters.Add(SqlPar)

        SqlPar = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
        SqlPar.Value = txtOpisEng.Text
        SqlCmd.Parameters.Add(SqlPar)

        SqlPar = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
        SqlPar.Value = _Trosak
        SqlCmd.Parameters.Add(SqlPar)

        SqlPar = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
        SqlPar.Value = _Aktivnost
        SqlCmd.Parameters.Add(SqlPar)

        ' New lines are always written with Knjizeno = 0.
        SqlPar = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
        SqlPar.Value = 0    'DEFAULT
        SqlCmd.Parameters.Add(SqlPar)

        SqlPar = New SqlClient.SqlParameter("@SOE", SqlDbType.Int)
        SqlPar.Value = _SOE
        SqlCmd.Parameters.Add(SqlPar)

        SqlPar = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Int)
        SqlPar.Value = _ObrJed
        SqlCmd.Parameters.Add(SqlPar)

        ' The VAT-refund check box is turned into 0/1 and stored on every line.
        SqlPar = New SqlClient.SqlParameter("@PDVPovrat", SqlDbType.Int)
        If chkPovrat.Checked = False Then
            SqlPar.Value = 0
        Else
            SqlPar.Value = 1
        End If
        SqlCmd.Parameters.Add(SqlPar)

        ' Each line is committed by its own call, with no transaction spanning the lines of one
        ' document.
        SqlCmd.ExecuteNonQuery()
        SqlCmd.Dispose()
    End Sub

    ''' <summary>
    ''' Advance invoice. The net price and VAT are debited and the gross is credited to 223199. When
    ''' there is VAT, an equal pair of 631112 debit and 639999 credit is added. For example, gross
    ''' 117 and VAT 17 post 127119 D 100, 123713 D 17, 223199 C 117, 631112 D 17, 639999 C 17, and
    ''' both sides total 134.
    ''' </summary>
    Private Sub AVANSNA_FAKTURA()
        Dim UkupnoFa As Decimal = CDec(txtIznos.Text)
        Dim UkupnoPDV17 As Decimal = CDec(txtPDVDa.Text)

        ' The net price is the gross amount minus the VAT box, so the VAT has to be filled in
        ' first (for example through the VAT link).
        Dim UkupnaCijenaFa As Decimal = UkupnoFa - UkupnoPDV17

        '127119 AVANSI - DOBAVLJACI U ZEMLJI - PDV 17%
        _Snimi("127119", UkupnaCijenaFa, 0, 0)
        '--------------------------------------

        If UkupnoPDV17 <> 0 Then
            '123713 KUPCI U ZEMLJI - PDV 17 %
            _Snimi("123713", UkupnoPDV17, 0, 0)
        End If
        '223199 OSTALE OBAVEZE PO AVANSNIM FAKTURAMA - BRUTO
        _Snimi("223199", 0, UkupnoFa, 0)
        '---------------------------------------------------

        '631112 TROSAK AMORTIZACIJE
        If UkupnoPDV17 <> 0 Then
            ' This debit and the 639999 credit below always carry the same VAT amount, so the pair
            ' leaves the document balanced.
            _Snimi("631112", UkupnoPDV17, 0, 0)
        End If

        '639999 SPECIFICNI ODLICCI
        If UkupnoPDV17 <> 0 Then
            _Snimi("639999", 0, UkupnoPDV17, 0)
        End If
        '-----------------------

    End Sub

    ''' <summary>
    ''' Interim situation. The net and VAT are debited, and the credit is split into net minus
    ''' retention, VAT, and retention. Advance deferral pairs and a revenue pair follow. For
    ''' example, gross 1170, VAT 170, 10% retention and 20% advance give 014112 D 1000, 123711 D
    ''' 170, 223111 C 900, 223111 C 170, 2231112 C 100, then 223111 D 200/127119 C 200, 223111 D
    ''' 34/123711 C 34, 511123 D/519999 C 1000, 631112 D/639999 C 136.
    ''' </summary>
    Private Sub PRIVREMENA_SITUACIJA()
        Dim UkupnoFa As Decimal = CDec(txtIznos.Text)
        Dim UkupnoPDV17 As Decimal = CDec(txtPDVDa.Text)

        Dim UkupnaCijenaFa As Decimal = UkupnoFa - UkupnoPDV17

        Dim Avans As Decimal = 0
        Dim PDVAvans As Decimal = 0
        Dim RetencijaBezPDV17 As Decimal = 0
        ' The retention is the contract percentage of the net price, passed through FMDec with 2
        ' decimals. With a 0% retention, 2231112 is still written with 0 and the first 223111
        ' credit takes the whole net.
        RetencijaBezPDV17 = FMDec((UkupnaCijenaFa * _RetencijaPosto) / 100, 2)

        '-----------------------------------------------------------------------------------------------------------------------------------
        '-----------------------------------------------------------------------------------------------------------------------------------
        '-----------------------------------------------------------------------------------------------------------------------------------

        '014112 RETENCIJA ZA IZVODJENJE RADOVA
        '-------------------------------------
        _Snimi("014112", UkupnaCijenaFa, 0, 0)

        '123711 VECI DIO PDV-A
        '----------------------
        If UkupnoPDV17 <> 0 Then
            _Snimi("123711", UkupnoPDV17, 0, 0)
        End If

        '223111 PREPLACENI POREZ NA DODATU VRIJEDNOST - KUPCI U ZEMLJI
        '-------------------------------------------------------------
        '223111 - RETENCIJA
        _Snimi("223111", 0, UkupnaCijenaFa - RetencijaBezPDV17, 0)

        '223111 - RETENCIJA PDV
        _Snimi("223111", 0, UkupnoPDV17, 0)

        '2231112 PDV RETENCIJA
        _Snimi("2231112", 0, RetencijaBezPDV17, 0)

        '-----------------------------------------------------------------------------------------------------------------------------------
        '-----------------------------------------------------------------------------------------------------------------------------------
        '-----------------------------------------------------------------------------------------------------------------------------------

        'RAZGRANICAVANJA----------------------------------------------------------
        Avans = FMDec((UkupnaCijenaFa * _AvansPosto) / 100, 2)
        ' The advance share of the VAT uses the same percentage as the net advance, for example
        ' 20% of 170 = 34.
        PDVAvans = FMDec((UkupnoPDV17 * _AvansPosto) / 100, 2)

        ' The advance pair is skipped when the contract has no advance percentage or the net is
        ' zero.
        If Avans <> 0 Then
            '-- 1 --------------------------------------------------------------------------
            '223111 PREPLACENI POREZ NA DODATU VRIJEDNOST - KUPCI U ZEMLJI---13331 DUG NA DUGO-------------------
            _Snimi("223111", Avans, 0, 0)
            '127119 AVANSI - DOBAVLJACI U ZEMLJI - PDV 17% -------130111 KREDIT--------------------------------------
            _Snimi("127119", 0, Avans, 0)
            '------------------------------------------------------------------------------------------------------
        End If

        ' Skipped independently of the net advance, so a document without VAT posts no VAT-advance
        ' pair.
        If PDVAvans <> 0 Then
            '-- 2 --------------------------------------------------------------------------
            '223111 PREPLACENI POREZ NA DODATU VRIJEDNOST - KUPCI U ZEMLJI---13331 DUG NA DUGO-------------------
            _Snimi("223111", PDVAvans, 0, 0)
            '123711 VECI DIO PDV-A-------------------------------------------------------123713 KREDIT--------------------------------------
            _Snimi("123711", 0, PDVAvans, 0)
            '------------------------------------------------------------------------------------------------------
        End If

        '-- 3 --------------------------------------------------------------------------
        '511123 PRIHODI OD PROJEKTA RURALNOG RAZVOJA - FAKTURISANI---77911 KREDIT  
        '519999 OSTALI POSLOVNI PRIHODI U ZEMLJI - BRUTO - 9101 KREDIT
        _Snimi("511123", UkupnaCijenaFa, 0, 0)
        ' The revenue pair always carries the full net price, so it balances on its own.
        _Snimi("519999", 0, UkupnaCijenaFa, 0)
        '-- 4 --------------------------------------------------------------------------
        '--------------------------------------------------------------------------------
        'TROSAK AMORTIZACIJE  - 395 DUG
        '--------------------------------------------------------------------------------
        _Snimi("631112", UkupnoPDV17 - PDVAvans, 0, 0)
        'SPECIFICNI ODLICCI - 970 KREDIT
        '--------------------------------------------------------------------------------
        _Snimi("639999", 0, UkupnoPDV17 - PDVAvans, 0)

    End Sub

    ''' <summary>
    ''' Payment of an advance invoice. The gross moves from 223199 to 121212 with transaction code 5
    ''' on the credit. When there is VAT, an equal 123711 debit and 123713 credit follow. For
    ''' example, gross 117 with VAT 17 posts 223199 D 117, 121212 C 117, 123711 D 17, 123713 C 17.
    ''' </summary>
    Private Sub PLACANJE_AVANSNE_FAKTURE()
        ' Avans + PDV17%
        Dim UkupnoFa As Decimal = CDec(txtIznos.Text)
        Dim UkupnoPDV17 As Decimal = CDec(txtPDVDa.Text)

        Dim UkupnaCijenaFa As Decimal = UkupnoFa - UkupnoPDV17

        _Snimi("223199", UkupnoFa, 0, 0)
        _Snimi("121212", 0, UkupnoFa, 5)    '3012 DOBAVLJACI U ZEMLJI - BRUTO - 120101 DUG OVO JE TREBALO DA JE UKUPNO SA PDV


        '123711 VECI DIO PDV-a - DUG                13111
        '123713 KUPCI U ZEMLJI - PDV 17% - KREDIT   13133
        '-------------------------------------------------
        If UkupnoPDV17 <> 0 Then
            ' Both VAT lines are written together or not at all, so the pair always balances.
            _Snimi("123711", UkupnoPDV17, 0, 0)
            _Snimi("123713", 0, UkupnoPDV17, 0)
        End If
    End Sub

    ''' <summary>
    ''' Payment of an interim situation: one balanced pair for the gross amount, 223111 debit and
    ''' 121212 credit with transaction code 5. The VAT box is not used for any line here.
    ''' </summary>
    Private Sub PLACANJE_PRIVREMENE_SITUACIJE()
        ' Avans + PDV17%
        Dim UkupnoFa As Decimal = CDec(txtIznos.Text)
        Dim UkupnoPDV17 As Decimal = CDec(txtPDVDa.Text)

        Dim UkupnaCijenaFa As Decimal = UkupnoFa - UkupnoPDV17

        ' 1 223111 PREPLACENI POREZ NA DODATU VRIJEDNOST - KUPCI U ZEMLJI - DUG - 133
        ' 2 121212 DOBAVLJACI U ZEMLJI - BRUTO - OBAVEZE PO ... - KREDIT - 301
        '---------------------------------------------------------------------------
        _Snimi("223111", UkupnoFa, 0, 0)
        _Snimi("121212", 0, UkupnoFa, 5)
    End Sub

    ''' <summary>
    ''' Advance guarantee: the entered amount is debited to 391114 and credited to 392114 with
    ''' transaction code 5; the VAT box plays no part.
    ''' </summary>
    Private Sub AVANSNA_GARANCIJA()
        Dim UkupnoFa As Decimal = CDec(txtIznos.Text)
        Dim UkupnoPDV17 As Decimal = CDec(txtPDVDa.Text)

        Dim UkupnaCijenaFa As Decimal = UkupnoFa - UkupnoPDV17

        ' 1 391114 DATE GARANCIJE U ZEMLJI REALNE - DUG 732911
        ' 2 392114 PRIMLJENE GARANCIJE U ZEMLJI REALNE - KREDIT 650211
        '-------------------------------------------------------------
        _Snimi("391114", UkupnoFa, 0, 0)
        _Snimi("392114", 0, UkupnoFa, 5)
    End Sub

    ''' <summary>
    ''' Performance guarantee. It posts the same pair of accounts and the same transaction code as
    ''' the advance guarantee, so the two schemes differ in the ledger only by the chosen scheme and
    ''' description.
    ''' </summary>
    Private Sub PERFORMANS_GARANCIJA()
        Dim UkupnoFa As Decimal = CDec(txtIznos.Text)
        Dim UkupnoPDV17 As Decimal = CDec(txtPDVDa.Text)

        Dim UkupnaCijenaFa As Decimal = UkupnoFa - UkupnoPDV17

        ' 1 391114 DATE GARANCIJE U ZEMLJI REALNE - DUG 732923
        ' 2 392114 PRIMLJENE GARANCIJE U ZEMLJI REALNE - KREDIT 650221
        '-------------------------------------------------------------
        _Snimi("391114", UkupnoFa, 0, 0)
        _Snimi("392114", 0, UkupnoFa, 5)
    End Sub

    ''' <summary>
    ''' VAT refund decision. The gross amount is posted 123719 debit and 123711 credit only while
    ''' chkPovrat is ticked. Otherwise no line is written, but Snimi still refreshes the list and
    ''' clears the fields.
    ''' </summary>
    Private Sub RJESENJE_UIO_POVRAT_PDV()
        Dim UkupnoFa As Decimal = CDec(txtIznos.Text)
        Dim UkupnoPDV17 As Decimal = CDec(txtPDVDa.Text)

        Dim UkupnaCijenaFa As Decimal = UkupnoFa - UkupnoPDV17
        ' The same check box also sets @PDVPovrat to 1 on the lines that are written.
        If chkPovrat.Checked = True Then
            ' 1 123719 OSTALE POTRAZIVANJE OD PDV - DUG
            ' 2 123711 VECI DIO PDV - KREDIT
            '-------------------------------------------------------------
            _Snimi("123719", UkupnoFa, 0, 0)
            _Snimi("123711", 0, UkupnoFa, 0)
        End If
    End Sub

    ''' <summary>
    ''' Opštine advance invoice; it posts the same accounts and amounts as the base advance-invoice
    ''' scheme.
    ''' </summary>
    Private Sub AVANSNA_FAKTURA_OPSTINE()
        Dim UkupnoFa As Decimal = CDec(txtIznos.Text)
        Dim UkupnoPDV17 As Decimal = CDec(txtPDVDa.Text)

        Dim UkupnaCijenaFa As Decimal = UkupnoFa - UkupnoPDV17

        '127119 AVANSI - DOBAVLJACI U ZEMLJI - PDV 17%
        _Snimi("127119", UkupnaCijenaFa, 0, 0)
        '--------------------------------------

        If UkupnoPDV17 <> 0 Then
            '123713 KUPCI U ZEMLJI - PDV 17 %
            _Snimi("123713", UkupnoPDV17, 0, 0)
        End If
        '223199 OSTALE OBAVEZE PO AVANSNIM FAKTURAMA - BRUTO
        _Snimi("223199", 0, UkupnoFa, 0)
        '---------------------------------------------------

        '631112 TROSAK AMORTIZACIJE
        If UkupnoPDV17 <> 0 Then
            _Snimi("631112", UkupnoPDV17, 0, 0)
        End If

        '639999 SPECIFICNI ODLICCI
        If UkupnoPDV17 <> 0 Then
            _Snimi("639999", 0, UkupnoPDV17, 0)
        End If
        '-----------------------
    End Sub

    ''' <summary>
    ''' Opštine interim situation. The net goes to 487311 instead of 014112, and no 511123/519999
    ''' revenue pair is written. The retention split and deferral pairs match the base scheme, so
    ''' gross 1170 with VAT 170 debits 487311 with 1000.
    ''' </summary>
    Private Sub PRIVREMENA_SITUACIJA_OPSTINE()
        Dim UkupnoFa As Decimal = CDec(txtIznos.Text)
        Dim UkupnoPDV17 As Decimal = CDec(txtPDVDa.Text)

        Dim UkupnaCijenaFa As Decimal = UkupnoFa - UkupnoPDV17

        Dim Avans As Decimal = 0
        Dim PDVAvans As Decimal = 0
        Dim RetencijaBezPDV17 As Decimal = 0
        ' Retention here is also the contract percentage of the net price, for example 10% of 1000
        ' = 100 credited to 2231112.
        RetencijaBezPDV17 = FMDec((UkupnaCijenaFa * _RetencijaPosto) / 100, 2)

        '-----------------------------
        ' 1 - KOMBINACIJA
        ' 0008	0	1	48731	UGOVORI O IZVODJENJU RADOVA (velika oprema i kapitalno odrzavanje)			
        ' 3 - KONTO
        '---------------------------------
        _Snimi("487311", UkupnaCijenaFa, 0, 0)

        '---------------------------------
        ' 3 - KONTO
        ' 123711 VEĆI DIO PDV-A	123711
        '---------------------------------
        If UkupnoPDV17 <> 0 Then
            _Snimi("123711", UkupnoPDV17, 0, 0)
        End If

        '-------------------------------------------------------------------------------------
        ' 3 - KONTO
        ' 223111 PREPLACENI POREZ NA DODATU VRIJEDNOST - KUPCI U ZEMLJI	22311 1
        ' 223111 PREPLACENI POREZ NA DODATU VRIJEDNOST - KUPCI U ZEMLJI	22311 1
        ' 0	2231112 PDV RETENCIJA	2231112
        '  Retencija = UkupnaCijenaFa*RetencijaPosto/100
        '--------------------------------------------------------------------------------------
        '223111 - RETENCIJA
        _Snimi("223111", 0, UkupnaCijenaFa - RetencijaBezPDV17, 0)

        '223111 - RETENCIJA PDV
        _Snimi("223111", 0, UkupnoPDV17, 0)

        '2231112 PDV RETENCIJA
        _Snimi("2231112", 0, RetencijaBezPDV17, 0)

        '------------------------------------------------------------------------------------------------------
        '------------------------------------------------------------------------------------------------------
        '------------------------------------------------------------------------------------------------------

        'RAZGRANICAVANJA----------------------------------------------------------
        Avans = FMDec((UkupnaCijenaFa * _AvansPosto) / 100, 2)
        ' As in the base scheme, 631112/639999 below receive the VAT minus this advance share, for
        ' example 170 − 34 = 136.
        PDVAvans = FMDec((UkupnoPDV17 * _AvansPosto) / 100, 2)

        If Avans <> 0 Then
            '-- 1 --------------------------------------------------------------------------
            '223111 PREPLACENI POREZ NA DODATU VRIJEDNOST - KUPCI U ZEMLJI---13331 DUG NA DUGO-------------------
            _Snimi("223111", Avans, 0, 0)
            '127119 AVANSI - DOBAVLJACI U ZEMLJI - PDV 17% -------130111 KREDIT--------------------------------------
            _Snimi("127119", 0, Avans, 0)
            '------------------------------------------------------------------------------------------------------
        End If

        If PDVAvans <> 0 Then
            '-- 2 --------------------------------------------------------------------------
            '223111 PREPLACENI POREZ NA DODATU VRIJEDNOST - KUPCI U ZEMLJI---13331 DUG NA DUGO-------------------
            _Snimi("223111", PDVAvans, 0, 0)
            '123711 VECI DIO PDV-A-------------------------------------------------------123713 KREDIT--------------------------------------
            _Snimi("123711", 0, PDVAvans, 0)
            '------------------------------------------------------------------------------------------------------
        End If

        '-- 3 --------------------------------------------------------------------------
        '--------------------------------------------------------------------------------
        'TROSAK AMORTIZACIJE  - 395 DUG
        '--------------------------------------------------------------------------------
        _Snimi("631112", UkupnoPDV17 - PDVAvans, 0, 0)
        'SPECIFICNI ODLICCI - 970 KREDIT
        '--------------------------------------------------------------------------------
        _Snimi("639999", 0, UkupnoPDV17 - PDVAvans, 0)
    End Sub

    ''' <summary>
    ''' Opštine advance-invoice payment; it posts the same lines and transaction code as the base
    ''' payment scheme.
    ''' </summary>
    Private Sub PLACANJE_AVANSNE_FAKTURE_OPSTINE()
        ' Avans + PDV17%
        Dim UkupnoFa As Decimal = CDec(txtIznos.Text)
        Dim UkupnoPDV17 As Decimal = CDec(txtPDVDa.Text)

        Dim UkupnaCijenaFa As Decimal = UkupnoFa - UkupnoPDV17

        _Snimi("223199", UkupnoFa, 0, 0)
        _Snimi("121212", 0, UkupnoFa, 5)    '3012 DOBAVLJACI U ZEMLJI - BRUTO - 120101 DUG OVO JE TREBALO DA JE UKUPNO SA PDV


        '123711 VECI DIO PDV-a - DUG                13111
        '123713 KUPCI U ZEMLJI - PDV 17% - KREDIT   13133
        '-------------------------------------------------
        If UkupnoPDV17 <> 0 Then
            _Snimi("123711", UkupnoPDV17, 0, 0)
            _Snimi("123713", 0, UkupnoPDV17, 0)
        End If
    End Sub

    ''' <summary>
    ''' Opštine interim-situation payment: the gross amount is posted as 223111 debit and 121212
    ''' credit with transaction code 5, as in the base scheme.
    ''' </summary>
    Private Sub PLACANJE_PRIVREMENE_SITUACIJE_OPSTINE()
        ' Avans + PDV17%
        Dim UkupnoFa As Decimal = CDec(txtIznos.Text)
        Dim UkupnoPDV17 As Decimal = CDec(txtPDVDa.Text)

        Dim UkupnaCijenaFa As Decimal = UkupnoFa - UkupnoPDV17

        ' 1 223111 PREPLACENI POREZ NA DODATU VRIJEDNOST - KUPCI U ZEMLJI - DUG - 133
        ' 2 121212 DOBAVLJACI U ZEMLJI - BRUTO - OBAVEZE PO ... - KREDIT - 301
        '---------------------------------------------------------------------------
        _Snimi("223111", UkupnoFa, 0, 0)
        _Snimi("121212", 0, UkupnoFa, 5)    '301011 DOBAVLJACI U ZEMLJI - BRUTO - 120101 DUG OVO JE TREBALO DA JE UKUPNO SA PDV
    End Sub

    ''' <summary>
    ''' Klinički advance invoice; it posts the same accounts and amounts as the base and Opštine
    ''' advance-invoice schemes.
    ''' </summary>
    Private Sub AVANSNA_FAKTURA_KLINICKI()
        Dim UkupnoFa As Decimal = CDec(txtIznos.Text)
        Dim UkupnoPDV17 As Decimal = CDec(txtPDVDa.Text)

        Dim UkupnaCijenaFa As Decimal = UkupnoFa - UkupnoPDV17

        '127119 AVANSI - DOBAVLJACI U ZEMLJI - PDV 17%
        _Snimi("127119", UkupnaCijenaFa, 0, 0)
        '--------------------------------------

        If UkupnoPDV17 <> 0 Then
            '123713 KUPCI U ZEMLJI - PDV 17 %
            _Snimi("123713", UkupnoPDV17, 0, 0)
        End If
        '223199 OSTALE OBAVEZE PO AVANSNIM FAKTURAMA - BRUTO
        _Snimi("223199", 0, UkupnoFa, 0)
        '---------------------------------------------------

        '631112 TROSAK AMORTIZACIJE
        If UkupnoPDV17 <> 0 Then
            _Snimi("631112", UkupnoPDV17, 0, 0)
        End If

        '639999 SPECIFICNI ODLICCI
        If UkupnoPDV17 <> 0 Then
            _Snimi("639999", 0, UkupnoPDV17, 0)
        End If
        '-----------------------
    End Sub

    ''' <summary>
    ''' Klinički interim situation. It matches the Opštine version except that the net is debited to
    ''' 415247, so gross 1170 with VAT 170 debits 415247 with 1000.
    ''' </summary>
    Private Sub PRIVREMENA_SITUACIJA_KLINICKI()
        Dim UkupnoFa As Decimal = CDec(txtIznos.Text)
        Dim UkupnoPDV17 As Decimal = CDec(txtPDVDa.Text)

        Dim UkupnaCijenaFa As Decimal = UkupnoFa - UkupnoPDV17

        Dim Avans As Decimal = 0
        Dim PDVAvans As Decimal = 0
        Dim RetencijaBezPDV17 As Decimal = 0
        ' The retention percentage comes from the contract loaded just before in Snimi; a contract
        ' without a retention entry gives 0 here.
        RetencijaBezPDV17 = FMDec((UkupnaCijenaFa * _RetencijaPosto) / 100, 2)

        '-----------------------------
        ' 1 - KOMBINACIJA
        ' 0011	1	4	15247	CAPEX - KOMPUTERI - SOFTVERI			
        ' 3 - KONTO
        '---------------------------------
        _Snimi("415247", UkupnaCijenaFa, 0, 0)

        '---------------------------------
        ' 3 - KONTO
        ' 123711 VEĆI DIO PDV-A	123711
        '---------------------------------
        If UkupnoPDV17 <> 0 Then
            _Snimi("123711", UkupnoPDV17, 0, 0)
        End If

        '-------------------------------------------------------------------------------------
        ' 3 - KONTO
        ' 223111 PREPLACENI POREZ NA DODATU VRIJEDNOST - KUPCI U ZEMLJI	22311 1
        ' 223111 PREPLACENI POREZ NA DODATU VRIJEDNOST - KUPCI U ZEMLJI	22311 1
        ' 0	2231112 PDV RETENCIJA	2231112
        '  Retencija = UkupnaCijenaFa*RetencijaPosto/100
        '--------------------------------------------------------------------------------------
        '223111 - RETENCIJA
        _Snimi("223111", 0, UkupnaCijenaFa - RetencijaBezPDV17, 0)

        '223111 - RETENCIJA PDV
        _Snimi("223111", 0, UkupnoPDV17, 0)

        '2231112 PDV RETENCIJA
        _Snimi("2231112", 0, RetencijaBezPDV17, 0)

        '------------------------------------------------------------------------------------------------------
        '------------------------------------------------------------------------------------------------------
        '------------------------------------------------------------------------------------------------------

        'RAZGRANICAVANJA----------------------------------------------------------
        Avans = FMDec((UkupnaCijenaFa * _AvansPosto) / 100, 2)
        ' With a 0% advance both deferral pairs are skipped, and 631112/639999 then carry the full
        ' VAT.
        PDVAvans = FMDec((UkupnoPDV17 * _AvansPosto) / 100, 2)

        If Avans <> 0 Then
            '-- 1 --------------------------------------------------------------------------
            '223111 PREPLACENI POREZ NA DODATU VRIJEDNOST - KUPCI U ZEMLJI---13331 DUG NA DUGO-------------------
            _Snimi("223111", Avans, 0, 0)
            '127119 AVANSI - DOBAVLJACI U ZEMLJI - PDV 17% -------130111 KREDIT--------------------------------------
            _Snimi("127119", 0, Avans, 0)
            '------------------------------------------------------------------------------------------------------
        End If

        If PDVAvans <> 0 Then
            '-- 2 --------------------------------------------------------------------------
            '223111 PREPLACENI POREZ NA DODATU VRIJEDNOST - KUPCI U ZEMLJI---13331 DUG NA DUGO-------------------
            _Snimi("223111", PDVAvans, 0, 0)
            '123711 VECI DIO PDV-A-------------------------------------------------------123713 KREDIT--------------------------------------
            _Snimi("123711", 0, PDVAvans, 0)
            '------------------------------------------------------------------------------------------------------
        End If

        '-- 3 --------------------------------------------------------------------------
        '--------------------------------------------------------------------------------
        'TROSAK AMORTIZACIJE  - 395 DUG
        '--------------------------------------------------------------------------------
        _Snimi("631112", UkupnoPDV17 - PDVAvans, 0, 0)
        'SPECIFICNI ODLICCI - 970 KREDIT
        '--------------------------------------------------------------------------------
        _Snimi("639999", 0, UkupnoPDV17 - PDVAvans, 0)

    End Sub

    ''' <summary>
    ''' Klinički advance-invoice payment, with the same lines as the base version: gross through
    ''' 223199/121212 with code 5, plus the VAT pair when there is VAT.
    ''' </summary>
    Private Sub PLACANJE_AVANSNE_FAKTURE_KLINICKI()
        ' Avans + PDV17%
        Dim UkupnoFa As Decimal = CDec(txtIznos.Text)
        Dim UkupnoPDV17 As Decimal = CDec(txtPDVDa.Text)

        Dim UkupnaCijenaFa As Decimal = UkupnoFa - UkupnoPDV17

        _Snimi("223199", UkupnoFa, 0, 0)

        _Snimi("121212", 0, UkupnoFa, 5)    '3012 DOBAVLJACI U ZEMLJI - BRUTO - 120101 DUG OVO JE TREBALO DA JE UKUPNO SA PDV


        '123711 VECI DIO PDV-a - DUG                13111
        '123713 KUPCI U ZEMLJI - PDV 17% - KREDIT   13133
        '-------------------------------------------------
        If UkupnoPDV17 <> 0 Then
            _Snimi("123711", UkupnoPDV17, 0, 0)
            _Snimi("123713", 0, UkupnoPDV17, 0)
        End If
    End Sub

    ''' <summary>
    ''' Klinički interim-situation payment: one gross pair, 223111 debit and 121212 credit with
    ''' transaction code 5, and no VAT lines.
    ''' </summary>
    Private Sub PLACANJE_PRIVREMENE_SITUACIJE_KLINICKI()
        ' Avans + PDV17%
        Dim UkupnoFa As Decimal = CDec(txtIznos.Text)
        Dim UkupnoPDV17 As Decimal = CDec(txtPDVDa.Text)

        Dim UkupnaCijenaFa As Decimal = UkupnoFa - UkupnoPDV17

        ' 1 223111 PREPLACENI POREZ NA DODATU VRIJEDNOST - KUPCI U ZEMLJI - DUG - 133
        ' 2 121212 DOBAVLJACI U ZEMLJI - BRUTO - OBAVEZE PO ... - KREDIT - 301
        '---------------------------------------------------------------------------
        _Snimi("223111", UkupnoFa, 0, 0)

        _Snimi("121212", 0, UkupnoFa, 5)    '301011 DOBAVLJACI U ZEMLJI - BRUTO - 120101 DUG OVO JE TREBALO DA JE UKUPNO SA PDV
    End Sub

End Class
