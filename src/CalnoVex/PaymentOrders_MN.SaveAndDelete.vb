' Saves, prints and deletes payment orders made of a header row and its line rows, with every
' command run on the connection returned by AppGetDB. SaveZag and SaveSta check the form fields
' and pick a New or Modify stored procedure by whether lblCodeZag or lblCodeSta holds "-1". After
' running it, they repopulate the matching list view and reselect the saved row by its ID. Lines
' belong to the header selected in LVZag, so SaveSta, Printaj and DeleteZag all read that
' selection. Printaj recomputes each line's IDA and VLADA split before opening the report, and the
' two link handlers open BrowseKonta.
Imports System.Data.SqlClient
Partial Public Class PaymentOrders_MN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the header fields and inserts or updates the header through a stored procedure. It
    ''' then reloads LVZag with the saved header selected. Missing fields are gathered into one
    ''' message, and nothing is written while any is missing.
    ''' </summary>
    Private Sub SaveZag()
        Dim SPName As String
        Dim i As Integer
        Dim r1 As Integer
        Dim cmd As SqlCommand
        Dim Param As SqlParameter
        Dim ST As String = ""
        ' Each empty required field appends MM of its label text to ST. ST stays empty only when
        ' every check passes.
        If txtDatum.Text = "" Then ST &= MM(lblDatum.Text)
        If cboProject.Text = "" Then ST &= MM(lblProject.Text)
        If cboPartner.Text = "" Then ST &= MM(lblPartner.Text)
        If cboVN.Text = "" Then ST &= MM(lblVN.Text)
        If cboIzvor1.Text = "" Then ST &= MM(lblIzvor1.Text)
        If cboIzvor2.Text = "" Then ST &= MM(lblIzvor2.Text)
        If txtDOK.Text = "" Then ST &= MM(lblDok.Text)
        If txtDatDok.Text = "" Then ST &= MM(lblDatDok.Text)
        If ST <> "" Then
            MsgBox(MME(ST))
            Exit Sub
        End If
        ' "-1" in lblCodeZag marks a header not yet stored, which selects the insert procedure.
        ' Any other value selects the modify procedure.
        If Me.lblCodeZag.Text = "-1" Then
            SPName = "PaymentOrdersNewZag_MN"
        Else
            SPName = "PaymentOrdersModifyZag_MN"
        End If
        cmd = New SqlCommand(SPName, AppGetDB())
        With cmd
            .CommandType = CommandType.StoredProcedure
            ' next param
            Param = New SqlParameter("@ZagID", SqlDbType.Int)
            ' On insert, @ZagID is an output parameter that the procedure fills with the new ID,
            ' read back after ExecuteNonQuery. On modify, it carries the number in txtBroj.
            If Me.lblCodeZag.Text = "-1" Then
                Param.Direction = ParameterDirection.Output
            Else
                Param.Value = Me.txtBroj.Text
            End If
            .Parameters.Add(Param)
            Param = New SqlParameter("@Datum", SqlDbType.SmallDateTime)
            Param.Value = Me.txtDatum.Text
            .Parameters.Add(Param)
            Param = New SqlParameter("@ProjectID", SqlDbType.Int)
            ' Combo items expose an ID property. SelectedItem is read only when the combo shows
            ' text, and an empty combo sends 0.
            If (Me.cboProject.Text <> "") Then Param.Value = Me.cboProject.SelectedItem.ID Else Param.Value = 0
            .Parameters.Add(Param)
            Param = New SqlParameter("@PartnerID", SqlDbType.Int)
            If (Me.cboPartner.Text <> "") Then Param.Value = Me.cboPartner.SelectedItem.ID Else Param.Value = 0
            .Parameters.Add(Param)
            Param = New SqlParameter("@UgovorID", SqlDbType.Int)
            ' The typed text goes to an Int parameter and is converted when the command runs. An
            ' empty box sends 0.
            If (Me.txtUgovor.Text <> "") Then Param.Value = Me.txtUgovor.Text Else Param.Value = 0
            .Parameters.Add(Param)
            Param = New SqlParameter("@TestKey", SqlDbType.NVarChar, 64)
            Param.Value = Me.txtTestKey.Text
            .Parameters.Add(Param)
            Param = New SqlParameter("@Details", SqlDbType.NVarChar, 64)
            Param.Value = Me.txtDetalji.Text
            .Parameters.Add(Param)
            Param = New SqlParameter("@Pripremio", SqlDbType.Int)
            If (Me.cboPripremio.Text <> "") Then Param.Value = Me.cboPripremio.SelectedItem.ID Else Param.Value = 0
            .Parameters.Add(Param)
            Param = New SqlParameter("@Ovjerio", SqlDbType.Int)
            If (Me.cboOvjerio.Text <> "") Then Param.Value = Me.cboOvjerio.SelectedItem.ID Else Param.Value = 0
            .Parameters.Add(Param)
            Param = New SqlParameter("@Issued", SqlDbType.SmallDateTime)
            ' Issued, Signed and Paid are optional, and an empty box sets Value to Nothing. The
            ' required Datum and DATDOK take the box text directly.
            If (Me.txtIssued.Text = "") Then Param.Value = Nothing Else Param.Value = Me.txtIssued.Text
            .Parameters.Add(Param)
            Param = New SqlParameter("@Signed", SqlDbType.SmallDateTime)
            If (Me.txtSigned.Text = "") Then Param.Value = Nothing Else Param.Value = Me.txtSigned.Text
            .Parameters.Add(Param)
            Param = New SqlParameter("@Paid", SqlDbType.SmallDateTime)
            If (Me.txtPaid.Text = "") Then Param.Value = Nothing Else Param.Value = Me.txtPaid.Text
            .Parameters.Add(Param)
            Param = New SqlParameter("@Knjizeno", SqlDbType.Int)
            ' @Knjizeno takes the form field MyKnjizeno rather than a control value.
            Param.Value = Me.MyKnjizeno
            .Parameters.Add(Param)
            Param = New SqlParameter("@IzvorID1", SqlDbType.Int)
            If (Me.cboIzvor1.Text <> "") Then Param.Value = Me.cboIzvor1.SelectedItem.ID Else Param.Value = 0
            .Parameters.Add(Param)
            Param = New SqlParameter("@IzvorID2", SqlDbType.Int)
            If (Me.cboIzvor2.Text <> "") Then Param.Value = Me.cboIzvor2.SelectedItem.ID Else Param.Value = 0
            .Parameters.Add(Param)
            Param = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            ' @VNID is a string of up to 4 characters, so an empty combo sends an empty string
            ' instead of 0.
            If (Me.cboVN.Text <> "") Then Param.Value = Me.cboVN.SelectedItem.ID Else Param.Value = ""
            .Parameters.Add(Param)
            Param = New SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            Param.Value = Me.txtDOK.Text
            .Parameters.Add(Param)
            Param = New SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            Param.Value = Me.txtDatDok.Text
            .Parameters.Add(Param)
            .ExecuteNonQuery()
        End With
        ' r1 is the ID to reselect: the procedure's output on insert, otherwise the value already
        ' in lblCodeZag.
        If Me.lblCodeZag.Text = "-1" Then
            r1 = CInt(cmd.Parameters.Item("@ZagID").Value())
        Else
            r1 = CInt(Me.lblCodeZag.Text)
        End If
        cmd.Dispose()
        Log("Save Payment Order MN:" & CStr(r1))
        PopulateLVZag()
        'pozicioniraj se na upisani
        For i = 0 To LVZag.Items.Count - 1
            If CDbl(LVZag.Items(i).Text) = r1 Then
                LVZag.Items(i).Selected = True
                LVZag.Items(i).Focused = True
                LVZag.Items(i).EnsureVisible()
                Exit For
            End If
        Next
        Sviraj("STAVKA")
        ' LockZag(False) is reached only after a completed save. A failed check exits earlier and
        ' leaves the lock state unchanged.
        LockZag(False)
    End Sub

    ''' <summary>
    ''' Checks and saves one line of the header selected in LVZag and splits its total into IDA and
    ''' VLADA. It then reloads LVSta with the saved line selected.
    ''' </summary>
    Private Sub SaveSta()
        Dim SPName As String
        Dim i As Integer
        Dim r1 As Integer
        Dim cmd As SqlCommand
        Dim Param As SqlParameter
        Dim MyIDA As Double = 0
        Dim MyVLADA As Double = 0
        ' An empty total becomes 0 formatted to two decimals. Because of this, the total is never
        ' reported missing, and the later numeric conversions receive a number.
        If txtUkupno.Text = "" Then txtUkupno.Text = FormatNumber(0, 2)
        Dim ST As String = ""
        If cboPartnerSta.Text = "" Then ST &= MM(lblPartnerSta.Text)
        If txtKonto.Text = "" Then ST &= MM(lblKonto.Text)
        If txtProtu.Text = "" Then ST &= MM(lblProtu.Text)
        If txtKontoTroska.Text = "" Then ST &= MM(lblKontoTroska.Text)
        If txtTrosak.Text = "" Then ST &= MM(lblTrosak.Text)
        If txtAktivnost.Text = "" Then ST &= MM(lblAktivnost.Text)
        ' A line belongs to the order selected in LVZag; with none selected it is not saved.
        If LVZag.SelectedItems.Count = 0 Then ST &= MM(lblBroj.Text)
        If ST <> "" Then
            MsgBox(MME(ST))
            Exit Sub
        End If
        If Me.lblCodeSta.Text = "-1" Then
            SPName = "PaymentOrdersNewSta_MN"
        Else
            SPName = "PaymentOrdersModifySta_MN"
        End If
        cmd = New SqlCommand(SPName, AppGetDB())
        With cmd
            .CommandType = CommandType.StoredProcedure
            ' next param
            Param = New SqlParameter("@StaID", SqlDbType.Int)
            ' On modify, the line ID comes from lblCodeSta. On insert, the procedure returns it
            ' through the output parameter and it is read back below.
            If Me.lblCodeSta.Text = "-1" Then
                Param.Direction = ParameterDirection.Output
            Else
                Param.Value = Me.lblCodeSta.Text
            End If
            .Parameters.Add(Param)
            Param = New SqlParameter("@ZagID", SqlDbType.Int)
            ' The check above makes sure a header is selected in LVZag.
            Param.Value = Me.LVZag.SelectedItems(0).Text
            .Parameters.Add(Param)
            Param = New SqlParameter("@PartnerID", SqlDbType.Int)
            If (Me.cboPartnerSta.Text <> "") Then Param.Value = Me.cboPartnerSta.SelectedItem.ID Else Param.Value = 0
            .Parameters.Add(Param)
            Param = New SqlParameter("@Ukupno", SqlDbType.Float)
            ' The box text is converted to Float when the command runs.
            Param.Value = Me.txtUkupno.Text
            .Parameters.Add(Param)
            Param = New SqlParameter("@Konto", SqlDbType.NVarChar, 16)
            Param.Value = Me.txtKonto.Text
            .Parameters.Add(Param)
            Param = New SqlParameter("@Protukonto", SqlDbType.NVarChar, 16)
            Param.Value = Me.txtProtu.Text
            .Parameters.Add(Param)
            Param = New SqlParameter("@DC", SqlDbType.Int)
            ' cbDC is sent as 1 or 0 and also decides which split is computed below.
            If Me.cbDC.Checked Then Param.Value = 1 Else Param.Value = 0
            .Parameters.Add(Param)
            Param = New SqlParameter("@KontoTroska", SqlDbType.NVarChar, 16)
            Param.Value = Me.txtKontoTroska.Text
            .Parameters.Add(Param)
            Param = New SqlParameter("@TrosakID", SqlDbType.Int)
            Param.Value = Me.txtTrosak.Text
            .Parameters.Add(Param)
            Param = New SqlParameter("@AktivnostID", SqlDbType.Int)
            Param.Value = Me.txtAktivnost.Text
            .Parameters.Add(Param)
            ' Checked cbDC puts the whole total on IDA. Otherwise GetPostoDatum receives the cost
            ' ID, the text of LB's selected item and the second column of the selected header, and
            ' its result is used as the IDA percentage. VLADA gets the rest. Example: total 200
            ' and percentage 30 give IDA 200*30/100 = 60.00 and VLADA 140.00.
            If Me.cbDC.Checked Then
                MyIDA = txtUkupno.Text
                MyVLADA = 0
            Else
                Dim MyAmount As Double = txtUkupno.Text
                MyIDA = GetPostoDatum(txtTrosak.Text, LB.SelectedItems(0).Text, LVZag.SelectedItems(0).SubItems(1).Text)
                MyIDA = MyAmount * MyIDA / 100
                ' IDA is rounded to two decimals first, and VLADA is taken from the rounded IDA.
                ' For a two-decimal total the parts add up exactly: 100.00 at 33.333% gives 33.33
                ' and 66.67.
                MyIDA = FormatNumber(MyIDA, 2)
                MyVLADA = FormatNumber(MyAmount - MyIDA, 2)
            End If
            Param = New SqlParameter("@IDA", SqlDbType.Float)
            Param.Value = MyIDA
            .Parameters.Add(Param)
            Param = New SqlParameter("@VLADA", SqlDbType.Float)
            Param.Value = MyVLADA
            .Parameters.Add(Param)
            .ExecuteNonQuery()
        End With
        ' Same ID choice as in SaveZag: the output parameter on insert, the existing lblCodeSta
        ' value on modify.
        If Me.lblCodeSta.Text = "-1" Then
            r1 = CInt(cmd.Parameters.Item("@StaID").Value())
        Else
            r1 = CInt(Me.lblCodeSta.Text)
        End If
        cmd.Dispose()
        Log("Save Payment Order Sta MN:" & CStr(r1))
        PopulateLVSta()
        'pozicioniraj se na upisani
        For i = 0 To LVSta.Items.Count - 1
            If CDbl(LVSta.Items(i).Text) = r1 Then
                LVSta.Items(i).Selected = True
                LVSta.Items(i).Focused = True
                LVSta.Items(i).EnsureVisible()
                Exit For
            End If
        Next
        Sviraj("STAVKA")
        LockSta(False)
    End Sub

    ''' <summary>
    ''' Loads the print rows for the selected header and rewrites some columns for display. It
    ''' recomputes the IDA and VLADA split per row and passes the DataSet to OpenReport. Nothing
    ''' happens when no header is selected.
    ''' </summary>
    Private Sub Printaj()
        Dim SPName As String
        Dim cmd As SqlCommand
        Dim ds As DataSet = New DataSet
        Dim Param As SqlParameter
        Dim i As Integer
        Dim MyAmount As Double = 0
        If LVZag.SelectedItems.Count = 0 Then Exit Sub
        Cursor.Current = Cursors.WaitCursor
        SPName = "PaymentOrdersPrint_MN"
        cmd = New SqlCommand(SPName, AppGetDB())
        With cmd
            .CommandType = CommandType.StoredProcedure
            ' next param
            Param = New SqlParameter("@ZagID", SqlDbType.Int)
            Param.Value = Me.LVZag.SelectedItems(0).Text
            .Parameters.Add(Param)
            Dim adapt As SqlDataAdapter
            adapt = New SqlDataAdapter(cmd)
            adapt.Fill(ds)
            ' Fill has already copied the rows into ds, so the command and adapter can be disposed
            ' while the rows are still edited.
            .Dispose()
            adapt.Dispose()
            'popravi anomalije
            For i = 0 To ds.Tables(0).Rows.Count - 1
                ' Bank name, account and country are joined with spaces into PartnerBankName1, and
                ' WBCODE, DOK and DATDOK into WBCODE. Each part passes through NullToPrazno first.
                ds.Tables(0).Rows(i).Item("PartnerBankName1") = NullToPrazno(ds.Tables(0).Rows(i).Item("PartnerBankName1")) & " " & NullToPrazno(ds.Tables(0).Rows(i).Item("PartnerBankAccount1")) & " " & NullToPrazno(ds.Tables(0).Rows(i).Item("PartnerBankCountry1"))
                ds.Tables(0).Rows(i).Item("WBCODE") = NullToPrazno(ds.Tables(0).Rows(i).Item("WBCODE")) & " " & NullToPrazno(ds.Tables(0).Rows(i).Item("DOK")) & " " & NullToPrazno(ds.Tables(0).Rows(i).Item("DATDOK"))
                ' A DC of 0 uses the same percentage split as SaveSta, but with the row's own
                ' TrosakID and Datum. Vlada_Posto is the remainder to 100. Example: Ukupno 500 and
                ' IDA_Posto 20 give IDA 100.00, VLADA 400.00 and Vlada_Posto 80.
                If NullToNula(ds.Tables(0).Rows(i).Item("DC")) = 0 Then
                    'dodiljivanje ida vlada prema postotcima
                    MyAmount = NullToNula(ds.Tables(0).Rows(i).Item("Ukupno"))
                    ds.Tables(0).Rows(i).Item("IDA_Posto") = GetPostoDatum(ds.Tables(0).Rows(i).Item("TrosakID"), Me.LB.SelectedItems(0).Text, ds.Tables(0).Rows(i).Item("Datum"))
                    ds.Tables(0).Rows(i).Item("Vlada_Posto") = 100 - ds.Tables(0).Rows(i).Item("IDA_Posto")
                    ds.Tables(0).Rows(i).Item("IDA") = FormatNumber(MyAmount * ds.Tables(0).Rows(i).Item("IDA_Posto") / 100, 2)
                    ds.Tables(0).Rows(i).Item("VLADA") = FormatNumber(MyAmount - ds.Tables(0).Rows(i).Item("IDA"), 2)
                Else
                    'sve ide do ida, ako se pojavi trosak nešto još
                    ds.Tables(0).Rows(i).Item("IDA_Posto") = 100
                    ds.Tables(0).Rows(i).Item("Vlada_Posto") = 0
                    ds.Tables(0).Rows(i).Item("IDA") = FormatNumber(ds.Tables(0).Rows(i).Item("UKUPNO"), 2)
                    ds.Tables(0).Rows(i).Item("VLADA") = FormatNumber(0, 2)
                    ds.Tables(0).Rows(i).Item("WBCODE") = "DIREKTNO PLAĆANJE " & ds.Tables(0).Rows(i).Item("WBCODE")
                End If
            Next
            ' The report receives the rewritten DataSet, and every remaining argument is passed
            ' empty.
            OpenReport("PaymentOrdersPrint_MN", ds, "", "", "", "", "", "", "", "", "", "", "")
            ds.Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then deletes the selected header and the lines carrying its ZagID,
    ''' and reloads both lists. It does nothing with no selection or when MyReadonly is set.
    ''' </summary>
    Private Sub DeleteZag()
        Dim Kom As String
        If LVZag.SelectedItems.Count = 0 Then Exit Sub
        If MyReadonly Then Exit Sub
        ' The dialog captions come from LoadRes, and its text is the header's first two columns.
        ' The answer is read from gYesNo, where 0 stops the deletion.
        ShowYesNo(LoadRes(58, -1), LVZag.SelectedItems(0).Text & "-" & LVZag.SelectedItems(0).SubItems(1).Text, LoadRes(17, -1))
        If gYesNo = 0 Then Exit Sub
        Kom = "DELETE FROM dbo.tblPaymentOrdersZag_MN WHERE ZagID=@ZagID"
        Dim sqlkom As SqlCommand = New SqlCommand(Kom, AppGetDB())
        sqlkom.CommandType = CommandType.Text
        ' The ID goes in as a parameter, converted from the list text to Int when the command
        ' runs.
        sqlkom.Parameters.Add("@ZagID", SqlDbType.Int).Value = LVZag.SelectedItems(0).Text
        sqlkom.ExecuteNonQuery()
        sqlkom.Dispose()
        Kom = "DELETE FROM dbo.tblPaymentOrdersSta_MN WHERE ZagID=@ZagID"
        sqlkom = New SqlCommand(Kom, AppGetDB())
        sqlkom.CommandType = CommandType.Text
        sqlkom.Parameters.Add("@ZagID", SqlDbType.Int).Value = LVZag.SelectedItems(0).Text
        sqlkom.ExecuteNonQuery()
        sqlkom.Dispose()
        ' The log text is read from LVZag's selection, so it is built before the lists are
        ' repopulated.
        Log("Delete Paymant Order MN Zag:" & LVZag.SelectedItems(0).Text & "-" & LVZag.SelectedItems(0).SubItems(1).Text)
        PopulateLVZag()
        PopulateLVSta()
    End Sub

    ''' <summary>
    ''' Follows the same steps as DeleteZag for one line: confirm, delete by the StaID in LVSta's
    ''' first column, log, then reload LVSta.
    ''' </summary>
    Private Sub DeleteSta()
        Dim Kom As String
        If LVSta.SelectedItems.Count = 0 Then Exit Sub
        If MyReadonly Then Exit Sub
        ShowYesNo(LoadRes(58, -1), LVSta.SelectedItems(0).SubItems(1).Text, LoadRes(17, -1))
        If gYesNo = 0 Then Exit Sub
        Kom = "DELETE FROM dbo.tblPaymentOrdersSta_MN WHERE StaID=@StaID"
        Dim sqlkom As SqlCommand = New SqlCommand(Kom, AppGetDB())
        sqlkom.CommandType = CommandType.Text
        sqlkom.Parameters.Add("@StaID", SqlDbType.Int).Value = LVSta.SelectedItems(0).Text
        sqlkom.ExecuteNonQuery()
        sqlkom.Dispose()
        Log("Delete Paymant Order MN Sta:" & LVSta.SelectedItems(0).Text & "-" & LVSta.SelectedItems(0).SubItems(1).Text)
        PopulateLVSta()
    End Sub

    ''' <summary>
    ''' Closes any open BrowseKonta and ignores errors from that close. It then shows BrowseKonta
    ''' again, owned by this form, after passing POMN_Konto, 3 and % to SetPosiljalac.
    ''' </summary>
    Private Sub lblKonto_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblKonto.LinkClicked
        Try
            My.Forms.BrowseKonta.Close()
        Catch ex As Exception
        End Try
        My.Forms.BrowseKonta.Owner = Me
        My.Forms.BrowseKonta.SetPosiljalac("POMN_Konto", 3, "%")
        My.Forms.BrowseKonta.Show()
        My.Forms.BrowseKonta.BringToFront()
    End Sub

    ''' <summary>
    ''' Does the same as lblKonto_LinkClicked but passes POMN_Protu and 2 to SetPosiljalac.
    ''' </summary>
    Private Sub lblProtu_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblProtu.LinkClicked
        Try
            My.Forms.BrowseKonta.Close()
        Catch ex As Exception
        End Try
        My.Forms.BrowseKonta.Owner = Me
        My.Forms.BrowseKonta.SetPosiljalac("POMN_Protu", 2, "%")
        My.Forms.BrowseKonta.Show()
        My.Forms.BrowseKonta.BringToFront()
    End Sub

End Class
