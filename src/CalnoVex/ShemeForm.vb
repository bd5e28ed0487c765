Imports System.Data.SqlClient

''' <summary>
''' Posting schemes (tblSheme). A scheme is every row with the same name (NAZIV); each row is one
''' journal line that GKShemaForm and the contract scheme forms post: account, debit or credit
''' (DP 0 or 1), percentage of the amount, and the analytic codes of the line.
''' </summary>
Public Class ShemeForm
    ''' <summary>
    ''' This flag is set only by UserRights and is checked in cmdNew_Click, Save, Delete and Modify.
    ''' </summary>
    Dim MyReadOnly As Boolean = False
    ''' <summary>
    ''' The sorter is created after the first PopulateLV, so the list opens in the SQL order of name
    ''' and ID.
    ''' </summary>
    Dim lvwColumnSorter As ListViewColumnSorter

    Private Sub ShemeForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lock(False) shows every button, so UserRights must follow it to hide them for read-only
        ' users. Read-only users never reach Lock(True), because cmdNew_Click and Modify stop
        ' first, so later Lock(False) calls cannot bring the buttons back.
        Lock(False)
        Resursi()
        UserRights()
        ' The combo is filled before any ClearFields or LoadFields call, since both set
        ' cboDP.SelectedIndex, which needs items present.
        PopulateCBODP()
        PopulateLV()

        lvwColumnSorter = New ListViewColumnSorter()
        LV.ListViewItemSorter = lvwColumnSorter
    End Sub

    Private Sub Resursi()
        Me.Text = "Sheme"
        Me.CancelButton = cmdExit

        cmdNew.Text = LoadRes(41, 0)
        cmdModify.Text = LoadRes(42, 0)
        cmdDelete.Text = LoadRes(43, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)

        ColumnHeader1.Text = "ID"
        ColumnHeader2.Text = "Shema"
        ColumnHeader3.Text = LoadRes(85, -1)
        ColumnHeader4.Text = LoadRes(88, -1) & "/" & LoadRes(89, -1)
        ColumnHeader5.Text = LoadRes(243, -1)
        ColumnHeader6.Text = LoadRes(53, -1)
        ColumnHeader7.Text = LoadRes(86, -1)
        ColumnHeader8.Text = LoadRes(91, -1)

        lblNaziv.Text = "Shema:"
        lblKonto.Text = LoadRes(85, -1) & ":"
        lblDP.Text = LoadRes(88, -1) & "/" & LoadRes(89, -1) & ":"
        lblPosto.Text = LoadRes(243, -1) & ":"
        lblProject.Text = LoadRes(53, -1) & ":"
        lblPartner.Text = LoadRes(86, -1) & ":"
        lblOpis.Text = LoadRes(91, -1) & ":"
        lblTransakcija.Text = LoadRes(94, -1) & ":"
        lblIzvor.Text = LoadRes(93, -1) & ":"
        lblUgovor.Text = LoadRes(98, -1) & ":"
        lblTrosak.Text = LoadRes(95, -1) & ":"
        lblAktivnost.Text = LoadRes(96, -1) & ":"
        lblObrJed.Text = LoadRes(540, -1) & ":"
    End Sub

    Private Sub UserRights()
        ' Only a GL value of 1 makes the form read-only; Lock(False) made these buttons visible
        ' just before this runs.
        If CurrentUser.GL = 1 Then
            MyReadOnly = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Index equals DP: 0 debit, 1 credit, as GKShemaForm posts it.
    ''' </summary>
    Private Sub PopulateCBODP()
        ' The items are added in ID order, so each index equals its ID. Save reads the selected
        ' item's ID late-bound as the DP value.
        Dim ch As clsComboHolder
        cboDP.Items.Clear()
        ch = New clsComboHolder
        ch.ID = 0
        ch.Naziv = LoadRes(88, -1)
        cboDP.Items.Add(ch)
        ch = New clsComboHolder
        ch.ID = 1
        ch.Naziv = LoadRes(89, -1)
        cboDP.Items.Add(ch)
    End Sub

    Private Sub PopulateLV()
        ' Ordering by NAZIV and then ID keeps the lines of one scheme together, in ID order.
        Dim cmd As New SqlCommand("SELECT * FROM dbo.tblSheme ORDER BY NAZIV, ID", AppGetDB())
        cmd.CommandType = CommandType.Text
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        LV.Items.Clear()
        Do While dr.Read()
            Dim LI As New ListViewItem
            ' The ID in Text is the key for LoadFields, Delete and the reselection after Save.
            LI.Text = CStr(dr("ID"))
            LI.SubItems.Add(NullToPrazno(dr("NAZIV")))
            LI.SubItems.Add(NullToPrazno(dr("KONTO")))
            ' NULL or 0 shows as debit and any other DP value shows as credit; LoadFields applies
            ' the same test to the combo.
            If NullToNula(dr("DP")) = 0 Then LI.SubItems.Add(LoadRes(88, -1)) Else LI.SubItems.Add(LoadRes(89, -1))
            ' The list shows two decimals but the edit box shows four, so 12.3456 is listed as
            ' 12.35 and edited as 12.3456.
            LI.SubItems.Add(FormatNumber(NullToNula(dr("POSTO")), 2))
            LI.SubItems.Add(NullToPrazno(dr("PROJECTID")))
            LI.SubItems.Add(NullToPrazno(dr("PARTNERID")))
            LI.SubItems.Add(NullToPrazno(dr("OPIS")))
            LV.Items.Add(LI)
        Loop
        dr.Close()

        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
    End Sub

    ''' <summary>
    ''' Lock(True) enters edit mode: the panel replaces the list, New, Modify and Delete are hidden,
    ''' and cmdPrint and cmdExit take the save and cancel roles. Their Click handlers tell the two
    ''' modes apart by PN.Visible, and Lock(False) reverses all of it.
    ''' </summary>
    Private Sub Lock(ByVal Ulaz As Boolean)
        If Ulaz = False Then
            PN.Visible = False
            LV.Visible = True
            cmdNew.Visible = True
            cmdModify.Visible = True
            cmdDelete.Visible = True
            cmdPrint.Text = LoadRes(44, 0)
            cmdExit.Text = LoadRes(22, 0)
        Else
            LV.Visible = False
            PN.Location = New Point(12, 12)
            PN.Visible = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
            cmdPrint.Text = LoadRes(55, 0)
            cmdExit.Text = LoadRes(45, 0)
        End If
    End Sub

    ''' <summary>
    ''' Index 0 sets the combo to debit (ID 0). lblCode is not touched here; the callers set it.
    ''' </summary>
    Private Sub ClearFields()
        txtNaziv.Text = ""
        txtKonto.Text = ""
        cboDP.SelectedIndex = 0
        txtPosto.Text = ""
        txtProject.Text = ""
        txtPartner.Text = ""
        txtOpis.Text = ""
        txtTransakcija.Text = ""
        txtIzvor.Text = ""
        txtUgovor.Text = ""
        txtTrosak.Text = ""
        txtAktivnost.Text = ""
        txtObrJed.Text = ""
    End Sub

    ''' <summary>
    ''' The row is reloaded by ID rather than taken from the list text, which brings in the extra
    ''' codes and POSTO to four decimals. The loop reads at most the one matching row; if none
    ''' exists, the fields stay cleared.
    ''' </summary>
    Private Sub LoadFields()
        ClearFields()
        If LV.SelectedItems.Count = 0 Then Exit Sub

        Dim cmd As New SqlCommand("SELECT * FROM dbo.tblSheme WHERE ID=@ID", AppGetDB())
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@ID", LV.SelectedItems(0).Text)
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        Do While dr.Read()
            lblCode.Text = CStr(dr("ID"))
            txtNaziv.Text = NullToPrazno(dr("NAZIV"))
            txtKonto.Text = NullToPrazno(dr("KONTO"))
            If NullToNula(dr("DP")) = 0 Then cboDP.SelectedIndex = 0 Else cboDP.SelectedIndex = 1
            txtPosto.Text = FormatNumber(NullToNula(dr("POSTO")), 4)
            txtProject.Text = NullToPrazno(dr("PROJECTID"))
            txtPartner.Text = NullToPrazno(dr("PARTNERID"))
            txtOpis.Text = NullToPrazno(dr("OPIS"))
            txtTransakcija.Text = NullToPrazno(dr("TRANSAKCIJA"))
            txtIzvor.Text = NullToPrazno(dr("IZVORID"))
            txtUgovor.Text = NullToPrazno(dr("UgovorID"))
            txtTrosak.Text = NullToPrazno(dr("TROSAKID"))
            txtAktivnost.Text = NullToPrazno(dr("AKTIVNOST"))
            txtObrJed.Text = NullToPrazno(dr("OBRJEDID"))
        Loop
        dr.Close()
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        If MyReadOnly Then Exit Sub
        ' A new line of the selected scheme keeps its name.
        Dim Naziv As String = ""
        If LV.SelectedItems.Count > 0 Then Naziv = LV.SelectedItems(0).SubItems(1).Text
        ClearFields()
        Lock(True)
        ' Setting "-1" here makes Save call ShemeNew and take the new ID from its output
        ' parameter.
        lblCode.Text = "-1"
        txtNaziv.Text = Naziv
        txtNaziv.Focus()
    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Delete()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' With the list visible the button prints; in edit mode it saves.
        If PN.Visible = False Then
            Print()
        Else
            Save()
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' In edit mode Exit cancels: the panel closes without saving and the list is not reloaded.
        If PN.Visible Then
            Lock(False)
            Exit Sub
        End If
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    Private Sub LV_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LV.ColumnClick
        ' Clicking the sorted column again toggles the direction, while a new column starts
        ' ascending. The first item is then selected and scrolled into view.
        If e.Column = lvwColumnSorter.SortColumn Then
            If lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending Then
                lvwColumnSorter.Order = Windows.Forms.SortOrder.Descending
            Else
                lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending
            End If
        Else
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending
        End If
        LV.Sort()
        If LV.Items.Count > 0 Then
            LV.Items(0).Selected = True
            LV.Items(0).EnsureVisible()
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

    ''' <summary>
    ''' An empty code box is stored as 0, the value the posting forms pass on for "none".
    ''' </summary>
    Private Function BrojIliNula(ByVal Ulaz As String) As Integer
        ' An empty box or "abc" gives 0, and "15" gives 15. IsNumeric also accepts decimals, which
        ' CInt rounds to even, so "12.5" gives 12 and "13.5" gives 14.
        If Ulaz.Trim = "" Or Not IsNumeric(Ulaz) Then Return 0
        Return CInt(Ulaz)
    End Function

    Private Sub Save()
        Dim cmd As SqlCommand
        Dim par As SqlParameter
        Dim sMSG As String = ""
        Dim currid As Integer
        Dim i As Integer

        ' The read-only check comes before validation. An empty name, account or percentage stops
        ' the save with one message for all missing fields, before any database call.
        If MyReadOnly Then Exit Sub
        If txtNaziv.Text = "" Then sMSG &= MM(lblNaziv.Text)
        If txtKonto.Text = "" Then sMSG &= MM(lblKonto.Text)
        If txtPosto.Text = "" Then sMSG &= MM(lblPosto.Text)
        If sMSG <> "" Then
            MsgBox(MME(sMSG))
            Exit Sub
        End If

        ' "-1" selects ShemeNew with @ID as an output parameter; any other value selects
        ' ShemeModify with @ID as input.
        If lblCode.Text = "-1" Then
            cmd = New SqlCommand("ShemeNew", AppGetDB())
        Else
            cmd = New SqlCommand("ShemeModify", AppGetDB())
        End If
        cmd.CommandType = CommandType.StoredProcedure

        par = New SqlParameter("@ID", SqlDbType.Int)
        If lblCode.Text = "-1" Then
            par.Direction = ParameterDirection.Output
        Else
            par.Value = lblCode.Text
        End If
        cmd.Parameters.Add(par)

        par = New SqlParameter("@NAZIV", SqlDbType.NVarChar, 50)
        par.Value = txtNaziv.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
        par.Value = txtKonto.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@PROJECTID", SqlDbType.Int)
        ' Each code box goes through BrojIliNula, so an empty or non-numeric entry is sent as 0.
        par.Value = BrojIliNula(txtProject.Text)
        cmd.Parameters.Add(par)

        par = New SqlParameter("@PARTNERID", SqlDbType.Int)
        par.Value = BrojIliNula(txtPartner.Text)
        cmd.Parameters.Add(par)

        par = New SqlParameter("@POSTO", SqlDbType.Float)
        par.Value = CDbl(txtPosto.Text)
        cmd.Parameters.Add(par)

        par = New SqlParameter("@DP", SqlDbType.Int)
        ' The selected item's ID is 0 for debit and 1 for credit.
        par.Value = cboDP.SelectedItem.ID
        cmd.Parameters.Add(par)

        par = New SqlParameter("@OPIS", SqlDbType.NVarChar, 64)
        par.Value = txtOpis.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@TRANSAKCIJA", SqlDbType.Int)
        par.Value = BrojIliNula(txtTransakcija.Text)
        cmd.Parameters.Add(par)

        par = New SqlParameter("@IZVORID", SqlDbType.Int)
        par.Value = BrojIliNula(txtIzvor.Text)
        cmd.Parameters.Add(par)

        par = New SqlParameter("@UgovorID", SqlDbType.Int)
        par.Value = BrojIliNula(txtUgovor.Text)
        cmd.Parameters.Add(par)

        par = New SqlParameter("@TROSAKID", SqlDbType.Int)
        par.Value = BrojIliNula(txtTrosak.Text)
        cmd.Parameters.Add(par)

        par = New SqlParameter("@AKTIVNOST", SqlDbType.Int)
        par.Value = BrojIliNula(txtAktivnost.Text)
        cmd.Parameters.Add(par)

        par = New SqlParameter("@OBRJEDID", SqlDbType.Int)
        par.Value = BrojIliNula(txtObrJed.Text)
        cmd.Parameters.Add(par)

        cmd.ExecuteNonQuery()
        ' For a new row, the ID comes back through the output parameter once ExecuteNonQuery has
        ' run.
        If lblCode.Text = "-1" Then
            currid = CInt(cmd.Parameters("@ID").Value)
        Else
            currid = CInt(lblCode.Text)
        End If
        cmd.Dispose()
        ' lblCode is still "-1" for a new row, so the log records -1 rather than the new ID.
        Log("Save Scheme:" & lblCode.Text & "-" & txtNaziv.Text & "-" & txtKonto.Text)

        ' The list is reloaded and the saved row is found by ID, so it ends up selected and
        ' visible; the search stops at the first match.
        PopulateLV()
        For i = 0 To LV.Items.Count - 1
            If CInt(LV.Items(i).Text) = currid Then
                LV.Items(i).Selected = True
                LV.Items(i).Focused = True
                LV.Items(i).EnsureVisible()
                Exit For
            End If
        Next

        Sviraj("STAVKA")
        Lock(False)
    End Sub

    ''' <summary>
    ''' Delete removes one line by ID. Other lines with the same NAZIV stay, so a scheme disappears
    ''' only when its last line is deleted.
    ''' </summary>
    Private Sub Delete()
        Dim cmd As SqlCommand

        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub

        ShowYesNo(LoadRes(58), LV.SelectedItems(0).SubItems(1).Text & " - " & LV.SelectedItems(0).SubItems(2).Text, LoadRes(17))
        ' Any nonzero gYesNo confirms here, while SSDnevni tests the same value as a Boolean.
        If gYesNo = 0 Then Exit Sub

        cmd = New SqlCommand("DELETE FROM dbo.tblSheme WHERE ID=@ID", AppGetDB())
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@ID", LV.SelectedItems(0).Text)
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        ' The log entry is written before PopulateLV, while the deleted row is still selected.
        Log("Delete Scheme:" & LV.SelectedItems(0).Text & "-" & LV.SelectedItems(0).SubItems(1).Text)

        PopulateLV()
    End Sub

    ''' <summary>
    ''' LoadFields reads LV's selection after Lock(True) hides the list, since hiding the list does
    ''' not clear its selection.
    ''' </summary>
    Private Sub Modify()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub
        Lock(True)
        LoadFields()
        txtNaziv.Focus()
    End Sub

    ''' <summary>
    ''' Print passes the form title and LV itself to rptx_LVPrint. It is reachable only in list mode
    ''' and has no read-only check.
    ''' </summary>
    Private Sub Print()
        Dim MyReport As DevExpress.XtraReports.UI.XtraReport
        Dim printTool As DevExpress.XtraReports.UI.ReportPrintTool

        MyReport = New rptx_LVPrint(Me.Text, LV)
        printTool = New DevExpress.XtraReports.UI.ReportPrintTool(MyReport, False)
        printTool.ShowRibbonPreview()
    End Sub

End Class
