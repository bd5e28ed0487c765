Imports System.Data.SqlClient

''' <summary>
''' Code list of projects (tblProjects): short name, names, accounts, loan number, manager and the
''' switches for own costs, loans and web. After a save the per-project structures (user rights,
''' budget rows, cost percentages) are completed by DYNAMIC_PROJECTS.
''' </summary>
Public Class ProjectsForm
    ''' <summary>
    ''' Set to True only by UserRights. cmdNew_Click, Modify, Save and Delete all return at once
    ''' while it is True, so the Enter and Delete keys and a double-click on the list cannot edit
    ''' either, even though they do not go through the hidden buttons.
    ''' </summary>
    Dim MyReadOnly As Boolean = False
    ''' <summary>
    ''' Created in the Load handler after the list is filled. LV_ColumnClick reads and changes its
    ''' SortColumn and Order.
    ''' </summary>
    Dim lvwColumnSorter As ListViewColumnSorter

    Private Sub ProjectsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lock(False) must run before UserRights. Lock(False) makes New, Modify and Delete
        ' visible, so calling it afterwards would show again the buttons that UserRights hides.
        Lock(False)
        Resursi()
        UserRights()
        PopulateLV()

        lvwColumnSorter = New ListViewColumnSorter()
        LV.ListViewItemSorter = lvwColumnSorter
    End Sub

    Private Sub Resursi()
        Me.Text = LoadRes(26, -1)
        Me.CancelButton = cmdExit

        cmdNew.Text = LoadRes(41, 0)
        cmdModify.Text = LoadRes(42, 0)
        cmdDelete.Text = LoadRes(43, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)

        ColumnHeader1.Text = "ID"
        ColumnHeader2.Text = LoadRes(61, -1)
        ' Both name columns use the same resource text, so the fixed suffix is what tells the
        ' English name from the local one.
        ColumnHeader3.Text = LoadRes(62, -1) & " (English)"
        ColumnHeader4.Text = LoadRes(62, -1) & " (Local)"

        lblShortName.Text = LoadRes(61, -1) & ":"
        lblNazivEng.Text = LoadRes(62, -1) & " (English):"
        lblNazivLoc.Text = LoadRes(62, -1) & " (Local):"
        lblBrRacunSpec.Text = LoadRes(370, -1) & ":"
        lblBrRacunLoc.Text = LoadRes(371, -1) & ":"
        lblPrimaryLoanNo.Text = LoadRes(848, -1) & ":"
        lblProjectManager.Text = LoadRes(53, -1) & " - " & LoadRes(79, -1) & ":"
        chkPosebnoTroskovi.Text = LoadRes(68, -1) & " (" & LoadRes(53, -1) & ")"
        chkKrediti.Text = LoadRes(838, -1)
        chkWeb.Text = "Web"
    End Sub

    Private Sub UserRights()
        ' When CurrentUser.SA equals 1 the form only views the list. Print and Exit stay
        ' available.
        If CurrentUser.SA = 1 Then
            MyReadOnly = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
        End If
    End Sub

    Private Sub PopulateLV()
        ' The list shows every project, ordered by short name. LoadFields later reads a single
        ' project again by ID.
        Dim cmd As New SqlCommand("SELECT * FROM dbo.tblProjects ORDER BY ProjectShortName", AppGetDB())
        cmd.CommandType = CommandType.Text
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        LV.Items.Clear()
        ' Item Text holds ProjectID. LoadFields, Delete and the reselect loop in Save use it to
        ' identify the record. Subitem 1 is the short name, which Delete shows in its confirmation
        ' and writes to the log.
        Do While dr.Read()
            Dim LI As New ListViewItem
            LI.Text = CStr(dr("ProjectID"))
            LI.SubItems.Add(NullToPrazno(dr("ProjectShortName")))
            LI.SubItems.Add(NullToPrazno(dr("ProjectLongNameEng")))
            LI.SubItems.Add(NullToPrazno(dr("ProjectLongNameLoc")))
            LV.Items.Add(LI)
        Loop
        dr.Close()

        ' Preselecting the first row gives Modify, Delete and the Enter key a target right after
        ' loading. An empty table leaves nothing selected, and those methods then return early.
        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
    End Sub

    ''' <summary>
    ''' True switches to edit mode: the list is hidden and panel PN is shown at 12,12. Print and
    ''' Exit get new captions because cmdPrint_Click and cmdExit_Click then act as Save and Cancel,
    ''' which they decide by checking PN.Visible. False restores list mode.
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

    Private Sub ClearFields()
        txtShortName.Text = ""
        txtNazivEng.Text = ""
        txtNazivLoc.Text = ""
        txtBrRacunSpec.Text = ""
        txtBrRacunLoc.Text = ""
        txtPrimaryLoanNo.Text = ""
        txtProjectManager.Text = ""
        chkPosebnoTroskovi.Checked = False
        chkKrediti.Checked = False
        chkWeb.Checked = False
    End Sub

    Private Sub LoadFields()
        ' Fields are cleared first, so the panel is blank if nothing is selected or the ID matches
        ' no row.
        ClearFields()
        If LV.SelectedItems.Count = 0 Then Exit Sub

        Dim cmd As New SqlCommand("SELECT * FROM dbo.tblProjects WHERE ProjectID=@ProjectID", AppGetDB())
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@ProjectID", LV.SelectedItems(0).Text)
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        Do While dr.Read()
            lblCode.Text = CStr(dr("ProjectID"))
            txtShortName.Text = NullToPrazno(dr("ProjectShortName"))
            txtNazivEng.Text = NullToPrazno(dr("ProjectLongNameEng"))
            txtNazivLoc.Text = NullToPrazno(dr("ProjectLongNameLoc"))
            txtBrRacunSpec.Text = NullToPrazno(dr("BrRacunSpec"))
            txtBrRacunLoc.Text = NullToPrazno(dr("BrRacunLoc"))
            txtPrimaryLoanNo.Text = NullToPrazno(dr("PrimaryLoanNo"))
            txtProjectManager.Text = NullToPrazno(dr("ProjectManager"))
            ' A checkbox is ticked only when the stored value equals 1. Any other value leaves it
            ' unticked.
            chkPosebnoTroskovi.Checked = (NullToNula(dr("PosebnoTroskovi")) = 1)
            chkKrediti.Checked = (NullToNula(dr("Krediti")) = 1)
            chkWeb.Checked = (NullToNula(dr("Web")) = 1)
        Loop
        dr.Close()
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        If MyReadOnly Then Exit Sub
        ClearFields()
        Lock(True)
        ' "-1" marks a new record. Save checks for it to choose ProjectsNew with an output
        ' @ProjectID instead of ProjectsModify.
        lblCode.Text = "-1"
        txtShortName.Focus()
    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Delete()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' The one button both prints and saves. With the edit panel visible it saves, and
        ' otherwise it prints the list.
        If PN.Visible = False Then
            Print()
        Else
            Save()
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' In edit mode Exit acts as Cancel. It goes back to the list without saving and without
        ' reloading, and the form stays open.
        If PN.Visible Then
            Lock(False)
            Exit Sub
        End If
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    Private Sub LV_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LV.ColumnClick
        ' Clicking the current sort column toggles between ascending and descending. Clicking a
        ' new column always starts ascending.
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
        ' Enter edits the selected project. The Delete key goes through the same checks and
        ' confirmation as the Delete button.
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
        ' Only the short name and the English name are required. Each missing one adds its label
        ' to the message, and nothing is saved.
        If txtShortName.Text = "" Then sMSG &= MM(lblShortName.Text)
        If txtNazivEng.Text = "" Then sMSG &= MM(lblNazivEng.Text)
        If sMSG <> "" Then
            MsgBox(MME(sMSG))
            Exit Sub
        End If

        If lblCode.Text = "-1" Then
            cmd = New SqlCommand("ProjectsNew", AppGetDB())
        Else
            cmd = New SqlCommand("ProjectsModify", AppGetDB())
        End If
        cmd.CommandType = CommandType.StoredProcedure

        ' For a new project @ProjectID is an output, and the ID the procedure assigns is read
        ' after ExecuteNonQuery. For an edit it carries the existing ID as input.
        par = New SqlParameter("@ProjectID", SqlDbType.Int)
        If lblCode.Text = "-1" Then
            par.Direction = ParameterDirection.Output
        Else
            par.Value = lblCode.Text
        End If
        cmd.Parameters.Add(par)

        ' The short name parameter is declared NVarChar(16). The other text fields are declared
        ' with 255.
        par = New SqlParameter("@ProjectShortName", SqlDbType.NVarChar, 16)
        par.Value = txtShortName.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@ProjectLongNameEng", SqlDbType.NVarChar, 255)
        par.Value = txtNazivEng.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@ProjectLongNameLoc", SqlDbType.NVarChar, 255)
        par.Value = txtNazivLoc.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@BrRacunSpec", SqlDbType.NVarChar, 255)
        par.Value = txtBrRacunSpec.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@BrRacunLoc", SqlDbType.NVarChar, 255)
        par.Value = txtBrRacunLoc.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@PrimaryLoanNo", SqlDbType.NVarChar, 255)
        par.Value = txtPrimaryLoanNo.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@ProjectManager", SqlDbType.NVarChar, 255)
        par.Value = txtProjectManager.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@PosebnoTroskovi", SqlDbType.Int)
        ' Checkboxes are stored as 1 or 0, which matches the "= 1" test in LoadFields.
        par.Value = IIf(chkPosebnoTroskovi.Checked, 1, 0)
        cmd.Parameters.Add(par)

        par = New SqlParameter("@Krediti", SqlDbType.Int)
        par.Value = IIf(chkKrediti.Checked, 1, 0)
        cmd.Parameters.Add(par)

        par = New SqlParameter("@Web", SqlDbType.Int)
        par.Value = IIf(chkWeb.Checked, 1, 0)
        cmd.Parameters.Add(par)

        cmd.ExecuteNonQuery()
        If lblCode.Text = "-1" Then
            ' currid is kept so that the saved project can be found again once PopulateLV has
            ' rebuilt the list.
            currid = CInt(cmd.Parameters("@ProjectID").Value)
        Else
            currid = CInt(lblCode.Text)
        End If
        cmd.Dispose()
        Log("Save Project:" & lblCode.Text & "-" & txtShortName.Text)

        'kreiraj strukturu
        DYNAMIC_PROJECTS()

        ' The list is reloaded after the per-project structures are built, so a new or renamed
        ' project appears. PopulateLV selects the first row, and the loop below then moves the
        ' selection to the saved ID.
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
        ' Edit mode is left only after a successful save. Validation failures return earlier and
        ' keep the panel open.
        Lock(False)
    End Sub

    Private Sub Delete()
        Dim sPor As String = ""
        Dim cmd As SqlCommand

        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub

        ' Any table that still has rows for this ProjectID blocks the delete. All blocking tables
        ' are collected into one warning rather than stopping at the first.
        If ProvjeraBrisanja("dbo.tblGkMaster", "ProjectID", LV.SelectedItems(0).Text) = False Then sPor &= " - tblGkMaster" & vbNewLine
        If ProvjeraBrisanja("dbo.tblIzvori", "ProjectID", LV.SelectedItems(0).Text) = False Then sPor &= " - tblIzvori" & vbNewLine
        If ProvjeraBrisanja("dbo.tblTenderi", "ProjectID", LV.SelectedItems(0).Text) = False Then sPor &= " - tblTenderi" & vbNewLine
        If ProvjeraBrisanja("dbo.tblAktivnosti", "ProjectID", LV.SelectedItems(0).Text) = False Then sPor &= " - tblAktivnosti" & vbNewLine

        If sPor <> "" Then
            WarningMessage(LoadRes(263) & ":" & vbNewLine & sPor & vbNewLine & LoadRes(264))
            Exit Sub
        End If

        ShowYesNo(LoadRes(58), LV.SelectedItems(0).SubItems(1).Text, LoadRes(17))
        ' A gYesNo value of 0 after the dialog means the user declined, and nothing is deleted.
        If gYesNo = 0 Then Exit Sub

        cmd = New SqlCommand("DELETE FROM dbo.tblProjects WHERE ProjectID=@ProjectID", AppGetDB())
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@ProjectID", LV.SelectedItems(0).Text)
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        ' The ID and short name are read from the list item, which is still present because
        ' PopulateLV only runs after the structures are rebuilt.
        Log("Delete Project:" & LV.SelectedItems(0).Text & "-" & LV.SelectedItems(0).SubItems(1).Text)

        'obrisi strukturu
        DYNAMIC_PROJECTS()

        PopulateLV()
    End Sub

    Private Sub Modify()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub
        ' LoadFields sets lblCode to the real ID, so a later Save takes the modify path.
        Lock(True)
        LoadFields()
        txtShortName.Focus()
    End Sub

    Private Sub Print()
        Dim MyReport As DevExpress.XtraReports.UI.XtraReport
        Dim printTool As DevExpress.XtraReports.UI.ReportPrintTool

        ' The report is built from the form title and the list control.
        MyReport = New rptx_LVPrint(Me.Text, LV)
        printTool = New DevExpress.XtraReports.UI.ReportPrintTool(MyReport, False)
        printTool.ShowRibbonPreview()
    End Sub

End Class
