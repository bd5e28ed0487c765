''' <summary>
''' Edits one row of dbo.tblGKMaster in a dialog: lblCode holds "-1" for a new entry, or the ID of
''' the existing row being edited. Load sets the layout, captions, user rights and the SOE combo,
''' then clears or loads the fields. DynamicStuff shows or hides control groups based on the konto
''' type from CheckKontoType and on the entered amounts. Each code textbox checks itself on Leave
''' through a Check* lookup and opens a browse form owned by this form when the lookup returns empty
''' text. Save runs required-field checks, konto-type rules and a chain of confirmation prompts,
''' then calls the GKMasterNew or GKMasterModify stored procedure, refreshes GKDnevniForm, and
''' either prepares the next new entry or closes.
''' </summary>
Public Class GKSingleForm
    ''' <summary>
    ''' Set only by UserRights. While it is True, Save returns at its first line, so nothing is
    ''' written even if Save is reached another way than the hidden button.
    ''' </summary>
    Dim MyReadOnly As Boolean = False
    ''' <summary>
    ''' Set once the user answers yes to the year-mismatch prompt or the earlier-year prompt in
    ''' Save. It lives as long as this form instance, so neither of those two prompts is asked again
    ''' on later saves from the same dialog. The month prompt and the nalog-age prompt do not read
    ''' it.
    ''' </summary>
    Dim myPitaoGodineNisuIste As Boolean = False
    ''' <summary>
    ''' The order matters. PopulateCBOSOE must run before LoadFields, because LoadFields sets
    ''' cboSOE.SelectedIndex from the stored SOE column and needs both items present. DynamicStuff
    ''' runs last so that visibility matches the loaded konto and amounts.
    ''' </summary>
    Private Sub GKSingleForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        DynamicPositions()
        Resursi()
        UserRights()
        OverWriteTabIndex()
        PopulateCBOSOE()

        ' "-1" means a new entry, so focus starts at the VN code. Otherwise lblCode is the row ID
        ' handed to LoadFields, and focus starts at konto. ClearFields runs in both branches so no
        ' text survives from an earlier use of the form.
        If lblCode.Text = "-1" Then
            ClearFields()
            txtVN.Focus()
            txtVN.Select()
        Else
            ClearFields()
            LoadFields(lblCode.Text)
            txtKonto.Focus()
            txtKonto.Select()
        End If

        ' LoadFields already ends with DynamicStuff, so for edits this repeats it. For a new entry
        ' konto is still empty, so DynamicStuff changes nothing and the designer's visibility
        ' stays in place.
        DynamicStuff()
    End Sub
    Private Sub OvaForma_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            ' F1 hands help topic 323 and this form to CallHelp.
            CallHelp(323, Me)
        End If
    End Sub
    ''' <summary>
    ''' Fills the window title, the captions and the button texts from LoadRes by resource number.
    ''' Only the title and the lblNalog tooltip differ between new and edit mode. lblNalog and
    ''' lblDok get two joined captions ending in a colon, which is why Save reports a missing date
    ''' field under those same labels.
    ''' </summary>
    Private Sub Resursi()
        ' Pressing Esc triggers cmdCancel, whose handler just closes the form without saving.
        CancelButton = cmdCancel

        If lblCode.Text = "-1" Then
            Text = LoadRes(41, -1)
            txtVN.Focus()

            TT.SetToolTip(lblNalog, LoadRes(123, -1))
        Else
            Text = LoadRes(42, -1)
            txtKonto.Focus()

            TT.SetToolTip(lblNalog, LoadRes(124, -1))
        End If
        lblVN.Text = LoadRes(83, -1) & ":"
        lblNalog.Text = LoadRes(84, -1) & "/" & LoadRes(90, -1) & ":"
        lblKonto.Text = LoadRes(85, -1) & ":"
        lblProject.Text = LoadRes(53, -1) & ":"
        lblObrJed.Text = LoadRes(540, -1) & ":"
        lblPartner.Text = LoadRes(86, -1) & ":"
        lblDok.Text = LoadRes(87, -1) & "/" & LoadRes(90, -1) & ":"
        lblDuguje.Text = LoadRes(88, -1) & ":"
        lblPotrazuje.Text = LoadRes(89, -1) & ":"
        lblOpisLoc.Text = LoadRes(91, -1) & " (Local):"
        lblProtu.Text = LoadRes(92, -1) & ":"
        lblOpisEng.Text = LoadRes(91, -1) & " (English):"
        lblIzvor.Text = LoadRes(93, -1) & ":"
        lblTransakcija.Text = LoadRes(94, -1) & ":"
        lblTrosak.Text = LoadRes(95, -1) & ":"
        lblAktivnost.Text = LoadRes(96, -1) & ":"
        lblPDVDa.Text = LoadRes(100, -1) & ":"
        lblPDVNe.Text = LoadRes(101, -1) & ":"
        lblUgovor.Text = LoadRes(98, -1) & ":"

        cmdCancel.Text = LoadRes(45, -1)
        cmdSave.Text = LoadRes(55, -1)

        chkPovrat.Text = LoadRes(732, -1)

        ' Clears the contract warning until LoadFields or txtUgovor_Leave fills it from
        ' CheckUgovorUpozorenje.
        lblUpozorenje.Text = ""

        ' With OstaviKonto = 1 the counter-konto row is hidden. The same flag makes Save keep the
        ' konto after a new entry instead of clearing it.
        If MojaFirma.OstaviKonto = 1 Then
            lblProtu.Visible = False
            txtProtu.Visible = False
            lbnProtu.Visible = False
        End If

        ' The contract name link and the two copy buttons are left out of the Tab order, so
        ' keyboard entry moves only through the input fields.
        lbnUgovor.TabStop = False

        cmdCopy.TabStop = False
        cmdCopyDatum.TabStop = False
    End Sub
    ''' <summary>
    ''' A GL right of 1 makes the form view-only. The Save button is hidden, and MyReadOnly also
    ''' stops Save at its first line.
    ''' </summary>
    Private Sub UserRights()
        If CurrentUser.GL = 1 Then
            MyReadOnly = True
            cmdSave.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' For VrstaUnosa = 1 the konto and project rows trade places: project moves to the top row (y
    ''' 20) with TabIndex 1, and konto moves to y 47 with TabIndex 4. Project is then entered before
    ''' konto. Any other value keeps the designer layout.
    ''' </summary>
    Private Sub DynamicPositions()
        If MojaFirma.VrstaUnosa = 1 Then
            lblKonto.Location = New Point(15, 50)
            txtKonto.Location = New Point(124, 47)
            lbnKonto.Location = New Point(262, 47)

            txtKonto.TabIndex = 4

            lblProject.Location = New Point(15, 23)
            txtProject.Location = New Point(124, 20)
            lbnProject.Location = New Point(262, 20)

            txtProject.TabIndex = 1
        End If
    End Sub

    ''' <summary>
    ''' Fills the combo with exactly two clsComboHolder items whose IDs equal their positions. Save
    ''' stores SelectedIndex as SOE, while LoadFields and the contract default in txtUgovor_Leave
    ''' set SelectedIndex straight from stored numbers. Reordering or inserting items would
    ''' therefore change the meaning of values already saved. Index 0 is preselected.
    ''' </summary>
    Private Sub PopulateCBOSOE()
        cboSOE.Items.Clear()
        Dim CH As New clsComboHolder
        CH.ID = 0
        CH.Naziv = "SOE"
        cboSOE.Items.Add(CH)
        CH = Nothing
        ' A fresh instance is needed here; reusing CH would add the same object twice, so both
        ' entries would show the second name.
        CH = New clsComboHolder
        CH.ID = 1
        CH.Naziv = "Summary Sheet"
        cboSOE.Items.Add(CH)
        CH = Nothing
        cboSOE.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The captions are LinkLabels that open browse forms. Turning off their TabStop keeps Tab
    ''' moving from input to input instead of stopping on each caption.
    ''' </summary>
    Private Sub OverWriteTabIndex()
        lblVN.TabStop = False
        lblNalog.TabStop = False

        lblKonto.TabStop = False
        lblPartner.TabStop = False
        lblProject.TabStop = False
        lblDuguje.TabStop = False
        lblPotrazuje.TabStop = False
        lblProtu.TabStop = False
        lblOpisLoc.TabStop = False
        lblOpisEng.TabStop = False
        lblUgovor.TabStop = False
        lblTransakcija.TabStop = False
        lblIzvor.TabStop = False
        lblTrosak.TabStop = False
        lblAktivnost.TabStop = False
        lblObrJed.TabStop = False
    End Sub
    ''' <summary>
    ''' Sets which control groups are visible from the konto type and the amounts. It does nothing
    ''' while konto is empty. It first hides the PDV fields and chkPovrat, then each konto-type
    ''' branch turns groups on or off. Controls a branch does not mention keep their earlier
    ''' visibility. For example, txtIzvor shown by a Lokalizacija 3 branch stays visible if konto
    ''' later changes to type 3 or 4.
    ''' </summary>
    Private Sub DynamicStuff()
        Dim KontoType As Integer = 0
        If txtKonto.Text <> "" Then
            KontoType = CheckKontoType(txtKonto.Text)
            lblPDVDa.Visible = False
            txtPDVDa.Visible = False
            lblPDVNe.Visible = False
            txtPDVNe.Visible = False

            chkPovrat.Visible = False
            Select Case KontoType
                ' Types 3 and 4 show both group boxes and the transakcija row. Transakcija 1, 11,
                ' 3 or 7 hides trosak, aktivnost and the SOE combo; any other value, including
                ' blank, shows them. So "5" shows trosak and aktivnost, while "7" hides them.
                Case 3, 4
                    gbFMS.Visible = True
                    gbDobavljac.Visible = True
                    lblTransakcija.Visible = True
                    txtTransakcija.Visible = True
                    lbnTransakcija.Visible = True
                    Select Case txtTransakcija.Text

                        Case "1", "11", "3", "7"

                            lblTrosak.Visible = False
                            txtTrosak.Visible = False
                            lbnTrosak.Visible = False
                            cboSOE.Visible = False

                            lblAktivnost.Visible = False
                            txtAktivnost.Visible = False
                            lbnAktivnost.Visible = False

                        Case Else

                            lblTrosak.Visible = True
                            txtTrosak.Visible = True
                            lbnTrosak.Visible = True
                            cboSOE.Visible = True

                            lblAktivnost.Visible = True
                            txtAktivnost.Visible = True
                            lbnAktivnost.Visible = True

                    End Select
                Case 2  'POTRAZUJE

                    gbFMS.Visible = True 'paljenje
                    gbDobavljac.Visible = True 'paljenje

                    ' CDbl reads the formatted text. ClearFields and the Leave handler keep it a
                    ' number such as "0.00". A nonzero potrazuje shows PDV, povrat, trosak and
                    ' aktivnost and hides transakcija. A zero potrazuje hides both group boxes
                    ' again, even though they were just turned on above.
                    If CDbl(txtPotrazuje.Text) <> 0 Then  'PALJENJE PDV I FMR
                        gbDobavljac.Visible = True
                        gbFMS.Visible = True
                        lblPDVDa.Visible = True
                        txtPDVDa.Visible = True
                        lblPDVNe.Visible = True
                        txtPDVNe.Visible = True

                        chkPovrat.Visible = True

                        lblTrosak.Visible = True
                        txtTrosak.Visible = True
                        lbnTrosak.Visible = True
                        lblAktivnost.Visible = True
                        txtAktivnost.Visible = True
                        lbnAktivnost.Visible = True

                        lblTransakcija.Visible = False
                        txtTransakcija.Visible = False
                        lbnTransakcija.Visible = False
                    Else
                        gbDobavljac.Visible = False
                        gbFMS.Visible = False
                        lblPDVDa.Visible = False
                        txtPDVDa.Visible = False
                        lblPDVNe.Visible = False
                        txtPDVNe.Visible = False

                        chkPovrat.Visible = False

                        ' Under Lokalizacija 3 a zero-potrazuje row of this type keeps the FMS
                        ' group but leaves only the izvor field in it. Trosak, aktivnost, SOE and
                        ' transakcija are hidden.
                        If MojaFirma.Lokalizacija = 3 Then
                            gbFMS.Visible = True
                            lblIzvor.Visible = True
                            txtIzvor.Visible = True

                            lblTrosak.Visible = False
                            txtTrosak.Visible = False
                            lbnTrosak.Visible = False
                            cboSOE.Visible = False

                            lblAktivnost.Visible = False
                            txtAktivnost.Visible = False
                            lbnAktivnost.Visible = False

                            lblTransakcija.Visible = False
                            txtTransakcija.Visible = False
                            lbnTransakcija.Visible = False
                        End If

                    End If
                Case 1  'Tender
                    ' For type 1 only the partner group is shown. The PDV fields and chkPovrat
                    ' stay hidden from the reset at the top of this method.
                    gbDobavljac.Visible = True 'paljenje
                    gbFMS.Visible = False 'paljenje
                Case Else
                    ' Every other type, including 0 when CheckKontoType returns it, hides both
                    ' groups. Lokalizacija 3 again re-opens only the izvor field inside FMS, as in
                    ' the type 2 zero-potrazuje case.
                    gbFMS.Visible = False 'paljenje
                    lblPDVDa.Visible = False
                    txtPDVDa.Visible = False
                    lblPDVNe.Visible = False
                    txtPDVNe.Visible = False
                    gbDobavljac.Visible = False 'paljenje
                    chkPovrat.Visible = False

                    If MojaFirma.Lokalizacija = 3 Then
                        gbFMS.Visible = True
                        lblIzvor.Visible = True
                        txtIzvor.Visible = True

                        lblTrosak.Visible = False
                        txtTrosak.Visible = False
                        lbnTrosak.Visible = False
                        cboSOE.Visible = False

                        lblAktivnost.Visible = False
                        txtAktivnost.Visible = False
                        lbnAktivnost.Visible = False

                        lblTransakcija.Visible = False
                        txtTransakcija.Visible = False
                        lbnTransakcija.Visible = False
                    End If
            End Select
        End If

    End Sub
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Save()
    End Sub
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Resets every input and description label. The four amounts become FormatNumber(0, 2) text
    ''' rather than empty text, so the CDbl calls in DynamicStuff and in the Leave handlers always
    ''' get a number. lblCode, cboSOE and the control visibility are not touched.
    ''' </summary>
    Private Sub ClearFields()
        txtVN.Text = ""
        lbnVN.Text = ""
        txtNalog.Text = ""
        txtDatNalog.Text = ""
        txtKonto.Text = ""
        lbnKonto.Text = ""
        txtProject.Text = ""
        lbnProject.Text = ""
        txtObrJed.Text = ""
        lbnObrJed.Text = ""
        txtPartner.Text = ""
        lbnPartner.Text = ""
        txtDok.Text = ""
        txtDatDok.Text = ""
        txtDuguje.Text = FormatNumber(0, 2)
        txtPotrazuje.Text = FormatNumber(0, 2)
        txtPDVDa.Text = FormatNumber(0, 2)
        txtPDVNe.Text = FormatNumber(0, 2)
        txtOpisLoc.Text = ""
        txtProtu.Text = ""
        lbnProtu.Text = ""
        txtOpisEng.Text = ""
        txtIzvor.Text = ""
        lbnIzvor.Text = ""
        txtTransakcija.Text = ""
        lbnTransakcija.Text = ""
        txtTrosak.Text = ""
        lbnTrosak.Text = ""
        txtAktivnost.Text = ""
        lbnAktivnost.Text = ""
        txtUgovor.Text = ""
        lbnUgovor.Text = ""
        lblUpozorenje.Text = ""

        chkPovrat.Checked = False
    End Sub
    ''' <summary>
    ''' Loads the tblGKMaster row with this ID into the fields. Zero ids for partner, izvor,
    ''' transakcija, trosak, aktivnost and contract show as blank, which mirrors Save, where a blank
    ''' field is written as 0. Amounts are shown with two decimals. After the reader closes, each
    ''' description label is filled from its code, and DynamicStuff rearranges the layout for the
    ''' loaded konto.
    ''' </summary>
    Private Sub LoadFields(ByVal ID As Integer)
        Dim SQL As String = "SELECT * FROM dbo.tblGKMaster WHERE ID=" & ID
        Dim com As New SqlClient.SqlCommand(SQL, AppGetDB())
        com.CommandType = CommandType.Text
        Dim dr As SqlClient.SqlDataReader = com.ExecuteReader
        com.Dispose()
        While dr.Read
            txtVN.Text = NullToPrazno(dr("VNID"))
            txtNalog.Text = NullToPrazno(dr("NALOG"))
            txtDatNalog.Text = NullToPrazno(dr("DATNALOG"))
            txtKonto.Text = NullToPrazno(dr("KONTO"))
            txtProject.Text = NullToPrazno(dr("ProjectID"))
            txtObrJed.Text = NullToPrazno(dr("ObrJedID"))
            If NullToNula(dr("PartnerID")) = 0 Then
                txtPartner.Text = ""
            Else
                txtPartner.Text = NullToPrazno(dr("PartnerID"))
            End If
            txtDok.Text = NullToPrazno(dr("DOK"))
            txtDatDok.Text = NullToPrazno(dr("DATDOK"))
            txtDuguje.Text = FormatNumber(NullToNula(dr("DUGUJE")), 2)
            txtPotrazuje.Text = FormatNumber(NullToNula(dr("POTRAZUJE")), 2)
            txtPDVDa.Text = FormatNumber(NullToNula(dr("PDVDA")), 2)
            txtPDVNe.Text = FormatNumber(NullToNula(dr("PDVNE")), 2)
            txtOpisLoc.Text = NullToPrazno(dr("OPISLOC"))
            txtProtu.Text = NullToPrazno(dr("PROTUKONTO"))
            txtOpisEng.Text = NullToPrazno(dr("OPISENG"))
            If NullToNula(dr("IzvorID")) = 0 Then
                txtIzvor.Text = ""
            Else
                txtIzvor.Text = NullToPrazno(dr("IZVORID"))
            End If
            If NullToNula(dr("TRANS")) = 0 Then
                txtTransakcija.Text = ""
            Else
                txtTransakcija.Text = NullToPrazno(dr("TRANS"))
            End If
            If NullToNula(dr("TROSAKID")) = 0 Then
                txtTrosak.Text = ""
            Else
                txtTrosak.Text = NullToNula(dr("TROSAKID"))
            End If
            If NullToNula(dr("AKTIVNOSTID")) = 0 Then
                txtAktivnost.Text = ""
            Else
                txtAktivnost.Text = NullToNula(dr("AKTIVNOSTID"))
            End If
            If NullToNula(dr("UGOVORID")) = 0 Then
                txtUgovor.Text = ""
            Else
                txtUgovor.Text = NullToNula(dr("UGOVORID"))
            End If

            ' The SOE column is used directly as the combo index, so it must be 0 or 1 to match
            ' the two items from PopulateCBOSOE.
            cboSOE.SelectedIndex = dr("SOE")
            ' Any nonzero PDVPovrat checks the box; Save writes back only 0 or 1.
            If dr("PDVPovrat") = 0 Then
                chkPovrat.Checked = False
            Else
                chkPovrat.Checked = True
            End If

        End While
        dr.Close()
        ' The description labels are filled here instead of through the Leave handlers. A loaded
        ' row therefore shows names without opening any browse form, even when a lookup returns
        ' empty text.
        lbnVN.Text = CheckVN(txtVN.Text)
        lbnKonto.Text = CheckKonto(txtKonto.Text)
        lbnProject.Text = CheckProject(txtProject.Text)
        lbnObrJed.Text = CheckObrJed(txtObrJed.Text)
        lbnPartner.Text = CheckPartner(txtPartner.Text)
        lbnProtu.Text = CheckKonto(txtProtu.Text)
        lbnTransakcija.Text = CheckTransakcija(txtTransakcija.Text)
        lbnTrosak.Text = CheckTrosak(txtTrosak.Text)
        lbnAktivnost.Text = CheckAktivnost(txtAktivnost.Text)

        ' The contract warning is refreshed from the loaded contract code so an existing row shows
        ' the same warning that txtUgovor_Leave would show.
        lblUpozorenje.Text = CheckUgovorUpozorenje(txtUgovor.Text)

        lbnIzvor.Text = CheckIzvor(txtIzvor.Text)
        Dim KontoType As Integer = 0
        If txtKonto.Text <> "" Then
            KontoType = CheckKontoType(txtKonto.Text)
        End If
        ' The contract description depends on the konto type: type 1 calls CheckTender with True
        ' and every other type with False. txtUgovor_Leave makes the same split.
        If KontoType = 1 Then
            lbnUgovor.Text = CheckTender(txtUgovor.Text, True)
        Else
            lbnUgovor.Text = CheckTender(txtUgovor.Text, False)
        End If

        DynamicStuff()
    End Sub
    ''' <summary>
    ''' Uses the row selected in GKDnevniForm.LV as a template for a new entry. The first selected
    ''' item's text is taken as the ID and loaded. lblCode is then switched to "-1" so Save inserts
    ''' instead of modifying. The amounts are zeroed and konto is cleared, while VN, nalog, dates,
    ''' project, partner and descriptions carry over. With nothing selected the form is left
    ''' unchanged.
    ''' </summary>
    Friend Sub DajPodatkeOdZadnjeStavke()
        Dim ID As Integer = 0
        If GKDnevniForm.LV.SelectedItems.Count > 0 Then
            ID = GKDnevniForm.LV.SelectedItems.Item(0).Text

            ClearFields()
            LoadFields(ID)
            ' This must follow LoadFields. It turns the loaded row into an unsaved copy, so the
            ' original row is never overwritten.
            lblCode.Text = "-1"

            txtDuguje.Text = FormatNumber(0, 2)
            txtPotrazuje.Text = FormatNumber(0, 2)
            txtPDVDa.Text = FormatNumber(0, 2)
            txtPDVNe.Text = FormatNumber(0, 2)

            txtKonto.Text = ""
            lbnKonto.Text = ""

            txtKonto.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Proposes the next nalog number for the entered VN: MAX(NALOG) for that VNID plus one. If the
    ''' highest stored nalog is 41, the proposal is 42. If NullToNula turns the empty result for an
    ''' unused VN into 0, the proposal is 1. The nalog date is set to today's short date.
    ''' </summary>
    Private Sub PredloziSljedeciBrojNaloga()
        Dim SQL As String = ""
        SQL = "SELECT MAX(NALOG) AS MMAX FROM dbo.tblGKMaster WHERE VNID=@VNID"
        Dim broj As Integer = 0
        Dim com As New SqlClient.SqlCommand(SQL, AppGetDB())
        com.CommandType = CommandType.Text
        Dim par As New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
        par.Value = txtVN.Text
        com.Parameters.Add(par)
        Dim dr As SqlClient.SqlDataReader = com.ExecuteReader
        com.Dispose()
        While dr.Read
            broj = NullToNula(dr(0))
        End While
        dr.Close()
        broj += 1
        txtNalog.Text = broj
        txtDatNalog.Text = FormatDateTime(Now, DateFormat.ShortDate)
    End Sub
    ''' <summary>
    ''' Opens the browse form that matches the sender text. "Konta" and "Protu" open BrowseKonta,
    ''' which alone receives the project filter. "Troskovi" and "Aktivnosti" open BrowseFMR. Every
    ''' other sender opens BrowseForm. Both filters default to "%", and callers pass the project
    ''' code instead when one is entered.
    ''' </summary>
    Private Sub Skakanje(ByVal Posiljalac As String, _
                         Optional ByVal DodFilter As String = "%", _
                         Optional ByVal DodFilterProject As String = "%")
        Select Case Posiljalac
            Case "Konta", "Protu"
                ' Any open copy is closed first, with errors ignored, before the form is shown
                ' again with the new sender and filters. Setting Owner keeps the browse form above
                ' this one.
                Try
                    BrowseKonta.Close()
                Catch ex As Exception
                End Try
                BrowseKonta.Owner = Me
                BrowseKonta.SetPosiljalac(Posiljalac, DodFilter, DodFilterProject)
                BrowseKonta.Show()
                BrowseKonta.BringToFront()
            Case "Troskovi", "Aktivnosti"
                Try
                    BrowseFMR.Close()
                Catch ex As Exception
                End Try
                BrowseFMR.Owner = Me
                BrowseFMR.SetPosiljalac(Posiljalac, DodFilter)
                BrowseFMR.Show()
                BrowseFMR.BringToFront()
            Case Else
                Try
                    BrowseForm.Close()
                Catch ex As Exception
                End Try
                BrowseForm.Owner = Me
                BrowseForm.SetPosiljalac(Posiljalac, DodFilter)
                BrowseForm.Show()
                BrowseForm.BringToFront()
        End Select

    End Sub
    ''' <summary>
    ''' Opens a contract browser that depends on the konto type, and does nothing while konto is
    ''' empty. Type 1 opens BrowseUgovoriKupci filtered by the project and partner description
    ''' labels (names, not codes), with "%" for a blank label; any error is shown in a message box.
    ''' Other types open BrowseTenderi with the given sender text, which the type 1 path does not
    ''' use.
    ''' </summary>
    Private Sub SkakanjeUgovori(ByVal Posiljalac As String)
        Dim i As Integer = 0
        Dim KontoType As Integer = 0
        If txtKonto.Text <> "" Then
            KontoType = CheckKontoType(txtKonto.Text)
            If KontoType = 1 Then
                Dim ProjectFilter As String = "%"
                Dim PartnerFilter As String = "%"
                If lbnProject.Text <> "" Then ProjectFilter = lbnProject.Text
                If lbnPartner.Text <> "" Then PartnerFilter = lbnPartner.Text

                Try
                    BrowseUgovoriKupci.Close()
                Catch ex As Exception

                End Try
                Try
                    BrowseUgovoriKupci.Owner = Me
                    BrowseUgovoriKupci.SetPosiljalac(ProjectFilter, PartnerFilter)
                    BrowseUgovoriKupci.Show()
                    BrowseUgovoriKupci.BringToFront()
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
            Else
                Try
                    BrowseTenderi.Close()
                Catch ex As Exception
                End Try

                BrowseTenderi.Owner = Me
                BrowseTenderi.SetPosiljalac(Posiljalac)
                BrowseTenderi.Show()
                BrowseTenderi.BringToFront()

                ' Preselects the partner and project in BrowseTenderi's combos when this form has
                ' codes for them. Each loop stops at the first item whose ID equals the entered
                ' code; with no match the combo keeps its own selection.
                If txtPartner.Text <> "" Then
                    For i = 0 To BrowseTenderi.cboPartner.Items.Count - 1
                        If txtPartner.Text = BrowseTenderi.cboPartner.Items(i).ID Then
                            BrowseTenderi.cboPartner.SelectedIndex = i
                            Exit For
                        End If
                    Next
                End If

                If txtProject.Text <> "" Then
                    For i = 0 To BrowseTenderi.cboProject.Items.Count - 1
                        If txtProject.Text = BrowseTenderi.cboProject.Items(i).ID Then
                            BrowseTenderi.cboProject.SelectedIndex = i
                            Exit For
                        End If
                    Next
                End If

            End If
        End If
    End Sub
    Private Sub lblVN_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblVN.LinkClicked
        Dim Filter As String = ""
        ' The VN browse is narrowed by the entered project code, or gets "%" when none is entered.
        If txtProject.Text = "" Then
            Filter = "%"
        Else
            Filter = txtProject.Text
        End If

        Skakanje("VrsteNaloga", Filter)
    End Sub
    Private Sub lblNalog_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblNalog.LinkClicked
        ' Works only for new entries. With VN still empty it copies the row selected in the diary
        ' list; with a VN entered it proposes the next nalog number and moves on to the nalog
        ' date. When editing, the link does nothing.
        If lblCode.Text = "-1" Then 'Unosimo novu stavku!
            If txtVN.Text = "" Then
                DajPodatkeOdZadnjeStavke()
                txtKonto.Focus()

            Else
                PredloziSljedeciBrojNaloga()
                txtDatNalog.Focus()
            End If
        End If
    End Sub
    Private Sub lblKonto_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblKonto.LinkClicked
        Dim Filter As String = ""


        If txtProject.Text = "" Then
            Filter = "%"
        Else
            Filter = txtProject.Text
        End If

        ' The konto browse gets "%" as its general filter and the project code as its project
        ' filter.
        Skakanje("Konta", "%", Filter)
    End Sub
    Private Sub lblProject_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblProject.LinkClicked
        Skakanje("Projects")
    End Sub
    Private Sub lblObrJed_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblObrJed.LinkClicked
        Skakanje("ObrJed")
    End Sub
    Private Sub lblPartner_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblPartner.LinkClicked
        Skakanje("Partners")
    End Sub
    Private Sub lblOpisLoc_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblOpisLoc.LinkClicked
        Skakanje("OpisiLoc")
    End Sub
    Private Sub lblOpisEng_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblOpisEng.LinkClicked
        Skakanje("OpisiEng")
    End Sub
    Private Sub lblProtu_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblProtu.LinkClicked
        Skakanje("Protu")
    End Sub
    Private Sub lblTransakcija_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblTransakcija.LinkClicked
        Skakanje("Transakcije")
    End Sub
    Private Sub lblIzvor_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblIzvor.LinkClicked
        Dim Filter As String = ""
        If txtProject.Text = "" Then
            Filter = "%"
        Else
            Filter = txtProject.Text
        End If

        Skakanje("Izvori", Filter)
    End Sub
    Private Sub lblUgovor_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblUgovor.LinkClicked
        ' Whatever the project, the contract browse is chosen by SkakanjeUgovori from the konto
        ' type. The sender "GK" is used only by its non-type-1 path.
        If txtProject.Text <> "" Then Dim ProjectFilter As String = txtProject.Text

        SkakanjeUgovori("GK")
    End Sub

    Private Sub lblTrosak_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblTrosak.LinkClicked
        Dim Filter As String = ""
        If txtProject.Text = "" Then
            Filter = "%"
        Else
            Filter = txtProject.Text
        End If
        ' Trosak and aktivnost lists are narrowed to the entered project, falling back to "%".
        Skakanje("Troskovi", Filter)
    End Sub

    Private Sub lblAktivnost_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAktivnost.LinkClicked
        Dim Filter As String = ""
        If txtProject.Text = "" Then
            Filter = "%"
        Else
            Filter = txtProject.Text
        End If
        Skakanje("Aktivnosti", Filter)
    End Sub
    Private Sub lblDuguje_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblDuguje.LinkClicked
        ' An empty amount is ignored. With UseAutoConvert = 0 the currency form opens, with a
        ' sender tag that names this form and the duguje side. Otherwise AutoConvert rewrites the
        ' amount in place.
        If txtDuguje.Text <> "" Then
            If MojaFirma.UseAutoConvert = 0 Then
                Try
                    ValuteForm.Close()
                Catch ex As Exception

                End Try
                ValuteForm.Owner = Me
                ValuteForm.SetPosiljalac("GKSingle_Duguje")
                ValuteForm.Show()
                ValuteForm.BringToFront()
            Else
                AutoConvert("Duguje")
            End If
        End If
    End Sub
    Private Sub lblPotrazuje_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblPotrazuje.LinkClicked
        ' Same as the duguje link, but for the potrazuje side, with its own sender tag.
        If txtPotrazuje.Text <> "" Then
            If MojaFirma.UseAutoConvert = 0 Then
                Try
                    ValuteForm.Close()
                Catch ex As Exception
                End Try
                ValuteForm.Owner = Me
                ValuteForm.SetPosiljalac("GKSingle_Potrazuje")
                ValuteForm.Show()
                ValuteForm.BringToFront()
            Else
                AutoConvert("Potrazuje")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Converts the chosen side's amount at the rate stored in tblValute for
    ''' MojaFirma.CurrencyAutoConvert. For example, 150 at rate 2 becomes 300.00. A missing or zero
    ''' rate, or an empty currency setting, leaves the value unchanged except that it is reformatted
    ''' to two decimals. Each click multiplies the shown amount again, so clicking twice applies the
    ''' rate twice.
    ''' </summary>
    Private Sub AutoConvert(ByVal Strana As String)
        Dim SQL As String
        Dim par As SqlClient.SqlParameter
        Dim IznosZaTransformisati As Double = 0
        Dim Kurs As Double = 0
        If Strana = "Duguje" Then
            ' The textbox text is converted implicitly to Double, which is why the link handlers
            ' skip empty amounts.
            IznosZaTransformisati = txtDuguje.Text
        Else
            IznosZaTransformisati = txtPotrazuje.Text
        End If
        If NullToPrazno(MojaFirma.CurrencyAutoConvert) <> "" Then
            ' Without a document date the latest rate for the currency is used. With a date, the
            ' latest rate on or before that date is used.
            If txtDatDok.Text = "" Then
                SQL = "SELECT TOP 1 KURS FROM dbo.tblValute WHERE Valuta=@Valuta ORDER BY Datum DESC "
                Dim com As New SqlClient.SqlCommand(SQL, AppGetDB())
                com.CommandType = CommandType.Text
                par = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar)
                par.Value = MojaFirma.CurrencyAutoConvert
                com.Parameters.Add(par)
                Kurs = NullToNula(com.ExecuteScalar)
                com.Dispose()
                If Kurs <> 0 Then
                    IznosZaTransformisati = IznosZaTransformisati * Kurs
                End If
            Else
                SQL = "SELECT TOP 1 KURS FROM dbo.tblValute WHERE Valuta=@Valuta AND Datum<=@Datum ORDER BY Datum DESC "
                Dim com As New SqlClient.SqlCommand(SQL, AppGetDB())
                com.CommandType = CommandType.Text
                par = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar)
                par.Value = MojaFirma.CurrencyAutoConvert
                com.Parameters.Add(par)
                par = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
                par.Value = txtDatDok.Text
                com.Parameters.Add(par)
                Kurs = NullToNula(com.ExecuteScalar)
                com.Dispose()
                If Kurs <> 0 Then
                    IznosZaTransformisati = IznosZaTransformisati * Kurs
                End If
            End If

        End If
        If Strana = "Duguje" Then
            txtDuguje.Text = FormatNumber(IznosZaTransformisati, 2)
        Else
            txtPotrazuje.Text = FormatNumber(IznosZaTransformisati, 2)
        End If
    End Sub
    ''' <summary>
    ''' The usual Leave pattern: a non-empty code is looked up into its description label. Empty
    ''' text from the lookup opens the matching browse form, and clearing the field clears the
    ''' label. VN does not affect the layout, so DynamicStuff is not called here.
    ''' </summary>
    Private Sub txtVN_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVN.Leave
        If txtVN.Text <> "" Then
            lbnVN.Text = CheckVN(txtVN.Text)
            If lbnVN.Text = "" Then Skakanje("VrsteNaloga")
        Else
            lbnVN.Text = ""
        End If
    End Sub
    Private Sub txtKonto_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKonto.Leave
        If txtKonto.Text <> "" Then
            ' A valid konto changes the konto type, so the layout is rebuilt at once. An unknown
            ' konto opens the konto browse without a project filter.
            lbnKonto.Text = CheckKonto(txtKonto.Text)
            If lbnKonto.Text = "" Then
                Skakanje("Konta")
            Else
                DynamicStuff()
            End If
        Else
            lbnKonto.Text = ""
        End If
    End Sub
    Private Sub txtProject_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtProject.Leave
        If txtProject.Text <> "" Then
            lbnProject.Text = CheckProject(txtProject.Text)
            If lbnProject.Text = "" Then
                Skakanje("Projects")
            Else
                ' A valid project also triggers DynamicStuff, although the layout depends on konto
                ' and amounts rather than on the project itself.
                DynamicStuff()
            End If
        Else
            lbnProject.Text = ""
        End If
    End Sub
    Private Sub txtPartner_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPartner.Leave
        If txtPartner.Text <> "" Then
            lbnPartner.Text = CheckPartner(txtPartner.Text)
            If lbnPartner.Text = "" Then Skakanje("Partners")
        Else
            lbnPartner.Text = ""
        End If
    End Sub
    Private Sub txtProtu_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtProtu.Leave
        If txtProtu.Text <> "" Then
            ' The counter-konto is checked against the same konto list as the main konto but opens
            ' the browse with sender "Protu", so the result comes back to this field.
            lbnProtu.Text = CheckKonto(txtProtu.Text)
            If lbnProtu.Text = "" Then Skakanje("Protu")
        Else
            lbnProtu.Text = ""
        End If
    End Sub
    Private Sub txtTransakcija_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTransakcija.Leave
        If txtTransakcija.Text <> "" Then
            lbnTransakcija.Text = CheckTransakcija(txtTransakcija.Text)
            If lbnTransakcija.Text = "" Then
                Skakanje("Transakcije")
            Else
                ' A valid transakcija re-runs the layout, because for konto types 3 and 4 the
                ' transakcija decides whether trosak, aktivnost and SOE are shown.
                DynamicStuff()
            End If
        Else
            lbnTransakcija.Text = ""
        End If
    End Sub
    Private Sub txtIzvor_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIzvor.Leave
        If txtIzvor.Text <> "" Then
            lbnIzvor.Text = CheckIzvor(txtIzvor.Text)
            ' An unknown izvor opens the izvor browse narrowed to the entered project, or "%"
            ' without one.
            If lbnIzvor.Text = "" Then
                Dim Filter As String = ""
                If txtProject.Text = "" Then
                    Filter = "%"
                Else
                    Filter = txtProject.Text
                End If

                Skakanje("Izvori", Filter)
            End If

        Else
            lbnIzvor.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Checks the contract code against the konto type and, for types 2 to 4, fills in the
    ''' contract's defaults. Nothing happens while konto is empty.
    ''' </summary>
    Private Sub txtUgovor_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUgovor.Leave
        Dim KontoType As Integer = 0
        Try

            ' Exit Sub inside the Try leaves before any label changes. If CheckKontoType throws,
            ' the type becomes 0, no case matches, and the contract is not checked.
            If txtKonto.Text = "" Then Exit Sub
            KontoType = CheckKontoType(txtKonto.Text)
        Catch
            KontoType = 0
        End Try
        Select Case KontoType
            ' For type 1 the contract is checked with True. An unknown code clears the warning and
            ' opens the customer contract browser.
            Case 1
                If txtUgovor.Text <> "" Then
                    lbnUgovor.Text = CheckTender(txtUgovor.Text, True)
                    If lbnUgovor.Text = "" Then
                        lblUpozorenje.Text = ""
                        Dim ProjectFilter As String = ""
                        If txtProject.Text <> "" Then ProjectFilter = txtProject.Text
                        SkakanjeUgovori("UgovoriKupci")

                    End If
                Else
                    lbnUgovor.Text = ""
                    lblUpozorenje.Text = ""
                End If
            ' For types 2 to 4 an unknown contract opens the contract browser with sender "GK". A
            ' known one shows its warning and overwrites SOE, trosak, aktivnost and obrJed with
            ' the contract's defaults, refreshing each description. Values the user typed there
            ' earlier are replaced.
            Case 2, 3, 4
                If txtUgovor.Text <> "" Then
                    lbnUgovor.Text = CheckTender(txtUgovor.Text, False)
                    If lbnUgovor.Text = "" Then
                        lblUpozorenje.Text = ""
                        Dim ProjectFilter As String = ""
                        If txtProject.Text <> "" Then ProjectFilter = txtProject.Text
                        SkakanjeUgovori("GK")
                    Else 'Default vrijednosti prema ugovoru
                        lblUpozorenje.Text = CheckUgovorUpozorenje(txtUgovor.Text)

                        cboSOE.SelectedIndex = CheckDefaultSOE(txtUgovor.Text)

                        txtTrosak.Text = CheckDefaultTrosak(txtUgovor.Text)
                        lbnTrosak.Text = CheckTrosak(txtTrosak.Text)

                        txtAktivnost.Text = CheckDefaultAktivnost(txtUgovor.Text)
                        lbnAktivnost.Text = CheckAktivnost(txtAktivnost.Text)

                        txtObrJed.Text = CheckDefaultObrJed(txtUgovor.Text)
                        lbnObrJed.Text = CheckObrJed(txtObrJed.Text)
                    End If
                Else
                    lbnUgovor.Text = ""
                    lblUpozorenje.Text = ""
                End If
        End Select
    End Sub
    ''' <summary>
    ''' The same lookup pattern as izvor: an unknown trosak opens the trosak browse narrowed to the
    ''' entered project.
    ''' </summary>
    Private Sub txtTrosak_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTrosak.Leave
        If txtTrosak.Text <> "" Then
            lbnTrosak.Text = CheckTrosak(txtTrosak.Text)
            If lbnTrosak.Text = "" Then
                Dim Filter As String = ""
                If txtProject.Text = "" Then
                    Filter = "%"
                Else
                    Filter = txtProject.Text
                End If
                Skakanje("Troskovi", Filter)
            End If
        Else
            lbnTrosak.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' An unknown aktivnost opens the aktivnost browse narrowed to the entered project, or "%"
    ''' without one.
    ''' </summary>
    Private Sub txtAktivnost_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAktivnost.Leave
        If txtAktivnost.Text <> "" Then
            lbnAktivnost.Text = CheckAktivnost(txtAktivnost.Text)
            If lbnAktivnost.Text = "" Then
                Dim Filter As String = ""
                If txtProject.Text = "" Then
                    Filter = "%"
                Else
                    Filter = txtProject.Text
                End If
                Skakanje("Aktivnosti", Filter)
            End If
        Else
            lbnAktivnost.Text = ""
        End If
    End Sub
    Private Sub txtDuguje_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDuguje.Leave
        ' A blank amount becomes 0.00. A nonzero duguje zeroes potrazuje, so a row carries only
        ' one side: with potrazuje 20, typing 50 here leaves duguje 50 and potrazuje 0.00.
        ' DynamicStuff then runs because type 2 visibility depends on potrazuje.
        If txtDuguje.Text = "" Then txtDuguje.Text = FormatNumber(0, 2)
        If CDbl(txtDuguje.Text) <> 0 Then

            txtPotrazuje.Text = FormatNumber(0, 2)

        End If
        DynamicStuff()
    End Sub
    Private Sub txtPotrazuje_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPotrazuje.Leave
        ' The mirror of the duguje rule: a nonzero potrazuje zeroes duguje, then the layout is
        ' rebuilt for the new potrazuje.
        If txtPotrazuje.Text = "" Then txtPotrazuje.Text = FormatNumber(0, 2)
        If CDbl(txtPotrazuje.Text) <> 0 Then

            txtDuguje.Text = FormatNumber(0, 2)

        End If
        DynamicStuff()
    End Sub
    Private Sub txtObrJed_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtObrJed.Leave
        ' A valid obrJed code also re-runs DynamicStuff; an unknown one opens its browse without a
        ' filter.
        If txtObrJed.Text <> "" Then
            lbnObrJed.Text = CheckObrJed(txtObrJed.Text)
            If lbnObrJed.Text = "" Then
                Skakanje("ObrJed")
            Else
                DynamicStuff()
            End If
        Else
            lbnObrJed.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Opens the detail form for the entered contract, which needs both a contract and a konto. For
    ''' type 1 a form opens only under one specific MojaFirma.ShortName. A VRSTA of 0 from
    ''' CheckBRITENEXModul opens one customer contract form, and any other value opens the other,
    ''' with GmyID set to the contract code. Every other type opens TenderSingleForm with that ID.
    ''' </summary>
    Private Sub lbnUgovor_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbnUgovor.LinkClicked
        Dim KontoType As Integer = 0
        If txtUgovor.Text <> "" Then

            If txtKonto.Text <> "" Then
                KontoType = CheckKontoType(txtKonto.Text)

                If KontoType = 1 Then
                    If MojaFirma.ShortName = "BRITENEX" Then
                        If CheckBRITENEXModul(txtUgovor.Text) = 0 Then 'Stari ugovori
                            Try
                                UgovoriKupciZagadjivaci.Close()
                            Catch ex As Exception
                            End Try
                            UgovoriKupciZagadjivaci.Owner = Me
                            UgovoriKupciZagadjivaci.GmyID = txtUgovor.Text
                            UgovoriKupciZagadjivaci.Show()
                            UgovoriKupciZagadjivaci.BringToFront()
                        Else 'Novi ugovori
                            Try
                                UgovoriKupciAmbalaza.Close()
                            Catch ex As Exception
                            End Try
                            UgovoriKupciAmbalaza.Owner = Me
                            UgovoriKupciAmbalaza.GmyID = txtUgovor.Text
                            UgovoriKupciAmbalaza.Show()
                            UgovoriKupciAmbalaza.BringToFront()
                        End If
                    End If

                Else
                    Try
                        TenderSingleForm.Close()
                    Catch ex As Exception
                    End Try
                    TenderSingleForm.Owner = Me
                    TenderSingleForm.SetID(txtUgovor.Text)
                    TenderSingleForm.SetPosiljalac("GKSingle")
                    TenderSingleForm.Show()
                    TenderSingleForm.BringToFront()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the VRSTA column of tblTenderiKupci for the given tender, read through ExecuteScalar
    ''' and NullToNula. The contract link uses 0 against any other value to choose between its two
    ''' customer contract forms.
    ''' </summary>
    Private Function CheckBRITENEXModul(ByVal TenderID As Integer) As Integer
        Dim ret As Integer = 0
        Dim SQL As String = "SELECT VRSTA FROM dbo.tblTenderiKupci WHERE TenderID=" & TenderID
        Dim com As New SqlClient.SqlCommand(SQL, AppGetDB)
        ret = NullToNula(com.ExecuteScalar)
        com.Dispose()
        Return ret
    End Function
    ''' <summary>
    ''' Fills the PDV field from potrazuje as P − P / 1.17. For example, 117.00 gives 117 − 100 =
    ''' 17.00. A blank potrazuje is first set to 0.00, so the result is 0.00. The first assignment
    ''' holds the raw Double text, and the next line formats it to two decimals.
    ''' </summary>
    Private Sub lblPDVDa_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblPDVDa.LinkClicked
        If txtPotrazuje.Text = "" Then txtPotrazuje.Text = FormatNumber(0, 2)
        txtPDVDa.Text = CDbl(txtPotrazuje.Text) - (CDbl(txtPotrazuje.Text) / 1.17) 'IZRACUNATI 17%PDVa u svrhu iskazivanja PDVa na FAKTURI
        txtPDVDa.Text = FormatNumber(txtPDVDa.Text, 2)
        txtOpisLoc.Focus()
    End Sub
    Private Sub cmdCopy_Click(sender As Object, e As EventArgs) Handles cmdCopy.Click
        ' Copies the local description to the English one.
        txtOpisEng.Text = txtOpisLoc.Text
    End Sub

    Private Sub cmdCopyDatum_Click(sender As Object, e As EventArgs) Handles cmdCopyDatum.Click
        ' Copies the nalog date to the document date, but only when a nalog date exists.
        If txtDatNalog.Text <> "" Then txtDatDok.Text = txtDatNalog.Text
    End Sub

    ''' <summary>
    ''' Checks and writes the row. In order: the read-only guard, blank defaults, required fields,
    ''' konto-type rules, a series of yes/no warnings (each one aborts when gYesNo is 0 after
    ''' ShowYesNo), contract total checks, date checks, then the stored procedure call. After an
    ''' insert the form stays open for the next entry; after a modify the diary list is refreshed
    ''' and the form closes.
    ''' </summary>
    Private Sub Save()
        Dim SQL As String
        Dim i As Integer
        Dim com As SqlClient.SqlCommand
        Dim par As SqlClient.SqlParameter
        Dim ID As Integer = 0
        Dim PosiljalacsMsg As String = ""
        Dim KontoType As Integer = 0
        Dim TenderIznos As Double = 0
        Dim FakturaIznos As Double = 0
        Dim PlacanjeIznos As Double = 0
        Dim FakturaMes As Integer
        Dim FakturaGod As Integer
        Dim TrenutniMjIsti As Boolean
        Dim TrenutniMes As Integer
        Dim TrenutnaGod As Integer
        Dim TrenutniSljedeci As Boolean

        If MyReadOnly = True Then Exit Sub
        'Provjera Pogresno unesene podatke
        If txtDuguje.Text = "" Then txtDuguje.Text = FormatNumber(0, 2)
        If txtPotrazuje.Text = "" Then txtPotrazuje.Text = FormatNumber(0, 2)
        If txtPDVDa.Text = "" Then txtPDVDa.Text = FormatNumber(0, 2)
        If txtPDVNe.Text = "" Then txtPDVNe.Text = FormatNumber(0, 2)

        ' A blank obrJed is tried as code 1 and kept only if its lookup returns a description.
        ' Otherwise it is cleared again, and the missing-field check below reports it.
        If txtObrJed.Text = "" Then
            txtObrJed.Text = 1
            lbnObrJed.Text = CheckObrJed(txtObrJed.Text)
            If lbnObrJed.Text = "" Then
                txtObrJed.Text = ""
            End If
        End If
        If txtOpisEng.Text = "" Then txtOpisEng.Text = "-" 'zbog namirivanje

        'Provjeravanje da nedostaju neka Polja
        PosiljalacsMsg = ""
        ' Missing fields are all collected into one message before aborting, so the user sees
        ' every gap at once. The nalog and document dates are reported under the lblNalog and
        ' lblDok captions, which also name those dates.
        If txtVN.Text = "" Then PosiljalacsMsg &= MM(lblVN.Text)
        If txtNalog.Text = "" Then PosiljalacsMsg &= MM(lblNalog.Text)
        If txtDatNalog.Text = "" Then PosiljalacsMsg &= MM(lblNalog.Text)
        If txtKonto.Text = "" Then PosiljalacsMsg &= MM(lblKonto.Text)
        If txtProject.Text = "" Then PosiljalacsMsg &= MM(lblProject.Text)
        If txtObrJed.Text = "" Then PosiljalacsMsg &= MM(lblObrJed.Text)
        If txtDok.Text = "" Then PosiljalacsMsg &= MM(lblDok.Text)
        If txtDatDok.Text = "" Then PosiljalacsMsg &= MM(lblDok.Text)
        If PosiljalacsMsg <> "" Then
            MsgBox(MME(PosiljalacsMsg))
            Exit Sub
        End If

        'Provjeravanje stavki prema vrsti konta
        PosiljalacsMsg = ""
        ' The same konto type that drives DynamicStuff decides which extra fields are required.
        ' Each failing branch shows its message and stops the save.
        KontoType = CheckKontoType(txtKonto.Text)
        Select Case KontoType
            Case 1 'KUPCI - za kupce treba unet partner!
                PosiljalacsMsg = ""
                If txtPartner.Text = "" Then PosiljalacsMsg &= MM(lblPartner.Text)
                If PosiljalacsMsg <> "" Then
                    MsgBox(MME(PosiljalacsMsg))
                    txtPartner.Focus()
                    Exit Sub
                End If
            Case 2 'DOBVLJACI - za dobavljace treba partner osim ako nije za placanje plata, treba unet FMS,(POD,PID,TROSAK,AKTIVNOST) i IZVOR za svim izvorima
                PosiljalacsMsg = ""
                If txtPartner.Text = "" Then PosiljalacsMsg &= MM(lblPartner.Text)

                ' With FMRFakture = 1 and a nonzero potrazuje, izvor, trosak and aktivnost are
                ' also required. Their messages join the partner message, and focus goes to
                ' partner whichever field is missing.
                If MojaFirma.FMRFakture = 1 Then
                    If CDbl(txtPotrazuje.Text) <> 0 Then ' samo za FAKTURE DOBAVLJACA
                        If txtIzvor.Text = "" Then PosiljalacsMsg &= MM(lblIzvor.Text)
                        If txtTrosak.Text = "" Then PosiljalacsMsg &= MM(lblTrosak.Text)
                        If txtAktivnost.Text = "" Then PosiljalacsMsg &= MM(lblAktivnost.Text)
                    End If
                End If
                If PosiljalacsMsg <> "" Then
                    MsgBox(MME(PosiljalacsMsg))
                    txtPartner.Focus()
                    Exit Sub
                End If

            ' Types 3 and 4 need a transakcija, plus an izvor when Sistem = 0. This first message
            ' exits before the transakcija-specific checks, so both lists are never shown
            ' together.
            Case 3, 4 'MATERIJAL
                If txtTransakcija.Text = "" Then  'TRANSAKCIJA
                    PosiljalacsMsg &= MM(lblTransakcija.Text)
                End If
                If txtOpisEng.Text = "" Then PosiljalacsMsg &= MM(lblOpisEng.Text)
                If MojaFirma.Sistem = 0 Then
                    If txtIzvor.Text = "" Then PosiljalacsMsg &= MM(lblIzvor.Text) 'IZVOR
                End If

                If PosiljalacsMsg <> "" Then
                    MsgBox(MME(PosiljalacsMsg))
                    Exit Sub
                End If

                ' Transakcija 5 or 55 requires izvor, trosak and aktivnost; 1 or 11 requires only
                ' izvor. Other codes add nothing here.
                If txtTransakcija.Text = "5" Or txtTransakcija.Text = "55" Then
                    If txtIzvor.Text = "" Then PosiljalacsMsg &= MM(lblIzvor.Text) 'IZVOR
                    If txtTrosak.Text = "" Then PosiljalacsMsg &= MM(lblTrosak.Text) 'TROSAK
                    If txtAktivnost.Text = "" Then PosiljalacsMsg &= MM(lblAktivnost.Text) 'AKTIVNOST
                    If PosiljalacsMsg <> "" Then
                        MsgBox(MME(PosiljalacsMsg))
                        Exit Sub
                    End If
                ElseIf txtTransakcija.Text = "1" Or txtTransakcija.Text = "11" Then
                    If txtIzvor.Text = "" Then PosiljalacsMsg &= MM(lblIzvor.Text) 'IZVOR
                    If PosiljalacsMsg <> "" Then
                        MsgBox(MME(PosiljalacsMsg))
                        Exit Sub
                    End If
                End If

                ' Fixes which side each transakcija may use. A nonzero duguje is allowed only with
                ' 1, 11 or 3, and a nonzero potrazuje only with 5, 55 or 7; otherwise resource
                ' message 125 or 126 is shown and the save stops. So transakcija 7 with duguje 10
                ' is rejected, and 5 with potrazuje 10 passes.
                TrenutniSljedeci = True
                If CDbl(txtDuguje.Text) <> 0 Then  'ZADUZENJE
                    Select Case txtTransakcija.Text
                        Case 1, 11, 3
                            TrenutniSljedeci = True
                        Case Else
                            TrenutniSljedeci = False
                    End Select
                    If TrenutniSljedeci = False Then
                        MsgBox(LoadRes(125, -1))
                        Exit Sub
                    End If
                End If

                TrenutniSljedeci = True
                If CDbl(txtPotrazuje.Text) <> 0 Then  'RAZDUZENJE
                    Select Case txtTransakcija.Text
                        Case 5, 55, 7
                            TrenutniSljedeci = True
                        Case Else
                            TrenutniSljedeci = False
                    End Select
                    If TrenutniSljedeci = False Then
                        MsgBox(LoadRes(126, -1))
                        Exit Sub
                    End If
                End If
        End Select
        ' Konto types 0 and 1 never keep transakcija, trosak or aktivnost. Clearing them here
        ' makes the parameter code below send 0 for all three. Type 2 rows keep what was entered.
        If KontoType = 0 Or KontoType = 1 Then
            txtTransakcija.Text = ""
            lbnTransakcija.Text = ""

            txtTrosak.Text = ""
            lbnTrosak.Text = ""

            txtAktivnost.Text = ""
            lbnAktivnost.Text = ""
        End If

        'Provjeravanje da li je project = nekom od vodjenih projekata neki konta
        Dim ProjInt As Integer = 0
        ' If the konto is tied to a project (nonzero from CheckProjectKonto) and the entered
        ' project differs as an integer, the user must confirm before saving.
        If txtProject.Text <> "" Then
            ProjInt = CheckProjectKonto(txtKonto.Text)
            If ProjInt <> 0 Then 'Konto Vodi neki project 
                If CInt(txtProject.Text) <> ProjInt Then 'Ali korisnik je unio krivi project!
                    ShowYesNo(LoadRes(571, -1), LoadRes(572, -1), "FMS.Sys")
                    If gYesNo = 0 Then
                        Exit Sub
                    End If
                End If
            End If
        End If

        'Provjera da li PDV dodan na ROBE/MATERIJAL je na normalnoj vrijednosti: 17%
        If KontoType = 3 Or KontoType = 4 Then
            ' For transakcija 5 or 55 a zero from GetPostoDatum for the trosak, project and
            ' document date asks for confirmation.
            If txtTransakcija.Text = "5" Or txtTransakcija.Text = "55" Then 'PID
                If GetPostoDatum(txtTrosak.Text, txtProject.Text, txtDatDok.Text) = 0 Then
                    ShowYesNo(LoadRes(614, -1), LoadRes(572, -1), "FMS.Sys")
                    If gYesNo = 0 Then
                        Exit Sub
                    End If
                End If
            End If
        End If

        'Provjerava se za FMS da li je project tacan za Izvor koji se trenutno udara
        'UPOZORENJE, mora se otkljucati nakon sto se izvor poveze sa zadanim Projectom
        If KontoType = 3 Or KontoType = 4 Then
            ' The entered project text is compared with the project of the izvor as text. A blank
            ' izvor goes through PraznoToNula before the lookup.
            If txtProject.Text <> CheckIzvor_Project(PraznoToNula(txtIzvor.Text)) Then
                ShowYesNo(LoadRes(631, -1), LoadRes(572, -1), "FMS.Sys")
                If gYesNo = 0 Then
                    Exit Sub
                End If
            End If
        End If

        'Provjerava se za FMS da li je project tacan za AKTIVNOST ako je tip transakcije = PID ili POD
        If KontoType = 3 Or KontoType = 4 Then
            If txtTransakcija.Text = "5" Or txtTransakcija.Text = "55" Then
                ' For transakcija 5 or 55 the aktivnost must belong to the entered project, or the
                ' user must confirm the mismatch.
                If txtProject.Text <> CheckAktivnost_Project(PraznoToNula(txtAktivnost.Text)) Then
                    ShowYesNo(LoadRes(632, -1), LoadRes(572, -1), "FMS.Sys")
                    If gYesNo = 0 Then
                        Exit Sub
                    End If
                End If
            End If
        End If

        'Provjerava se za FMS da li je project tacan za Ugovor
        If KontoType = 3 Or KontoType = 4 Then
            ' A result of "-1" from CheckUgovor_Project skips this check. Any other result must
            ' equal the project text, or the user must confirm.
            Dim ProjectFromUgovor As String = CheckUgovor_Project(txtUgovor.Text)
            If ProjectFromUgovor <> "-1" Then
                If txtProject.Text <> ProjectFromUgovor Then 'Ugovor ne odgovara projektu!
                    ShowYesNo(LoadRes(633, -1), LoadRes(572, -1), "FMS.Sys")
                    If gYesNo = 0 Then
                        Exit Sub
                    End If
                End If
            End If
        End If


        ' Only the first year mismatch in a form session is asked about; a yes sets the flag. Once
        ' the flag is set, unequal years fall through to the month test. So a December nalog with
        ' a January document still prompts, while equal months in different years pass silently.
        If Year(CDate(txtDatNalog.Text)) <> Year(CDate(txtDatDok.Text)) AndAlso myPitaoGodineNisuIste = False Then 'Provjera da li su godine isti
            ShowYesNo(LoadRes(648, -1), LoadRes(572, -1), "FMS.Sys")
            If gYesNo = 0 Then
                Exit Sub
            Else
                myPitaoGodineNisuIste = True
            End If

        ElseIf Month(CDate(txtDatNalog.Text)) <> Month(CDate(txtDatDok.Text)) Then 'Provjera da li su mjeseci isti
            ShowYesNo(LoadRes(922, -1), LoadRes(572, -1), "FMS.Sys")
            If gYesNo = 0 Then
                Exit Sub
            End If
        End If


        ' A nalog or document date outside the current year prompts only while the flag is unset.
        ' A yes here also suppresses the year-mismatch prompt for later saves.
        If Year(CDate(txtDatDok.Text)) <> Year(Now) OrElse Year(CDate(txtDatNalog.Text)) <> Year(Now) Then ' Datum iz prethdnih godina
            If myPitaoGodineNisuIste = False Then
                ShowYesNo("Datum iz prethodnih godina!", LoadRes(572, -1), "FMS.Sys")
                If gYesNo = 0 Then
                    Exit Sub
                Else
                    myPitaoGodineNisuIste = True
                End If
            End If
        End If

        'za dobavljac i oni sto imaju FBR broj, mora se unijet protukonto projekat to 24400,2400,2410
        If KontoType = 3 Or KontoType = 4 Then


            ' For transakcija 3 or 7, when ObaveznoProtukonto = 1, a blank counter-konto only asks
            ' for confirmation; it does not block the save.
            If txtTransakcija.Text = "3" Or txtTransakcija.Text = "7" Then
                If MojaFirma.ObaveznoProtukonto = 1 Then 'Obavezno protukonto za dobavljace
                    If txtProtu.Text = "" Then
                        ShowYesNo(LoadRes(693, -1), LoadRes(572, -1), "FMS.Sys")
                        If gYesNo = 0 Then
                            Exit Sub
                        End If
                    End If
                End If
            End If

        End If
        'za dobavljac i oni sto imaju FBR broj, provjera maticne aktivnosti projekta (Pasivne)
        If KontoType = 3 Or KontoType = 4 Then
            If txtTransakcija.Text = "5" Or txtTransakcija.Text = "55" Then
                ' For transakcija 5 or 55 a passive aktivnost (CheckAktivnostPasivna returning
                ' True) needs confirmation.
                If CheckAktivnostPasivna(txtAktivnost.Text) = True Then
                    ShowYesNo(LoadRes(711, -1), LoadRes(572, -1), "FMS.Sys")
                    If gYesNo = 0 Then
                        Exit Sub
                    End If
                End If
            End If
        End If

        'Provjera prava: Da li je dodano u aktivnost konto iz projectID=2
        'ili ProjectID<>2 a da je unet drugi trosak
        If KontoType = 3 Or KontoType = 4 Then
            If txtTransakcija.Text = "5" Or txtTransakcija.Text = "55" Then
                ' Two combinations prompt with the same message 798: project flag "0" with a
                ' trosak whose project is not "-1", and project flag "1" with a trosak whose
                ' project is "-1". Every other combination passes.
                If CheckPosebnoTroskovi(txtProject.Text) = "0" And _
                    CheckTrosak_Project(txtTrosak.Text) <> "-1" Then 'normalno mora biti
                    ShowYesNo(LoadRes(798, -1), LoadRes(572, -1), "FMS.Sys")
                    If gYesNo = 0 Then
                        Exit Sub
                    End If
                ElseIf CheckPosebnoTroskovi(txtProject.Text) = "1" And _
                    CheckTrosak_Project(txtTrosak.Text) = "-1" Then '500 mora biti
                    ShowYesNo(LoadRes(798, -1), LoadRes(572, -1), "FMS.Sys")
                    If gYesNo = 0 Then
                        Exit Sub
                    End If
                End If
            End If
        End If

        ''Za BRITENEX
        ''Provjera da li je partner iz okruga 4243
        If MojaFirma.ShortName = "BRITENEX" Then
            If txtPartner.Text <> "" Then
                If Partner_Nije_4243(txtPartner.Text) = True Then
                    ShowYesNo("(BRITENEX) Partner nije iz FBiH! Provjerite knjiženje!", LoadRes(572, -1), "FMS.Sys")
                    If gYesNo = 0 Then
                        Exit Sub
                    End If
                End If
            End If

        End If


        'Za Tender i razduzenje
        'Provjera da li je suma svih izdatnica (iznos fakturisan) veca od ugovorenog!
        If KontoType = 2 Then
            ' For type 2 with a nonzero potrazuje and a contract, the sum of type 2 potrazuje on
            ' that contract plus this amount must not exceed Ugovoreno plus Aneks. Example: 1000 +
            ' 200 = 1200 allowed; other rows 900 plus this 400 = 1300, so the user is asked. A
            ' zero contract value skips the check.
            If CDbl(txtPotrazuje.Text) <> 0 And txtUgovor.Text <> "" Then
                'Uzima se vrijednost ugovoreno
                SQL = "SELECT ISNULL(Ugovoreno,0)+ISNULL(Aneks,0) AS UG FROM dbo.tblTenderi WHERE TenderID=@TenderID"
                com = New SqlClient.SqlCommand(SQL, AppGetDB)
                com.CommandType = CommandType.Text
                par = New SqlClient.SqlParameter("@TenderID", SqlDbType.Int)
                par.Value = txtUgovor.Text
                com.Parameters.Add(par)
                TenderIznos = NullToNula(com.ExecuteScalar)
                com.Dispose()
                If TenderIznos <> 0 Then
                    'Ovo se  uzima kao ukupnost vrijednosti FAKTURA
                    SQL = "SELECT SUM(dbo.tblGkMaster.POTRAZUJE) AS FAK "
                    SQL &= " FROM dbo.tblGkMaster INNER JOIN "
                    SQL &= " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
                    SQL &= " WHERE (dbo.tblKonta.KontoTypeID = 2) AND (dbo.tblGkMaster.UgovorID = @TenderID) "
                    ' Excluding ID = lblCode leaves out the stored copy of an edited row, so its
                    ' new amount replaces the old one in the sum. For a new row lblCode is "-1",
                    ' so every stored row counts.
                    SQL &= " AND (dbo.tblGkMaster.ID<>@ID) " 'Da ne uzme u ovog naloga!
                    com = New SqlClient.SqlCommand(SQL, AppGetDB)
                    com.CommandType = CommandType.Text
                    par = New SqlClient.SqlParameter("@TenderID", SqlDbType.Int)
                    par.Value = txtUgovor.Text
                    com.Parameters.Add(par)
                    par = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
                    par.Value = lblCode.Text
                    com.Parameters.Add(par)
                    FakturaIznos = NullToNula(com.ExecuteScalar)
                    com.Dispose()
                    FakturaIznos = FakturaIznos + CDbl(txtPotrazuje.Text) 'Dodajemo trenutnu fakturu
                    If FakturaIznos > TenderIznos Then
                        ShowYesNo("Suma svih fakura ovog ugovora je veća od Ugovorene vrijednosti! Ugovoreno:" & FormatNumber(TenderIznos, 2) & "    Ukupno Fakture:" & FormatNumber(FakturaIznos, 2), LoadRes(572, -1), "FMS.Sys")
                        If gYesNo = 0 Then
                            Exit Sub
                        End If
                    End If
                End If
                ' With an izvor entered and ABSIznos nonzero, the same sum is repeated for this
                ' izvor alone and compared directly with the Posto value from tblTenderiPosto.
                ' Example: Posto 500, other rows for this izvor 450, plus this 100 = 550, so the
                ' user is asked. A zero Posto skips it.
                If txtIzvor.Text <> "" Then
                    'Provjerava se za FMS da li je Vrijednost Fakture (izdatnice) veca od ugovorenog za dati Izvor iz iznosa posto za dati izvor u Ugovoru!
                    If MojaFirma.ABSIznos <> 0 Then
                        'Uzima se vrijednost ugovoreno
                        TenderIznos = 0
                        SQL = "SELECT ISNULL(Posto,0)AS UG FROM dbo.tblTenderiPosto "
                        SQL &= " WHERE TenderID=@TenderID "
                        SQL &= " AND IzvorID=@IzvorID "
                        com = New SqlClient.SqlCommand(SQL, AppGetDB)
                        com.CommandType = CommandType.Text
                        par = New SqlClient.SqlParameter("@TenderID", SqlDbType.Int)
                        par.Value = txtUgovor.Text
                        com.Parameters.Add(par)
                        par = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
                        par.Value = txtIzvor.Text
                        com.Parameters.Add(par)
                        TenderIznos = NullToNula(com.ExecuteScalar)
                        com.Dispose()
                        If TenderIznos <> 0 Then
                            'Uzimaju se vrijednosti svih faktura iz postojecih modula za ovaj TENDER
                            SQL = "SELECT SUM(dbo.tblGkMaster.POTRAZUJE) AS FAK "
                            SQL &= " FROM dbo.tblGkMaster INNER JOIN "
                            SQL &= " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
                            SQL &= " WHERE (dbo.tblKonta.KontoTypeID = 2) AND (dbo.tblGkMaster.UgovorID = @TenderID) "
                            SQL &= " AND (dbo.tblGkMaster.ID<>@ID) " 'Da ne uzme u ovog naloga!
                            SQL &= " AND (dbo.tblGKmaster.IzvorID=@IzvorID) "
                            com = New SqlClient.SqlCommand(SQL, AppGetDB)
                            com.CommandType = CommandType.Text
                            par = New SqlClient.SqlParameter("@TenderID", SqlDbType.Int)
                            par.Value = txtUgovor.Text
                            com.Parameters.Add(par)
                            par = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
                            par.Value = lblCode.Text
                            com.Parameters.Add(par)
                            par = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
                            par.Value = txtIzvor.Text
                            com.Parameters.Add(par)
                            FakturaIznos = NullToNula(com.ExecuteScalar)
                            com.Dispose()
                            FakturaIznos = FakturaIznos + CDbl(txtPotrazuje.Text) 'Dodajemo trenutnu fakturu
                            If FakturaIznos > TenderIznos Then
                                ShowYesNo("Suma svih fakura ovog ugovora za ovaj izvor je veća od Ugovorene vrijednosti za ovaj izvor! Ugovoreno za ovaj izvor:" & FormatNumber(TenderIznos, 2) & "    Ukupno Fakture za ovaj izvor:" & FormatNumber(FakturaIznos, 2), LoadRes(572, -1), "FMS.Sys")
                                If gYesNo = 0 Then
                                    Exit Sub
                                End If
                            End If
                        End If

                    End If
                End If

            End If

        End If
        'Za Tender i placanja
        'Provjera da li je suma svih placanja veca od ugovorenog!
        If KontoType = 3 Or KontoType = 4 Then
            ' For types 3 and 4 the potrazuje of all type 3 and 4 rows on the contract, plus this
            ' one, is compared with Ugovoreno plus Aneks. The same rule excludes this row's stored
            ' copy when editing.
            If CDbl(txtPotrazuje.Text) <> 0 And txtUgovor.Text <> "" Then
                'Uzima se vrijednost ugovoreno
                SQL = "SELECT ISNULL(Ugovoreno,0)+ISNULL(Aneks,0) AS UG FROM dbo.tblTenderi WHERE TenderID=@TenderID"
                com = New SqlClient.SqlCommand(SQL, AppGetDB)
                com.CommandType = CommandType.Text
                par = New SqlClient.SqlParameter("@TenderID", SqlDbType.Int)
                par.Value = txtUgovor.Text
                com.Parameters.Add(par)
                TenderIznos = NullToNula(com.ExecuteScalar)
                com.Dispose()
                If TenderIznos <> 0 Then
                    'Ovo se  uzima kao ukupnost vrijednosti PLACANJA
                    SQL = "SELECT SUM(dbo.tblGkMaster.POTRAZUJE) AS PLA "
                    SQL &= " FROM dbo.tblGkMaster INNER JOIN "
                    SQL &= " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
                    SQL &= " WHERE (dbo.tblKonta.KontoTypeID = 3 OR dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.UgovorID = @TenderID) "
                    SQL &= " AND (dbo.tblGkMaster.ID<>@ID) " 'Da ne uzme u ovog naloga!
                    com = New SqlClient.SqlCommand(SQL, AppGetDB)
                    com.CommandType = CommandType.Text
                    par = New SqlClient.SqlParameter("@TenderID", SqlDbType.Int)
                    par.Value = txtUgovor.Text
                    com.Parameters.Add(par)
                    par = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
                    par.Value = lblCode.Text
                    com.Parameters.Add(par)
                    PlacanjeIznos = NullToNula(com.ExecuteScalar)
                    com.Dispose()
                    PlacanjeIznos = PlacanjeIznos + CDbl(txtPotrazuje.Text) 'Dodajemo trenutno placanje
                    If PlacanjeIznos > TenderIznos Then
                        ShowYesNo("Suma svih plaćanja ovog ugovora je veća od Ugovorene vrijednosti! Ugovoreno:" & FormatNumber(TenderIznos, 2) & "    Ukupno Plaćanja:" & FormatNumber(PlacanjeIznos, 2), LoadRes(572, -1), "FMS.Sys")
                        If gYesNo = 0 Then
                            Exit Sub
                        End If
                    End If
                End If
            End If
        End If

        'Provjera da li je datum naloga iz prosle godine
        FakturaMes = Month(CDate(txtDatNalog.Text))
        FakturaGod = Year(CDate(txtDatNalog.Text))
        TrenutniMes = Month(Now)
        TrenutnaGod = Year(Now)
        TrenutniMjIsti = True
        If FakturaGod >= TrenutnaGod Then
            TrenutniMjIsti = True
        ElseIf FakturaGod + 1 = TrenutnaGod Then 'znaci prosla je tacno 1 godina
            If TrenutniMes = 1 Or TrenutniMes = 2 Then 'Poslije novogodisnjih odmora     
                TrenutniMjIsti = True
            Else
                TrenutniMjIsti = False
            End If
        Else
            TrenutniMjIsti = False
        End If
        If TrenutniMjIsti = False Then
            ShowYesNo("Datum Naloga je iz PROŠLIH godina!", "Da li ste sigurni da želite nastaviti sa knjiženjem ove stavke?", "FMS.Sys")
            If gYesNo = 0 Then
                Exit Sub
            End If
        End If

        ' For the same specific firm, a closed business year of the nalog date blocks the save
        ' with an information box, with no option to continue.
        If MojaFirma.ShortName = "BRITENEX" Then
            If GodinaZatvorena(Year(CDate(txtDatNalog.Text))) = True Then
                MsgBox("Ova poslovna godina je ZATVORENA, izmjene nisu moguće.", vbInformation, "INFO")
                Exit Sub
            End If
        End If


        'Priprema Payloada
        If lblCode.Text = "-1" Then
            ' A new entry calls GKMasterNew with @ID as an output parameter; an edit calls
            ' GKMasterModify with the ID taken from lblCode.
            SQL = "GKMasterNew"
        Else
            SQL = "GKMasterModify"
        End If
        com = New SqlClient.SqlCommand(SQL, AppGetDB())
        com.CommandType = CommandType.StoredProcedure

        par = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
        If lblCode.Text = "-1" Then
            par.Direction = ParameterDirection.Output
        Else
            par.Value = lblCode.Text
        End If
        com.Parameters.Add(par)
        ' VN, nalog, konto, partner and document number are trimmed before sending; the
        ' descriptions and counter-konto are sent as typed. The size limits (4, 16, 32 and 64
        ' characters) come from these parameter definitions.
        par = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
        par.Value = txtVN.Text.Trim
        com.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
        par.Value = txtNalog.Text.Trim
        com.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
        par.Value = CDate(txtDatNalog.Text)
        com.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
        par.Value = txtKonto.Text.Trim
        com.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
        par.Value = txtProject.Text
        com.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
        ' A blank partner is sent as 0, which LoadFields shows as blank again. Transakcija, izvor,
        ' contract, trosak and aktivnost below follow the same rule.
        If txtPartner.Text = "" Then
            par.Value = 0
        Else
            par.Value = txtPartner.Text.Trim
        End If
        com.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
        par.Value = txtDok.Text.Trim
        com.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
        par.Value = CDate(txtDatDok.Text)
        com.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
        ' Each amount is rounded to two decimals through FormatNumber before being passed as a
        ' Float parameter.
        par.Value = FormatNumber(CDbl(txtDuguje.Text), 2)
        com.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
        par.Value = FormatNumber(CDbl(txtPotrazuje.Text), 2)
        com.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
        par.Value = FormatNumber(CDbl(txtPDVDa.Text), 2)
        com.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
        par.Value = FormatNumber(CDbl(txtPDVNe.Text), 2)
        com.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
        par.Value = txtOpisLoc.Text
        com.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
        par.Value = txtProtu.Text
        com.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
        If txtTransakcija.Text = "" Then
            par.Value = 0
        Else
            par.Value = txtTransakcija.Text
        End If
        com.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
        If txtIzvor.Text = "" Then
            par.Value = 0
        Else
            par.Value = txtIzvor.Text
        End If
        com.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
        If txtUgovor.Text = "" Then
            par.Value = 0
        Else
            par.Value = txtUgovor.Text
        End If
        com.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
        par.Value = txtOpisEng.Text
        com.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
        If txtTrosak.Text = "" Then
            par.Value = 0
        Else
            par.Value = txtTrosak.Text
        End If
        com.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
        If txtAktivnost.Text = "" Then
            par.Value = 0
        Else
            par.Value = txtAktivnost.Text
        End If
        com.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
        ' Every save, including a modification, sends Knjizeno as 0.
        par.Value = 0
        com.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@SOE", SqlDbType.Int)
        ' The SOE value is the combo position, which PopulateCBOSOE makes equal to the item ID.
        par.Value = cboSOE.SelectedIndex
        com.Parameters.Add(par)

        par = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Int)
        ' The obrJed text is passed as is; the required-field check above has already ensured it
        ' is not blank.
        par.Value = txtObrJed.Text
        com.Parameters.Add(par)

        par = New SqlClient.SqlParameter("@PDVPovrat", SqlDbType.Int)
        If chkPovrat.Checked = False Then
            par.Value = 0
        Else
            par.Value = 1
        End If
        com.Parameters.Add(par)
        com.ExecuteNonQuery()
        If lblCode.Text = "-1" Then
            ' For a new row the ID generated by GKMasterNew is read back from the output parameter
            ' after ExecuteNonQuery. It is used below to select the new row in the diary list.
            ID = com.Parameters("@ID").Value
        Else
            ID = lblCode.Text
        End If
        com.Dispose()




        If lblCode.Text = "-1" Then
            ' After an insert the diary lists are refilled. The LB entry whose text and second
            ' column match this VN and nalog is selected, then the LV row whose text equals the
            ' new ID.
            GKDnevniForm.PopulateLB()
            For i = 0 To GKDnevniForm.LB.Items.Count - 1
                If GKDnevniForm.LB.Items(i).Text = txtVN.Text And GKDnevniForm.LB.Items(i).SubItems(1).Text = txtNalog.Text Then
                    GKDnevniForm.LB.Items(i).Selected = True
                    GKDnevniForm.LB.Items(i).Focused = True
                    GKDnevniForm.LB.Items(i).EnsureVisible()
                    Exit For
                End If
            Next
            For i = 0 To GKDnevniForm.LV.Items.Count - 1
                If GKDnevniForm.LV.Items(i).Text = ID Then
                    GKDnevniForm.LV.Items(i).Selected = True
                    GKDnevniForm.LV.Items(i).Focused = True
                    GKDnevniForm.LV.Items(i).EnsureVisible()
                    Exit For

                End If
            Next
        End If
        Sviraj("STAVKA")
        If lblCode.Text = "-1" Then
            ' After an insert the form stays in new mode. With a counter-konto, it becomes the
            ' konto of the next line and the amounts swap sides: duguje 100, potrazuje 0 becomes
            ' duguje 0.00, potrazuje 100.00. PDV is reset, and VN, nalog, dates, project, partner
            ' and descriptions carry over.
            If txtProtu.Text <> "" Then 'samo ja prebacujem ovo protukonto u konto, posto, u protukontu se nigdje ne moze udarati !, i posto se to protokonto treba nalaziti u prethodonj stavki pa ce korisniku biti jasniji rad
                txtKonto.Text = txtProtu.Text
                lbnKonto.Text = lbnProtu.Text
                txtProtu.Text = ""
                lbnProtu.Text = ""
                Dim jj As Double = CDbl(txtDuguje.Text)
                txtDuguje.Text = txtPotrazuje.Text
                txtPotrazuje.Text = FormatNumber(jj, 2)
                txtPDVDa.Text = FormatNumber(0, 2)
                txtPDVNe.Text = FormatNumber(0, 2)
                txtOpisLoc.Focus()
            Else
                ' Without a counter-konto, OstaviKonto = 0 clears the konto for the next line.
                ' OstaviKonto = 1 keeps the konto, zeroes both amounts and puts focus on partner
                ' instead.
                If MojaFirma.OstaviKonto = 0 Then
                    txtKonto.Text = ""
                    lbnKonto.Text = ""
                    txtKonto.Focus()
                Else
                    txtPartner.Focus()
                    txtDuguje.Text = FormatNumber(0, 2)
                    txtPotrazuje.Text = FormatNumber(0, 2)
                End If

            End If
            ' The layout is rebuilt because the konto or the amounts have just changed.
            DynamicStuff()
        Else
            ' After a modify only the row list is refilled. The saved row is reselected by ID and
            ' made visible, then the dialog closes.
            GKDnevniForm.PopulateLV()
            For i = 0 To GKDnevniForm.LV.Items.Count - 1
                If GKDnevniForm.LV.Items(i).Text = ID Then
                    GKDnevniForm.LV.SelectedItems.Clear() 'zato se koristi ovo, jer ako se stisne F1 ovo nece lijepo radit
                    'Hard Clear bez ovog
                    GKDnevniForm.LV.Items(i).Selected = True
                    GKDnevniForm.LV.Items(i).Focused = True
                    GKDnevniForm.LV.Items(i).EnsureVisible()
                    Exit For
                End If
            Next
            Me.Close()
        End If

    End Sub
End Class
