Imports System.Data.SqlClient

''' <summary>
''' Nomenclature groups of fixed assets (tblNomGrupe): group number, name and the accounts used
''' for the asset, its value adjustment (ISP), its amortisation (AMO) and its write-off (RAS).
''' Assets refer to a group by NomenklaturaID (tblStalnaSredstva.NomGrupaID); NomGrupeNew gives a
''' new group the next number.
''' </summary>
Public Class NomGrupeForm
    ''' <summary>
    ''' Set only by UserRights. While it is True, cmdNew, Save, Delete and Modify all return early.
    ''' </summary>
    Dim MyReadOnly As Boolean = False
    ''' <summary>
    ''' Created in the Load handler after the first PopulateLV. It keeps the sort column and
    ''' direction between calls to LV_ColumnClick.
    ''' </summary>
    Dim lvwColumnSorter As ListViewColumnSorter

    ''' <summary>
    ''' UserRights must run after Lock(False), because Lock(False) makes the three edit buttons
    ''' visible and would undo their hiding. The list is filled before the sorter is attached, so it
    ''' first appears in the query's NomenklaturaID order.
    ''' </summary>
    Private Sub NomGrupeForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Lock(False)
        Resursi()
        UserRights()
        PopulateLV()

        lvwColumnSorter = New ListViewColumnSorter()
        LV.ListViewItemSorter = lvwColumnSorter
    End Sub

    Private Sub Resursi()
        ' Captions come from LoadRes by number; ISP and AMO are fixed text in both the column
        ' headers and the field labels.
        Me.Text = LoadRes(151, -1)
        Me.CancelButton = cmdExit

        cmdNew.Text = LoadRes(41, 0)
        cmdModify.Text = LoadRes(42, 0)
        cmdDelete.Text = LoadRes(43, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)

        ColumnHeader1.Text = LoadRes(118, -1)
        ColumnHeader2.Text = LoadRes(71, -1)
        ColumnHeader3.Text = LoadRes(85, -1)
        ColumnHeader4.Text = "ISP"
        ColumnHeader5.Text = "AMO"
        ColumnHeader6.Text = LoadRes(202, -1)

        lblNaziv.Text = LoadRes(71, -1) & ":"
        lblKonto.Text = LoadRes(85, -1) & ":"
        lblKontoISP.Text = LoadRes(85, -1) & " (ISP):"
        lblKontoAMO.Text = LoadRes(85, -1) & " (AMO):"
        lblKontoRAS.Text = LoadRes(85, -1) & " (" & LoadRes(202, -1) & "):"
    End Sub

    Private Sub UserRights()
        ' A user with FA equal to 1 can only view and print: the edit buttons are hidden and
        ' MyReadOnly blocks the edit paths.
        If CurrentUser.FA = 1 Then
            MyReadOnly = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
        End If
    End Sub

    Private Sub PopulateLV()
        ' The list is rebuilt from scratch on each call, and NULL text columns show as empty
        ' through NullToPrazno.
        Dim cmd As New SqlCommand("SELECT * FROM dbo.tblNomGrupe ORDER BY NomenklaturaID", AppGetDB())
        cmd.CommandType = CommandType.Text
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        LV.Items.Clear()
        Do While dr.Read()
            Dim LI As New ListViewItem
            LI.Text = CStr(dr("NomenklaturaID"))
            LI.SubItems.Add(NullToPrazno(dr("Naziv")))
            LI.SubItems.Add(NullToPrazno(dr("Konto")))
            LI.SubItems.Add(NullToPrazno(dr("KONTOISP")))
            LI.SubItems.Add(NullToPrazno(dr("KONTOAMO")))
            LI.SubItems.Add(NullToPrazno(dr("KONTORAS")))
            LV.Items.Add(LI)
        Loop
        dr.Close()

        ' Selecting the first row gives Modify, Delete and the Enter and Delete keys a target
        ' right after loading.
        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
    End Sub

    ''' <summary>
    ''' Lock switches between the list and the edit panel PN. In edit mode cmdPrint serves as save
    ''' and cmdExit as cancel, and cmdPrint_Click and cmdExit_Click choose their action by
    ''' PN.Visible.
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
            ' PN is moved to the top-left corner so it takes the place of the hidden list.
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
        txtKonto.Text = ""
        txtKontoISP.Text = ""
        txtKontoAMO.Text = ""
        txtKontoRAS.Text = ""
    End Sub

    Private Sub LoadFields()
        ' Fields are cleared first, so with no selection the panel opens empty. lblCode gets the
        ' row's ID, which makes Save take the modify path.
        ClearFields()
        If LV.SelectedItems.Count = 0 Then Exit Sub

        Dim cmd As New SqlCommand("SELECT * FROM dbo.tblNomGrupe WHERE NomenklaturaID=@NomenklaturaID", AppGetDB())
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@NomenklaturaID", LV.SelectedItems(0).Text)
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        Do While dr.Read()
            lblCode.Text = CStr(dr("NomenklaturaID"))
            txtNaziv.Text = NullToPrazno(dr("Naziv"))
            txtKonto.Text = NullToPrazno(dr("Konto"))
            txtKontoISP.Text = NullToPrazno(dr("KONTOISP"))
            txtKontoAMO.Text = NullToPrazno(dr("KONTOAMO"))
            txtKontoRAS.Text = NullToPrazno(dr("KONTORAS"))
        Loop
        dr.Close()
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        If MyReadOnly Then Exit Sub
        ClearFields()
        Lock(True)
        ' -1 marks a new group, so Save calls NomGrupeNew and reads the new ID back from its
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
        ' The same button prints in list mode and saves in edit mode.
        If PN.Visible = False Then
            Print()
        Else
            Save()
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' In edit mode this discards the panel's contents without saving and returns to the list.
        If PN.Visible Then
            Lock(False)
            Exit Sub
        End If
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    Private Sub LV_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LV.ColumnClick
        ' Clicking the current sort column flips its direction, while a new column starts
        ' ascending. Example: two clicks on the name column sort it ascending, then descending.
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
        ' After sorting, the top row is selected and scrolled into view.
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

    Private Sub Save()
        Dim cmd As SqlCommand
        Dim par As SqlParameter
        Dim sMSG As String = ""
        Dim currid As Integer
        Dim i As Integer

        If MyReadOnly Then Exit Sub
        ' Name and main account are required, while the other three accounts may be empty. Each
        ' missing field's label is appended to one message, so all gaps are reported together.
        If txtNaziv.Text = "" Then sMSG &= MM(lblNaziv.Text)
        If txtKonto.Text = "" Then sMSG &= MM(lblKonto.Text)
        If sMSG <> "" Then
            MsgBox(MME(sMSG))
            Exit Sub
        End If

        If lblCode.Text = "-1" Then
            cmd = New SqlCommand("NomGrupeNew", AppGetDB())
        Else
            cmd = New SqlCommand("NomGrupeModify", AppGetDB())
        End If
        cmd.CommandType = CommandType.StoredProcedure

        ' For a new group, @NomenklaturaID is an output parameter; for an edit, it carries the ID
        ' from lblCode.
        par = New SqlParameter("@NomenklaturaID", SqlDbType.Int)
        If lblCode.Text = "-1" Then
            par.Direction = ParameterDirection.Output
        Else
            par.Value = lblCode.Text
        End If
        cmd.Parameters.Add(par)

        par = New SqlParameter("@Naziv", SqlDbType.NVarChar, 50)
        par.Value = txtNaziv.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@Konto", SqlDbType.NVarChar, 16)
        par.Value = txtKonto.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@KONTOISP", SqlDbType.NVarChar, 16)
        par.Value = txtKontoISP.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@KONTOAMO", SqlDbType.NVarChar, 16)
        par.Value = txtKontoAMO.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@KONTORAS", SqlDbType.NVarChar, 16)
        par.Value = txtKontoRAS.Text
        cmd.Parameters.Add(par)

        cmd.ExecuteNonQuery()
        ' currid is taken before PopulateLV clears the list, and the loop below reselects that
        ' group. Example: NomGrupeNew returning 12 selects the row whose first column reads 12.
        If lblCode.Text = "-1" Then
            currid = CInt(cmd.Parameters("@NomenklaturaID").Value)
        Else
            currid = CInt(lblCode.Text)
        End If
        cmd.Dispose()
        ' lblCode still holds -1 here for a new group, so the log shows -1 rather than the new ID.
        Log("Save Nomenclature:" & lblCode.Text & "-" & txtNaziv.Text)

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

        ' A group still referenced by any row of tblStalnaSredstva through NomGrupaID is not
        ' deleted; instead, the table is named in the warning.
        If ProvjeraBrisanja("dbo.tblStalnaSredstva", "NomGrupaID", LV.SelectedItems(0).Text) = False Then sPor &= " - tblStalnaSredstva" & vbNewLine

        If sPor <> "" Then
            WarningMessage(LoadRes(263) & ":" & vbNewLine & sPor & vbNewLine & LoadRes(264))
            Exit Sub
        End If

        ShowYesNo(LoadRes(58), LV.SelectedItems(0).SubItems(1).Text, LoadRes(17))
        ' ShowYesNo leaves the answer in gYesNo, where 0 means the user declined.
        If gYesNo = 0 Then Exit Sub

        cmd = New SqlCommand("DELETE FROM dbo.tblNomGrupe WHERE NomenklaturaID=@NomenklaturaID", AppGetDB())
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@NomenklaturaID", LV.SelectedItems(0).Text)
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        ' The log reads the selected item, so it must come before PopulateLV, which clears the
        ' list.
        Log("Delete Nomenclature:" & LV.SelectedItems(0).Text & "-" & LV.SelectedItems(0).SubItems(1).Text)

        PopulateLV()
    End Sub

    Private Sub Modify()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub
        ' Lock(True) runs before LoadFields, which then fills the panel from the selected row.
        Lock(True)
        LoadFields()
        txtNaziv.Focus()
    End Sub

    Private Sub Print()
        Dim MyReport As DevExpress.XtraReports.UI.XtraReport
        Dim printTool As DevExpress.XtraReports.UI.ReportPrintTool

        ' The list control itself is handed to rptx_LVPrint together with the form's title, and
        ' the preview opens as a ribbon window.
        MyReport = New rptx_LVPrint(Me.Text, LV)
        printTool = New DevExpress.XtraReports.UI.ReportPrintTool(MyReport, False)
        printTool.ShowRibbonPreview()
    End Sub

End Class
