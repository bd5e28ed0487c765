Imports System.Data.SqlClient

''' <summary>
''' Partner file (tblPartners): name, address, postal code, city, tax ID, phone, fax, e-mail,
''' bank account and mark. Opened from the menu, or from the partner picker (BrowseForm) with
''' SetPosiljalc("Partners"): then the partner just saved is handed to the journal line the picker
''' was opened for, as the picker itself does, and the form closes.
''' </summary>
Public Class PartneriForm
    Dim MyReadOnly As Boolean = False
    Dim MyPosiljalac As String = ""
    Dim lvwColumnSorter As ListViewColumnSorter

    ''' <summary>
    ''' Set before Show; "Partners" means the form was opened from the partner picker of the
    ''' journal line (GKSingleForm).
    ''' </summary>
    Friend Sub SetPosiljalc(ByVal Posiljalac As String)
        MyPosiljalac = Posiljalac
    End Sub

    ''' <summary>
    ''' Lock(False) makes cmdNew, cmdModify and cmdDelete visible, so it has to run before
    ''' UserRights, which may hide them again. In the other order a read-only user would still see
    ''' the buttons after loading.
    ''' </summary>
    Private Sub PartneriForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Lock(False)
        Resursi()
        UserRights()
        ' The city combo is filled before any record is shown because ClearFields selects index 0,
        ' and LoadFields matches the stored city ID against the combo items.
        PopulateCBOGrad()
        PopulateLV()

        ' The sorter is attached only after the first PopulateLV, so the first fill keeps the
        ' query's order by PartnerName.
        lvwColumnSorter = New ListViewColumnSorter()
        LV.ListViewItemSorter = lvwColumnSorter
    End Sub

    Private Sub Resursi()
        Me.Text = LoadRes(66, -1)
        Me.CancelButton = cmdExit

        cmdNew.Text = LoadRes(41, 0)
        cmdModify.Text = LoadRes(42, 0)
        cmdDelete.Text = LoadRes(43, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)

        ' The same LoadRes entry serves a column header and its matching field label, so both show
        ' the same wording.
        ColumnHeader1.Text = "ID"
        ColumnHeader2.Text = LoadRes(147, -1)
        ColumnHeader3.Text = LoadRes(72, -1)
        ColumnHeader4.Text = LoadRes(73, -1)
        ColumnHeader5.Text = LoadRes(248, -1)

        lblNaziv.Text = LoadRes(147, -1) & ":"
        lblAdresa.Text = LoadRes(72, -1) & ":"
        lblZip.Text = LoadRes(247, -1) & ":"
        lblGrad.Text = LoadRes(73, -1) & ":"
        lblJIB.Text = LoadRes(248, -1) & ":"
        lblTelefon.Text = LoadRes(75, -1) & ":"
        lblFax.Text = LoadRes(76, -1) & ":"
        lblEMail.Text = LoadRes(77, -1) & ":"
        lblRacun.Text = LoadRes(253, -1) & ":"
        lblOznaka.Text = LoadRes(1, -1) & ":"
    End Sub

    Private Sub UserRights()
        ' Only the value exactly 1 switches to read-only. Print and Exit stay available.
        If CurrentUser.SA = 1 Then
            MyReadOnly = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
        End If
    End Sub

    Private Sub PopulateCBOGrad()
        Dim cmd As New SqlCommand("SELECT * FROM dbo.tblGradovi ORDER BY GradNaziv", AppGetDB())
        cmd.CommandType = CommandType.Text
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        ' The first combo item is a blank entry with ID 0. ClearFields selects it, so a partner
        ' saved with no city chosen is sent with PartnerCityID 0.
        Dim ch As New clsComboHolder
        ch.ID = 0
        ch.Naziv = ""
        cboGrad.Items.Clear()
        cboGrad.Items.Add(ch)
        Do While dr.Read()
            ch = New clsComboHolder
            ch.ID = dr("GradID")
            ch.Naziv = NullToPrazno(dr("GradNaziv"))
            cboGrad.Items.Add(ch)
        Loop
        dr.Close()
    End Sub

    Private Sub PopulateLV()
        Dim sSQL As String
        ' The LEFT OUTER JOIN keeps partners whose city ID matches no row in tblGradovi. For them
        ' GradNaziv comes back null, and the city column shows it through NullToPrazno.
        sSQL = "SELECT dbo.tblPartners.PartnerID, dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerAddress, dbo.tblGradovi.GradNaziv, dbo.tblPartners.PartnerJIB "
        sSQL &= "FROM dbo.tblPartners LEFT OUTER JOIN dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID "
        sSQL &= "ORDER BY dbo.tblPartners.PartnerName"
        Dim cmd As New SqlCommand(sSQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        LV.Items.Clear()
        Do While dr.Read()
            Dim LI As New ListViewItem
            ' The item text holds PartnerID. LoadFields, Delete and Save's reselect loop all read
            ' the ID back from here, so this column must stay first.
            LI.Text = CStr(dr("PartnerID"))
            LI.SubItems.Add(NullToPrazno(dr("PartnerName")))
            LI.SubItems.Add(NullToPrazno(dr("PartnerAddress")))
            LI.SubItems.Add(NullToPrazno(dr("GradNaziv")))
            LI.SubItems.Add(NullToPrazno(dr("PartnerJIB")))
            LV.Items.Add(LI)
        Loop
        dr.Close()

        ' Selecting the first row lets Modify, Delete and the Enter key act straight after
        ' loading. With no partners nothing is selected, and those actions exit early.
        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
    End Sub

    Private Sub Lock(ByVal Ulaz As Boolean)
        ' False shows the list with the new, modify and delete buttons and the normal Print and
        ' Exit captions. True shows PN at a fixed spot and relabels Print and Exit. cmdPrint_Click
        ' and cmdExit_Click tell the two modes apart through PN.Visible.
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

    Private Sub ClearFields()
        txtNaziv.Text = ""
        txtAdresa.Text = ""
        txtZip.Text = ""
        txtJIB.Text = ""
        txtTelefon.Text = ""
        txtFax.Text = ""
        txtEMail.Text = ""
        txtRacun.Text = ""
        txtOznaka.Text = ""
        ' Index 0 is the blank entry that PopulateCBOGrad always adds first, so this works even
        ' when tblGradovi has no rows.
        cboGrad.SelectedIndex = 0
    End Sub

    Private Sub LoadFields()
        Dim X As Integer
        ClearFields()
        ' With no selected row the fields stay cleared and no query runs.
        If LV.SelectedItems.Count = 0 Then Exit Sub

        Dim cmd As New SqlCommand("SELECT * FROM dbo.tblPartners WHERE PartnerID=@PartnerID", AppGetDB())
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@PartnerID", LV.SelectedItems(0).Text)
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        Do While dr.Read()
            lblCode.Text = CStr(dr("PartnerID"))
            txtNaziv.Text = NullToPrazno(dr("PartnerName"))
            txtAdresa.Text = NullToPrazno(dr("PartnerAddress"))
            txtZip.Text = NullToPrazno(dr("PartnerZip"))
            txtJIB.Text = NullToPrazno(dr("PartnerJIB"))
            txtTelefon.Text = NullToPrazno(dr("PartnerPhone"))
            txtFax.Text = NullToPrazno(dr("PartnerFax"))
            txtEMail.Text = NullToPrazno(dr("PartnerEMail"))
            txtRacun.Text = NullToPrazno(dr("PartnerBankAccount1"))
            txtOznaka.Text = NullToPrazno(dr("OZNAKA"))
            ' Picks the first combo item whose ID equals the stored city ID. If none matches, the
            ' blank entry chosen by ClearFields stays. A stored ID of 0 matches the blank entry at
            ' index 0.
            For X = 0 To cboGrad.Items.Count - 1
                If cboGrad.Items(X).ID = NullToNula(dr("PartnerCityID")) Then
                    cboGrad.SelectedIndex = X
                    Exit For
                End If
            Next
        Loop
        dr.Close()
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ' The button is hidden for read-only users, but the flag is checked again here, as in
        ' Modify, Delete and Save.
        If MyReadOnly Then Exit Sub
        ClearFields()
        Lock(True)
        ' "-1" marks a new record. Save uses it to call PartnersNew and to make @PartnerID an
        ' output parameter.
        lblCode.Text = "-1"
        txtNaziv.Focus()
    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Delete()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' The same button prints in list mode and saves in edit mode, matching the caption that
        ' Lock sets.
        If PN.Visible = False Then
            Print()
        Else
            Save()
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Resursi makes cmdExit the CancelButton, so Esc comes here too. In edit mode it returns
        ' to the list without saving; only from the list does it close the form.
        If PN.Visible Then
            Lock(False)
            Exit Sub
        End If
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    Private Sub LV_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LV.ColumnClick
        ' Clicking the current sort column flips its order, and clicking another column sorts that
        ' column ascending. For example, two clicks on the name column give ascending, then
        ' descending.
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
        ' After sorting, the first row is selected and scrolled into view so that keyboard actions
        ' have a target.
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
        ' Enter edits and Delete removes the selected partner. Other keys are ignored, and nothing
        ' happens without a selection.
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Modify()
        ElseIf e.KeyCode = Keys.Delete Then
            Delete()
        End If
    End Sub

    Private Sub Save()
        Dim cmd As SqlCommand
        Dim par As SqlParameter
        Dim sMSG As String = ""
        Dim currid As Integer
        Dim i As Integer

        If MyReadOnly Then Exit Sub
        ' Only the name is required. An empty name builds a message from the label caption and
        ' stops before any database call.
        If txtNaziv.Text = "" Then sMSG &= MM(lblNaziv.Text)
        If sMSG <> "" Then
            MsgBox(MME(sMSG))
            Exit Sub
        End If

        ' lblCode "-1" means a new partner (PartnersNew). Any other value is the ID being changed
        ' (PartnersModify); for example, "17" is sent as @PartnerID 17.
        If lblCode.Text = "-1" Then
            cmd = New SqlCommand("PartnersNew", AppGetDB())
        Else
            cmd = New SqlCommand("PartnersModify", AppGetDB())
        End If
        cmd.CommandType = CommandType.StoredProcedure

        par = New SqlParameter("@PartnerID", SqlDbType.Int)
        If lblCode.Text = "-1" Then
            ' For a new partner the procedure returns the new ID through this output parameter,
            ' which is read after ExecuteNonQuery.
            par.Direction = ParameterDirection.Output
        Else
            par.Value = lblCode.Text
        End If
        cmd.Parameters.Add(par)

        par = New SqlParameter("@PartnerName", SqlDbType.NVarChar, 255)
        par.Value = txtNaziv.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@PartnerAddress", SqlDbType.NVarChar, 255)
        par.Value = txtAdresa.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@PartnerZip", SqlDbType.NVarChar, 255)
        par.Value = txtZip.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@PartnerCityID", SqlDbType.Int)
        ' SelectedItem is a clsComboHolder, and its ID goes to the procedure. The blank entry
        ' sends 0.
        par.Value = cboGrad.SelectedItem.ID
        cmd.Parameters.Add(par)

        par = New SqlParameter("@PartnerJIB", SqlDbType.NVarChar, 255)
        par.Value = txtJIB.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@PartnerPhone", SqlDbType.NVarChar, 255)
        par.Value = txtTelefon.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@PartnerFax", SqlDbType.NVarChar, 255)
        par.Value = txtFax.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@PartnerEMail", SqlDbType.NVarChar, 255)
        par.Value = txtEMail.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@PartnerBankAccount1", SqlDbType.NVarChar, 255)
        par.Value = txtRacun.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@OZNAKA", SqlDbType.NVarChar, 64)
        par.Value = txtOznaka.Text
        cmd.Parameters.Add(par)

        cmd.ExecuteNonQuery()
        ' currid is the ID returned by the procedure for a new partner, or the edited ID
        ' otherwise. It is used either to hand the partner on or to reselect its row.
        If lblCode.Text = "-1" Then
            currid = CInt(cmd.Parameters("@PartnerID").Value)
        Else
            currid = CInt(lblCode.Text)
        End If
        cmd.Dispose()
        ' The log uses lblCode.Text, which is still "-1" for a new partner, not currid.
        Log("Save Partner:" & lblCode.Text & "-" & txtNaziv.Text)

        If MyPosiljalac = "Partners" Then
            ' Opened from the journal line's partner picker: the partner goes to the line, as the
            ' picker's Prenesi does.
            GKSingleForm.txtPartner.Text = CStr(currid)
            GKSingleForm.lbnPartner.Text = txtNaziv.Text
            Sviraj("STAVKA")
            Me.Close()
            GKSingleForm.txtDok.Focus()
            Exit Sub
        End If

        ' After reloading, the saved partner's row is found by comparing the first column with
        ' currid, then selected, focused and scrolled into view.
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

    Private Sub Delete()
        Dim sPor As String = ""
        Dim cmd As SqlCommand

        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub

        ' Each table for which ProvjeraBrisanja returns False adds one line naming it. For
        ' example, a partner used in tblGkMaster and tblTenderi yields two lines, and the delete
        ' is refused.
        If ProvjeraBrisanja("dbo.tblGkMaster", "PartnerID", LV.SelectedItems(0).Text) = False Then sPor &= " - tblGkMaster" & vbNewLine
        If ProvjeraBrisanja("dbo.tblSSMaster", "PartnerID", LV.SelectedItems(0).Text) = False Then sPor &= " - tblSSMaster" & vbNewLine
        If ProvjeraBrisanja("dbo.tblTenderi", "PartnerID", LV.SelectedItems(0).Text) = False Then sPor &= " - tblTenderi" & vbNewLine
        If ProvjeraBrisanja("dbo.tblTenderiKupci", "PartnerID", LV.SelectedItems(0).Text) = False Then sPor &= " - tblTenderiKupci" & vbNewLine

        If sPor <> "" Then
            WarningMessage(LoadRes(263) & ":" & vbNewLine & sPor & vbNewLine & LoadRes(264))
            Exit Sub
        End If

        ' The question shows the partner name from the second column. ShowYesNo leaves the answer
        ' in gYesNo, where 0 stops the delete.
        ShowYesNo(LoadRes(58), LV.SelectedItems(0).SubItems(1).Text, LoadRes(17))
        If gYesNo = 0 Then Exit Sub

        cmd = New SqlCommand("DELETE FROM dbo.tblPartners WHERE PartnerID=@PartnerID", AppGetDB())
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@PartnerID", LV.SelectedItems(0).Text)
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        ' This is logged before PopulateLV because the reload clears LV and the selected item read
        ' here.
        Log("Delete Partner:" & LV.SelectedItems(0).Text & "-" & LV.SelectedItems(0).SubItems(1).Text)

        PopulateLV()
    End Sub

    Private Sub Modify()
        ' Unlike cmdNew, this needs a selected row. LoadFields clears and refills every field from
        ' the database after Lock opens the panel.
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub
        Lock(True)
        LoadFields()
        txtNaziv.Focus()
    End Sub

    Private Sub Print()
        Dim MyReport As DevExpress.XtraReports.UI.XtraReport
        Dim printTool As DevExpress.XtraReports.UI.ReportPrintTool

        ' rptx_LVPrint receives the form caption and LV itself. ShowRibbonPreview opens the
        ' DevExpress preview window.
        MyReport = New rptx_LVPrint(Me.Text, LV)
        printTool = New DevExpress.XtraReports.UI.ReportPrintTool(MyReport, False)
        printTool.ShowRibbonPreview()
    End Sub

End Class
