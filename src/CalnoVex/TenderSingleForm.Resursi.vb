' Sets the captions of the tender form's tabs, labels, list columns and buttons, and loads two of
' its list views from the database. Resursi takes most texts from LoadRes and chooses some of them
' by MojaFirma.ABSIznos and MojaFirma.Currency. It also hides the save button when the sender
' passed to SetPosiljalac is "GKSingle", and shows the plan labels when MozelKreditModul allows it
' for MyID. UserRights makes the form read-only for users whose TE is 1. PopulateLVOstalo and
' PopulateLVFinansije both query by MyID, rebuild their list view from a data reader and select
' the first row; the finance list also gets a separator row and a totals row.
Partial Public Class TenderSingleForm

    ''' <summary>
    ''' Only assigns texts and visibility and loads no data. Some captions depend on MojaFirma,
    ''' MyPosiljalac and MyID, so those values have to be set before this runs.
    ''' </summary>
    Private Overloads Sub Resursi()
        Me.Text = LoadRes(120)
        Me.CancelButton = cmdExit
        v.Text = LoadRes(158)
        TabPage2.Text = LoadRes(159)
        ' ABSIznos chooses between two caption sets: 0 gives the captions from resource 583 here
        ' and 243 below, and any other value gives 715 here and 168 below. The same test decides
        ' the ColumnHeader27 and lblPosto captions further down.
        If MojaFirma.ABSIznos = 0 Then
            TabPage4.Text = LoadRes(583)
        Else
            TabPage4.Text = LoadRes(715)
        End If

        TabPage3.Text = LoadRes(160)
        TabPage1.Text = "Monitoring"
        TabPage6.Text = "Kofinansiranje"
        cmdExit.Text = LoadRes(22, 0)
        cmdSave.Text = LoadRes(55, 0)

        ' Left empty here so the label shows nothing until code outside this method fills it.
        lblTenderID.Text = ""
        lblProject.Text = LoadRes(53) + ":"
        lblWBCode.Text = "WB Code:"
        lblNazivEng.Text = LoadRes(71) + " (English):"
        lblNazivLoc.Text = LoadRes(71) + " (Local):"
        lblPartner.Text = LoadRes(86) + ":"
        lblGrad.Text = LoadRes(73) + ":"
        lblTrosak.Text = LoadRes(95) + ":"
        lblAktivnost.Text = LoadRes(96) + ":"
        lblReceived.Text = LoadRes(162) + ":"
        lblNODate.Text = LoadRes(163) + ":"
        lblSigned.Text = LoadRes(164) + ":"
        lblArchived.Text = LoadRes(165) + ":"
        lblObrJed.Text = LoadRes(539) + ":"
        lblNapomena.Text = LoadRes(167) + ":"
        lblActual.Text = LoadRes(608) + ":"
        lblPlan.Text = LoadRes(609) + ":"
        lblCanceled.Text = LoadRes(610) + ":"
        lblCompleted.Text = LoadRes(750) + ":"

        ColumnHeader3.Text = "ID"
        ColumnHeader4.Text = LoadRes(71)
        ColumnHeader5.Text = LoadRes(166)
        ColumnHeader1.Text = LoadRes(167)
        ColumnHeader2.Text = "TypeID"

        lblUgovoreno.Text = LoadRes(168) + ":"
        lblAneks.Text = LoadRes(169) + ":"
        lblUkupno.Text = LoadRes(170) + ":"
        lblNeFakturirano.Text = LoadRes(171) + ":"
        lblNeplaceno.Text = LoadRes(172) + ":"
        lblObaveze.Text = LoadRes(173) + ":"
        lblTipUgovora.Text = LoadRes(260) + ":"
        lblJM.Text = LoadRes(262) + ":"
        lblKol.Text = LoadRes(211) + ":"
        lblDefaultSOE.Text = "Default SOE/SS:"
        lblFond.Text = "Fond:"
        lblKorisnik.Text = LoadRes(205) + ":"
        lblUpozorenje.Text = LoadRes(16) + ":"

        lblOpisLoc.Text = LoadRes(91) + " (Local):"
        lblOpisEng.Text = LoadRes(91) + " (English):"

        cmdSlika.Text = LoadRes(792) + " 1..."
        lnkPrikaziSliku.Text = LoadRes(791) + " 1"
        cmdSlika2.Text = LoadRes(792) + " 2..."
        lnkPrikaziSliku2.Text = LoadRes(791) + " 2"
        ColumnHeader6.Text = "ID"
        ColumnHeader7.Text = LoadRes(84)
        ColumnHeader8.Text = LoadRes(90)
        ColumnHeader9.Text = LoadRes(174)
        ColumnHeader10.Text = LoadRes(175)
        ColumnHeader12.Text = LoadRes(91)
        ColumnHeader16.Text = LoadRes(96)

        ColumnHeader17.Text = "ID"
        ColumnHeader18.Text = LoadRes(84)
        ColumnHeader19.Text = LoadRes(90)
        ColumnHeader20.Text = LoadRes(748)
        ColumnHeader22.Text = LoadRes(91)

        ColumnHeader11.Text = ""
        ColumnHeader13.Text = LoadRes(93)
        ' The currency code is appended as it stands, so a Currency of "EUR" gives the header
        ' "Fond EUR".
        ColumnHeader14.Text = "Fond " + MojaFirma.Currency
        If MojaFirma.ABSIznos = 0 Then
            ColumnHeader27.Text = LoadRes(243)
            lblPosto.Text = LoadRes(243) + ":"
        Else
            ' With a nonzero ABSIznos, the column and its label show an amount in the firm's
            ' currency rather than the resource-243 caption.
            ColumnHeader27.Text = LoadRes(168) + " " + MojaFirma.Currency
            lblPosto.Text = LoadRes(168) + " " + MojaFirma.Currency + ":"
        End If
        lblPlanFond.Text = "Fond " + MojaFirma.Currency + ":"
        ' MyPosiljalac is read only at this point. A sender set through SetPosiljalac after
        ' Resursi has run does not hide cmdSave here.
        If MyPosiljalac = "GKSingle" Then
            cmdSave.Visible = False
        End If

        ColumnHeader21.Text = ""
        ColumnHeader23.Text = "Status"
        ColumnHeader24.Text = LoadRes(609)

        lblStatusNew.Text = LoadRes(41) + " Status" + "/" + LoadRes(90) + ":"

        TabPage5.Text = LoadRes(878)
        lblVrstaObracuna.Text = LoadRes(843) + ":"
        lblNoPaymants.Text = LoadRes(844) + ":"
        lblKamata.Text = LoadRes(845) + " %:"
        lblEurBor.Text = LoadRes(846) + " %/Stari:"
        lblUkupnoKamata.Text = LoadRes(847) + " %:"
        lblMetodObracuna.Text = LoadRes(862) + ":"
        lblDatumPrveGlavnice.Text = LoadRes(863) + ":"
        lblDatumPrveKamate.Text = LoadRes(864) + ":"

        ColumnHeader25.Text = ""
        ColumnHeader26.Text = LoadRes(293)
        ColumnHeader28.Text = LoadRes(90)
        ColumnHeader29.Text = LoadRes(852)
        ColumnHeader30.Text = LoadRes(853)
        ColumnHeader31.Text = LoadRes(854)
        ColumnHeader32.Text = LoadRes(856)
        ColumnHeader33.Text = LoadRes(858)
        ColumnHeader34.Text = LoadRes(857)

        ColumnHeader35.Text = LoadRes(84)
        ColumnHeader36.Text = LoadRes(169)
        kns.Text = LoadRes(897)
        cbPrivremeni.Text = LoadRes(902)

        lblDatumEuriBor.Text = "Datum Promjene Libor:"

        cmdNewKredit.Text = LoadRes(41)
        cmdModifyKredit.Text = LoadRes(42)
        cmdRefreshKredit.Text = LoadRes(855)
        cmdRefreshZatvoreno.Text = LoadRes(879)

        lblKR_RBR.Text = LoadRes(293) + ":"
        lblKR_Datum.Text = LoadRes(90) + ":"
        lblKR_Isplata.Text = LoadRes(852) + ":"
        lblKR_Glavnica.Text = LoadRes(853) + ":"
        lblKR_Kamata.Text = LoadRes(854) + ":"
        lblKR_Rata.Text = LoadRes(856) + ":"
        lblKR_Nalog.Text = LoadRes(84) + ":"
        lblKR_Zatvoreno.Text = LoadRes(857) + ":"
        lblKR_Balance.Text = LoadRes(169) + ":"

        ' A MyID of 0 skips the MozelKreditModul call entirely, and the three plan labels keep
        ' their design-time visibility.
        If MyID <> 0 Then
            If MozelKreditModul(CStr(MyID), 0) = True Then
                lblNODatePlan.Text = "<-" + LoadRes(904)
                lblSignedPlan.Text = "<-" + LoadRes(905)
                ' This label shows MyKNS directly instead of a resource text.
                lblCompletedPlan.Text = MyKNS

                lblNODatePlan.Visible = True
                lblSignedPlan.Visible = True
                lblCompletedPlan.Visible = True
            End If
        End If

        lblIznosKofinansiranja.Text = "Kofinansiranje KM:"
        lblUgovoreno2.Text = "Iznos Ugovora KM:"
        lblUkupno2.Text = "Ukupno Vrijednost Projekta KM:"

        lblKofinPosto.Text = ""
        lblUgovorenoPosto.Text = ""

        ColumnHeader37.Text = "ID"
        ColumnHeader38.Text = "Datum"
        ColumnHeader39.Text = "Opis"
        ColumnHeader40.Text = "Kofin KM"
        ColumnHeader41.Text = "Kofin Sld"
        ColumnHeader42.Text = "Ugov KM"
        ColumnHeader43.Text = "Ugov Sld"
        ColumnHeader44.Text = "Kofin Avans"
        ColumnHeader45.Text = "Ugov Avans"

        cmdNoviKofin.Text = LoadRes(41)
        cmdModifyKofin.Text = LoadRes(42)
        lblDatumKofin.Text = "Datum"
        lblOpisKofin.Text = "Opis:"

        lblOpcinaIznos.Text = "Kofinansiranje KM:"
        lblPCUIznos.Text = "Ugovoreno KM:"
        lblOpcinaAvans.Text = "Kofinansiranje Avans:"
        lblPCUAvans.Text = "Ugovoreno Avans:"

        TabPage7.Text = "Budžet"
        cob_ID.Text = "ID"
        cob_Izvor.Text = "Izvor"
        cob_Godina.Text = "Godina"
        cob_IznosKM.Text = "Iznos KM"
        cob_valuta.Text = "Valuta"
        cob_IznosVAL.Text = "Iznos VAL"
        cmdBudgetRefresh.Text = "Osvježi"
        cmdBudgetModify.Text = "Izmjeni"
        ColumnHeader51.Text = "ID"
        ColumnHeader52.Text = "Izvor"
        ColumnHeader53.Text = "Godina"
        ColumnHeader54.Text = "Kvartal"
        ColumnHeader55.Text = "Iznos KM"

    End Sub

    ''' <summary>
    ''' Only stores the value. It matters when called before Resursi, which reads MyPosiljalac to
    ''' decide whether cmdSave is shown.
    ''' </summary>
    Friend Sub SetPosiljalac(Posiljalac As String)
        MyPosiljalac = Posiljalac
    End Sub

    ''' <summary>
    ''' A TE value of 1 hides both editing buttons and sets MyReadOnly for the rest of the form to
    ''' check. Any other value leaves everything as it is, so this method never re-enables the
    ''' buttons.
    ''' </summary>
    Private Sub UserRights()
        'READ ONLY
        If CurrentUser.TE = 1 Then
            cmdSave.Visible = False
            cmdStatusNew.Visible = False
            MyReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' Loads the "other data" rows for tender MyID through the TenderOstaloLV stored procedure, one
    ''' list item per row, then selects the first item.
    ''' </summary>
    Private Sub PopulateLVOstalo()
        Dim sqlComm As New SqlClient.SqlCommand("TenderOstaloLV", AppGetDB)
        sqlComm.CommandType = CommandType.StoredProcedure

        Dim MyParam As New SqlClient.SqlParameter("@TenderID", SqlDbType.Int)
        MyParam.Value = MyID
        sqlComm.Parameters.Add(MyParam)
        LVOstalo.Items.Clear()

        Dim MyReader As SqlClient.SqlDataReader = sqlComm.ExecuteReader
        sqlComm.Dispose()

        LVOstalo.Items.Clear()
        Dim ListItem As ListViewItem
        Try
        While MyReader.Read
            ListItem = New ListViewItem
            ' Column layout: Text holds ID and Tag holds TipID, followed by the type name, the
            ' value, Napomena, TipType and Izbornik as sub-items.
            ListItem.Text = MyReader("ID")
            ListItem.Tag = MyReader("TipID")
            ' Only the exact string "English" selects the English name column; any other language
            ' gets the local name.
            If CurrentUser.Language = "English" Then
                ListItem.SubItems.Add(NullToPrazno(MyReader("TipNazivEng")))
            Else
                ListItem.SubItems.Add(NullToPrazno(MyReader("TipNazivLoc")))
            End If
            ' TipType decides which source column supplies the value: 0 takes Broj as a number, 1
            ' takes Tekst, 2 takes Datum.
            Dim Type As Double = NullToNula(MyReader("TipType"))

            If Type = 0 Then
                ' Numbers are shown with two decimals and regional defaults for leading digit,
                ' parentheses and grouping. For example, a Broj of 1234.5 becomes 1,234.50 under a
                ' culture that groups with commas.
                ListItem.SubItems.Add(FormatNumber(NullToNula(MyReader("Broj")), 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault))
            ElseIf Type = 1 Then
                If NullToPrazno(MyReader("Tekst")) = "" Then
                    ' An empty or null text is replaced by the MyNijeDefinirano placeholder, so
                    ' the value column is never blank for this type.
                    ListItem.SubItems.Add(MyNijeDefinirano)
                Else
                    ListItem.SubItems.Add(NullToPrazno(MyReader("Tekst")))
                End If
            ElseIf Type = 2 Then
                If NullToPrazno(MyReader("Datum")) = "" Then
                    ListItem.SubItems.Add(MyNijeDefinirano)
                Else
                    ListItem.SubItems.Add(NullToPrazno(MyReader("Datum")))
                End If
            End If
            ListItem.SubItems.Add(NullToPrazno(MyReader("Napomena")))
            ListItem.SubItems.Add(NullToNula(MyReader("TipType")))
            ListItem.SubItems.Add(MyReader("Izbornik"))
            LVOstalo.Items.Add(ListItem)
        End While
        Finally
            ' Runs even if reading a row throws, so the reader is closed before the exception
            ' leaves the method.
            MyReader.Close()
        End Try
        ' The selection happens after the reader is closed. It only happens when at least one row
        ' was loaded.
        If LVOstalo.Items.Count > 0 Then LVOstalo.Items(0).Selected = True
    End Sub

    ''' <summary>
    ''' Lists the invoice and payment entries of contract MyID, then appends a dashed separator row
    ''' and a row with the invoice and payment totals.
    ''' </summary>
    Private Sub PopulateLVFinansije()
        Dim sQuery As String = ""
        ' The BRITENEX branch takes the order date (DATNALOG) instead of the document date, but aliases
        ' it as DATDOK. The reading loop below then reads the same column name in both branches.
        ' The rows are sorted by whichever date is shown, with ID breaking ties.
        If MojaFirma.ShortName <> "BRITENEX" Then

            sQuery = "SELECT ID, VNID, NALOG, DOK, DATDOK AS DATDOK, Faktura, Placanje, OPISENG, OPISLOC, SubAktivnostNazivENG, SubAktivnostNazivLOC  " & vbCrLf
            sQuery = sQuery + "FROM dbo.TenderFinansijeLV_fn(@UgovorID) TenderFinansijeLV_fn  " & vbCrLf
            sQuery = sQuery + "ORDER BY DATDOK, ID " & vbCrLf
        Else
            sQuery = "SELECT ID, VNID, NALOG, DOK, DATNALOG AS DATDOK, Faktura, Placanje, OPISENG, OPISLOC, SubAktivnostNazivENG, SubAktivnostNazivLOC  " & vbCrLf
            sQuery = sQuery + "FROM dbo.TenderFinansijeLV_fn(@UgovorID) TenderFinansijeLV_fn  " & vbCrLf
            sQuery = sQuery + "ORDER BY DATNALOG, ID " & vbCrLf
        End If

        ' The query text contains only fixed SQL. The contract ID is passed as the @UgovorID
        ' parameter and is not concatenated into the string.
        Dim sqlComm As New SqlClient.SqlCommand(sQuery, AppGetDB)
        sqlComm.CommandType = CommandType.Text

        Dim MyParam As New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
        MyParam.Value = MyID
        sqlComm.Parameters.Add(MyParam)
        LVFinansije.Items.Clear()

        Dim MyReader As SqlClient.SqlDataReader = sqlComm.ExecuteReader
        sqlComm.Dispose()

        Dim ListItem As ListViewItem
        Dim dFak As Double = 0
        Dim dPlac As Double = 0
        While MyReader.Read
            ListItem = New ListViewItem
            ListItem.Text = MyReader("ID")
            ' The voucher ID and order number share one column, joined as "VNID - Nalog". A null
            ' in either part shows as empty text beside the dash.
            ListItem.SubItems.Add(NullToPrazno(MyReader("VNID")) + " - " + NullToPrazno(MyReader("Nalog")))
            ListItem.SubItems.Add(NullToPrazno(MyReader("DATDOK")))
            ListItem.SubItems.Add(FormatNumber(NullToNula(MyReader("Faktura")), 2))
            ListItem.SubItems.Add(FormatNumber(NullToNula(MyReader("Placanje")), 2))
            If CurrentUser.Language = "English" Then
                ListItem.SubItems.Add(NullToPrazno(MyReader("OPISENG")))
                ListItem.SubItems.Add(NullToPrazno(MyReader("SubAktivnostNazivENG")))
            Else
                ListItem.SubItems.Add(NullToPrazno(MyReader("OPISLOC")))
                ListItem.SubItems.Add(NullToPrazno(MyReader("SubAktivnostNazivLOC")))
            End If

            ' Each amount is rounded to two decimals by FormatNumber and converted back to Double
            ' before it is added. The totals therefore match the sum of the shown figures: rows of
            ' 10.004 and 5.006 add up as 10.00 + 5.01 = 15.01.
            dFak = dFak + FormatNumber(NullToNula(MyReader("Faktura")), 2)
            dPlac = dPlac + FormatNumber(NullToNula(MyReader("Placanje")), 2)
            LVFinansije.Items.Add(ListItem)
        End While
        MyReader.Close()


        ' The separator and totals rows are added only when at least one data row exists, so an
        ' empty contract shows an empty list and no zero totals.
        If LVFinansije.Items.Count > 0 Then
            ListItem = New ListViewItem
            ' A Text of -1 marks both summary rows, setting them apart from data rows, which carry
            ' a database ID.
            ListItem.Text = -1
            ListItem.SubItems.Add(" ")
            ListItem.SubItems.Add(" ")
            ' The dashes sit in the invoice and payment columns, directly above the totals in the
            ' next row.
            ListItem.SubItems.Add(" ------------------")
            ListItem.SubItems.Add(" ------------------")
            ListItem.SubItems.Add(" ")
            LVFinansije.Items.Add(ListItem)

            ListItem = New ListViewItem
            ListItem.Text = -1
            ListItem.SubItems.Add(" ")
            ListItem.SubItems.Add(" ")
            ListItem.SubItems.Add(FormatNumber(dFak, 2))
            ListItem.SubItems.Add(FormatNumber(dPlac, 2))
            ListItem.SubItems.Add(" ")
            LVFinansije.Items.Add(ListItem)
        End If

        ' Data rows are added before the summary rows, so whenever any data row exists the first
        ' data row is the one selected.
        If LVFinansije.Items.Count > 0 Then LVFinansije.Items(0).Selected = True
    End Sub

End Class
