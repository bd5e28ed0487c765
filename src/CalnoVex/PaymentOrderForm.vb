Imports System.Data.SqlClient

''' <summary>
''' Payment orders (tblPaymentOrders): the list of orders and, for one order, its date, the partner
''' to be paid, the details (the contract it pays), the minister who signs it, the amount and the
''' currency. The partner and the details can be taken from BrowseForm (PO_Partner, PO_Details)
''' and partner, amount and contract from a posted invoice in BrowseFakture (PO_Fakture).
''' </summary>
Public Class PaymentOrderForm

    ''' <summary>
    ''' Set by UserRights. While it is True, Lock keeps the edit buttons hidden, and cmdNew_Click,
    ''' Modify, Delete and Save check it as well.
    ''' </summary>
    Private MyReadOnly As Boolean = False
    Private lvwColumnSorter As ListViewColumnSorter

    Private Sub PaymentOrderForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        UserRights()
        ' UserRights can run before Lock here because Lock folds MyReadOnly into the button
        ' visibility.
        Lock(False)
        PopulateLV()
        ' On the first PopulateLV this field is still Nothing, so the first fill stays in query
        ' order until the sorter is attached here.
        lvwColumnSorter = New ListViewColumnSorter
        LV.ListViewItemSorter = lvwColumnSorter
    End Sub

    Private Sub Resursi()
        Me.Text = LoadRes(197, -1)
        Me.CancelButton = cmdExit
        cmdNew.Text = LoadRes(41, 0)
        cmdModify.Text = LoadRes(42, 0)
        cmdDelete.Text = LoadRes(43, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)

        ColumnHeader1.Text = LoadRes(118, -1)
        ColumnHeader2.Text = LoadRes(90, -1)
        ColumnHeader3.Text = LoadRes(86, -1)
        ColumnHeader4.Text = LoadRes(621, -1)
        ColumnHeader5.Text = LoadRes(295, -1)
        ColumnHeader6.Text = LoadRes(240, -1)

        lblDatum.Text = LoadRes(90, -1) & ":"
        lblPartner.Text = LoadRes(86, -1) & ":"
        lblDetails.Text = LoadRes(621, -1) & ":"
        lblMinistar.Text = "Ministar:"
        lblIznos.Text = LoadRes(295, -1) & ":"
        lblValuta.Text = LoadRes(240, -1) & ":"
        lblFaktura.Text = LoadRes(340, -1)
    End Sub

    Private Sub UserRights()
        ' Only a TL value of exactly 1 gives the read-only view; print and exit stay.
        If CurrentUser.TL = 1 Then
            MyReadOnly = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' True shows the order's fields and turns Print into Save and Exit into Cancel; False goes back
    ''' to the list.
    ''' </summary>
    Private Sub Lock(ByVal Ulaz As Boolean)
        PN.Visible = Ulaz
        LV.Visible = Not Ulaz
        ' A button shows only in list mode and only for a user who is not read-only. For example,
        ' Ulaz False with MyReadOnly True gives Not False And Not True, which is False.
        cmdNew.Visible = Not Ulaz And Not MyReadOnly
        cmdModify.Visible = Not Ulaz And Not MyReadOnly
        cmdDelete.Visible = Not Ulaz And Not MyReadOnly
        If Ulaz Then
            cmdPrint.Text = LoadRes(55, 0)
            cmdExit.Text = LoadRes(45, 0)
        Else
            cmdPrint.Text = LoadRes(44, 0)
            cmdExit.Text = LoadRes(22, 0)
        End If
    End Sub

    Private Sub PopulateLV()
        Cursor.Current = Cursors.WaitCursor
        LV.BeginUpdate()
        LV.Items.Clear()
        ' The sorter is detached while items are added, so they keep the query order. It is put
        ' back at the end, and the next column click sorts again.
        LV.ListViewItemSorter = Nothing

        Dim strSQL As String
        strSQL = "SELECT dbo.tblPaymentOrders.POID, dbo.tblPaymentOrders.Datum, dbo.tblPartners.PartnerName, dbo.tblPaymentOrders.Details, "
        strSQL &= " dbo.tblPaymentOrders.Iznos, dbo.tblPaymentOrders.Valuta "
        strSQL &= " FROM dbo.tblPaymentOrders LEFT OUTER JOIN "
        strSQL &= " dbo.tblPartners ON dbo.tblPaymentOrders.PartnerID = dbo.tblPartners.PartnerID "
        ' Newest orders come first, and orders on the same date are listed by higher POID first.
        strSQL &= " ORDER BY dbo.tblPaymentOrders.Datum DESC, dbo.tblPaymentOrders.POID DESC "
        Dim cmd As New SqlCommand(strSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dr As SqlDataReader = cmd.ExecuteReader
        cmd.Dispose()
        Do While dr.Read
            Dim LI As New ListViewItem
            LI.Text = CStr(dr("POID"))
            If IsDBNull(dr("Datum")) Then
                LI.SubItems.Add("")
            Else
                ' The date cell is tagged "Datum" and the amount cell "Broj". LV_ColumnClick reads
                ' these tags from the first row to choose the sort type. A null date leaves the
                ' cell empty and untagged.
                LI.SubItems.Add(FormatDateTime(dr("Datum"), DateFormat.ShortDate)).Tag = "Datum"
            End If
            LI.SubItems.Add(NullToPrazno(dr("PartnerName")))
            LI.SubItems.Add(NullToPrazno(dr("Details")))
            ' Amounts show two decimals under the current culture. For example, 1234.5 becomes
            ' 1,234.50 where a comma groups thousands.
            LI.SubItems.Add(FormatNumber(NullToNula(dr("Iznos")), 2)).Tag = "Broj"
            LI.SubItems.Add(NullToPrazno(dr("Valuta")))
            LV.Items.Add(LI)
        Loop
        dr.Close()

        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
        LV.EndUpdate()
        LV.ListViewItemSorter = lvwColumnSorter
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub ClearFields()
        ' "-1" marks a new order for Save. A new order starts dated today, with amount 0.00 in
        ' MojaFirma.Currency.
        lblCode.Text = "-1"
        txtDatum.Text = FormatDateTime(Now, DateFormat.ShortDate)
        txtPartner.Text = ""
        lbnPartner.Text = ""
        txtDetails.Text = ""
        txtMinistar.Text = ""
        txtIznos.Text = FormatNumber(0, 2)
        txtValuta.Text = MojaFirma.Currency
    End Sub

    Private Sub LoadFields()
        ClearFields()
        ' With nothing selected, the fields keep the new-order defaults from ClearFields.
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Dim cmd As New SqlCommand("SELECT * FROM dbo.tblPaymentOrders WHERE POID=@POID", AppGetDB)
        cmd.CommandType = CommandType.Text
        cmd.Parameters.Add("@POID", SqlDbType.Int).Value = CInt(LV.SelectedItems(0).Text)
        Dim dr As SqlDataReader = cmd.ExecuteReader
        cmd.Dispose()
        Do While dr.Read
            lblCode.Text = CStr(dr("POID"))
            If Not IsDBNull(dr("Datum")) Then txtDatum.Text = FormatDateTime(dr("Datum"), DateFormat.ShortDate)
            ' A PartnerID of 0 is treated as no partner and leaves txtPartner empty.
            If NullToNula(dr("PartnerID")) <> 0 Then txtPartner.Text = CStr(dr("PartnerID"))
            txtDetails.Text = NullToPrazno(dr("Details"))
            txtMinistar.Text = NullToPrazno(dr("Ministar"))
            txtIznos.Text = FormatNumber(NullToNula(dr("Iznos")), 2)
            txtValuta.Text = NullToPrazno(dr("Valuta"))
        Loop
        dr.Close()
        ' The partner name is resolved through CheckPartner only after the reader is closed. Save
        ' needs both this name and the ID.
        If txtPartner.Text <> "" Then lbnPartner.Text = CheckPartner(txtPartner.Text)
    End Sub

    Private Sub Save()
        If MyReadOnly Then Exit Sub
        Dim ErrMsg As String = ""
        If txtDatum.Text = "" Then ErrMsg &= MM(lblDatum.Text)
        ' The partner counts as missing unless the ID has also resolved to a name in lbnPartner,
        ' as txtPartner_Leave and LoadFields do.
        If txtPartner.Text = "" OrElse lbnPartner.Text = "" Then ErrMsg &= MM(lblPartner.Text)
        If txtIznos.Text = "" Then ErrMsg &= MM(lblIznos.Text)
        If ErrMsg <> "" Then
            MsgBox(MME(ErrMsg))
            Exit Sub
        End If

        Dim strSQL As String
        ' A new order runs the INSERT, then SELECT @POID=@@IDENTITY in the same batch to fill the
        ' output parameter. An existing order is updated by POID. Both record the current user in
        ' UserID.
        If lblCode.Text = "-1" Then
            strSQL = "INSERT INTO dbo.tblPaymentOrders (Datum, PartnerID, Details, Ministar, Iznos, Valuta, UserID) "
            strSQL &= " VALUES (@Datum, @PartnerID, @Details, @Ministar, @Iznos, @Valuta, @UserID) "
            strSQL &= " SELECT @POID=@@IDENTITY "
        Else
            strSQL = "UPDATE dbo.tblPaymentOrders SET Datum=@Datum, PartnerID=@PartnerID, Details=@Details, "
            strSQL &= " Ministar=@Ministar, Iznos=@Iznos, Valuta=@Valuta, UserID=@UserID WHERE POID=@POID "
        End If
        Dim cmd As New SqlCommand(strSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim par As New SqlParameter("@POID", SqlDbType.Int)
        If lblCode.Text = "-1" Then
            par.Direction = ParameterDirection.Output
        Else
            par.Value = CInt(lblCode.Text)
        End If
        cmd.Parameters.Add(par)
        ' CDate, CInt and CDbl convert the text under the current culture. Text that does not
        ' convert, such as an amount of "abc", throws here before anything is written.
        cmd.Parameters.Add("@Datum", SqlDbType.SmallDateTime).Value = CDate(txtDatum.Text)
        cmd.Parameters.Add("@PartnerID", SqlDbType.Int).Value = CInt(txtPartner.Text)
        cmd.Parameters.Add("@Details", SqlDbType.NVarChar, 255).Value = txtDetails.Text
        cmd.Parameters.Add("@Ministar", SqlDbType.NVarChar, 128).Value = txtMinistar.Text
        cmd.Parameters.Add("@Iznos", SqlDbType.Float).Value = CDbl(txtIznos.Text)
        cmd.Parameters.Add("@Valuta", SqlDbType.NVarChar, 4).Value = txtValuta.Text
        cmd.Parameters.Add("@UserID", SqlDbType.Int).Value = CurrentUser.UserID
        cmd.ExecuteNonQuery()

        Dim IDD As Integer
        If lblCode.Text = "-1" Then
            ' For a new order the ID comes from the output parameter; otherwise it comes from
            ' lblCode.
            IDD = cmd.Parameters("@POID").Value
        Else
            IDD = CInt(lblCode.Text)
        End If
        cmd.Dispose()
        Log("Save Payment Order:" & IDD & "-" & lbnPartner.Text)

        PopulateLV()
        For I As Integer = 0 To LV.Items.Count - 1
            ' Rows are matched as text, comparing CStr(IDD) with the first column, which
            ' PopulateLV fills with CStr(POID).
            If LV.Items(I).Text = CStr(IDD) Then
                LV.Items(I).Selected = True
                LV.Items(I).Focused = True
                LV.Items(I).EnsureVisible()
                Exit For
            End If
        Next
        Sviraj("STAVKA")
        Lock(False)
    End Sub

    Private Sub Delete()
        If LV.SelectedItems.Count = 0 Or MyReadOnly Then Exit Sub
        ' The question shows the order number and the partner name from the third column.
        ShowYesNo(LoadRes(58), LV.SelectedItems(0).Text & " " & LV.SelectedItems(0).SubItems(2).Text, LoadRes(17))
        If gYesNo = 0 Then Exit Sub
        Dim cmd As New SqlCommand("DELETE FROM dbo.tblPaymentOrders WHERE POID=@POID", AppGetDB)
        cmd.CommandType = CommandType.Text
        cmd.Parameters.Add("@POID", SqlDbType.Int).Value = CInt(LV.SelectedItems(0).Text)
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        ' This is logged before PopulateLV, which clears the selected item read here.
        Log("Delete Payment Order:" & LV.SelectedItems(0).Text)
        PopulateLV()
    End Sub

    ''' <summary>
    ''' Prints the selected order with the company that issues it.
    ''' </summary>
    Private Sub Printaj()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Dim strSQL As String
        ' The LEFT OUTER JOIN keeps the order even when no partner matches; then the partner's
        ' name, address and bank account come back null.
        strSQL = "SELECT dbo.tblPaymentOrders.*, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerAddress, dbo.tblPartners.PartnerBankAccount1 "
        strSQL &= " FROM dbo.tblPaymentOrders LEFT OUTER JOIN "
        strSQL &= " dbo.tblPartners ON dbo.tblPaymentOrders.PartnerID = dbo.tblPartners.PartnerID "
        strSQL &= " WHERE dbo.tblPaymentOrders.POID=@POID "
        Dim cmd As New SqlCommand(strSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        cmd.Parameters.Add("@POID", SqlDbType.Int).Value = CInt(LV.SelectedItems(0).Text)
        Dim ds As New DataSet
        Dim da As New SqlDataAdapter(cmd)
        da.Fill(ds)
        da.Dispose()
        cmd.Dispose()
        ' The DataSet holds the selected order joined with its partner. The company's name, its
        ' address joined with its city, its bank, account and director are passed alongside.
        OpenReport("PaymentOrdersPrint", ds, MojaFirma.Name, MojaFirma.Address & " " & MojaFirma.City, MojaFirma.Bank, MojaFirma.Account, MojaFirma.Director)
        ds.Dispose()
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        If MyReadOnly Then Exit Sub
        ClearFields()
        Lock(True)
        txtDatum.Focus()
    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub

    Private Sub Modify()
        ' Here LoadFields runs before Lock. It starts from ClearFields, so every field shows the
        ' stored order.
        If LV.SelectedItems.Count = 0 Or MyReadOnly Then Exit Sub
        LoadFields()
        Lock(True)
        txtDatum.Focus()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Delete()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' The same button saves while PN is visible and prints the selected order from the list.
        If PN.Visible Then
            Save()
        Else
            Printaj()
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' In edit mode, Exit acts as Cancel and returns to the list without saving.
        If PN.Visible Then
            Lock(False)
        Else
            Sviraj("IZLAZ")
            Me.Close()
        End If
    End Sub

    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Modify()
    End Sub

    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Modify()
        ElseIf e.KeyCode = Keys.Delete Then
            Delete()
        End If
    End Sub

    Private Sub LV_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LV.ColumnClick
        ' Column 0 always sorts as "Broj". Other columns take their type from the tag on the first
        ' row's cell, such as "Datum" for the date and "Broj" for the amount, and untagged columns
        ' get an empty type. With an empty list the previous type stays.
        If e.Column = 0 Then
            lvwColumnSorter.SetType = "Broj"
        ElseIf LV.Items.Count > 0 Then
            lvwColumnSorter.SetType = CStr(LV.Items(0).SubItems(e.Column).Tag)
        End If
        ' A second click on a column sorted ascending gives descending, and the next click gives
        ' ascending again. A newly clicked column always starts ascending.
        If e.Column = lvwColumnSorter.SortColumn Then
            If (lvwColumnSorter.Order = Windows.Forms.SortOrder.Descending) Then
                lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending
            Else
                lvwColumnSorter.Order = Windows.Forms.SortOrder.Descending
            End If
        Else
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending
        End If
        LV.Sort()
    End Sub

    Private Sub lblPartner_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblPartner.LinkClicked
        ' Any open BrowseForm is closed first, so it reopens owned by this form with the new
        ' sender tag. Any exception from Close is ignored.
        Try
            BrowseForm.Close()
        Catch ex As Exception
        End Try
        BrowseForm.Owner = Me
        ' Each link opens the browser with its own tag: PO_Partner here, PO_Details for the
        ' details link, and PO_Fakture for BrowseFakture.
        BrowseForm.SetPosiljalac("PO_Partner")
        BrowseForm.Show()
        BrowseForm.BringToFront()
    End Sub

    Private Sub lblDetails_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblDetails.LinkClicked
        Try
            BrowseForm.Close()
        Catch ex As Exception
        End Try
        BrowseForm.Owner = Me
        BrowseForm.SetPosiljalac("PO_Details")
        BrowseForm.Show()
        BrowseForm.BringToFront()
    End Sub

    Private Sub lblFaktura_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblFaktura.LinkClicked
        Try
            BrowseFakture.Close()
        Catch ex As Exception
        End Try
        BrowseFakture.Owner = Me
        BrowseFakture.SetPosiljalac("PO_Fakture", "%")
        BrowseFakture.Show()
        BrowseFakture.BringToFront()
    End Sub

    Private Sub txtPartner_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPartner.Leave
        ' Leaving the ID box looks the name up again. Clearing the box clears the name too, which
        ' makes Save reject the order.
        If txtPartner.Text <> "" Then
            lbnPartner.Text = CheckPartner(txtPartner.Text)
        Else
            lbnPartner.Text = ""
        End If
    End Sub
End Class
