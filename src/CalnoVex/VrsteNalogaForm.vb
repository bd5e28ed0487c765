Imports System.Data.SqlClient

''' <summary>
''' Journal types (tblVrsteNaloga): code, names and the project the type belongs to. A type with
''' ProjectID -1 serves every project; BrowseForm lists those together with the types of the
''' user's projects. The code is the key, so it is entered only for a new type.
''' </summary>
Public Class VrsteNalogaForm
    ''' <summary>
    ''' Set only by UserRights. When True, cmdNew_Click, Modify, Save and Delete return at once, so
    ''' the form can list and print types but never enters edit mode.
    ''' </summary>
    Dim MyReadOnly As Boolean = False
    ''' <summary>
    ''' Created in Load after the list is filled. Between clicks, LV_ColumnClick keeps the current
    ''' sort column and direction in it.
    ''' </summary>
    Dim lvwColumnSorter As ListViewColumnSorter

    Private Sub VrsteNalogaForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lock(False) makes cmdNew, cmdModify and cmdDelete visible, so it has to run before
        ' UserRights, which may hide them again. Read-only users never reach edit mode, so no
        ' later Lock(False) shows the buttons again.
        Lock(False)
        Resursi()
        UserRights()
        PopulateCBOProjekat()
        PopulateLV()

        lvwColumnSorter = New ListViewColumnSorter()
        LV.ListViewItemSorter = lvwColumnSorter
    End Sub

    Private Sub Resursi()
        ' Esc fires cmdExit. In edit mode that only returns to the list instead of closing the
        ' form.
        Me.Text = LoadRes(65, -1)
        Me.CancelButton = cmdExit

        cmdNew.Text = LoadRes(41, 0)
        cmdModify.Text = LoadRes(42, 0)
        cmdDelete.Text = LoadRes(43, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)

        ' The four captions follow the order in which PopulateLV adds the text and sub-items:
        ' code, English name, local name, project.
        ColumnHeader1.Text = LoadRes(122, -1)
        ColumnHeader2.Text = LoadRes(71, -1) & " (English)"
        ColumnHeader3.Text = LoadRes(71, -1) & " (Local)"
        ColumnHeader4.Text = LoadRes(53, -1)

        lblVNID.Text = LoadRes(83, -1) & ":"
        lblVNENG.Text = LoadRes(71, -1) & " (English):"
        lblVNLOC.Text = LoadRes(71, -1) & " (Local):"
        lblProjekat.Text = LoadRes(53, -1) & ":"
    End Sub

    Private Sub UserRights()
        ' A value of 1 in CurrentUser.SA makes the whole form read-only.
        If CurrentUser.SA = 1 Then
            MyReadOnly = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The first item (ID -1) is the type shared by all projects.
    ''' </summary>
    Private Sub PopulateCBOProjekat()
        ' Projects come sorted by short name and are listed after the shared -1 entry added below.
        Dim cmd As New SqlCommand("SELECT * FROM dbo.tblProjects ORDER BY ProjectShortName", AppGetDB())
        cmd.CommandType = CommandType.Text
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        ' The shared entry is added first, so it always sits at index 0. ClearFields selects that
        ' index for every new type.
        Dim ch As New clsComboHolder
        ch.ID = -1
        ch.Naziv = LoadRes(821, -1)
        cboProjekat.Items.Clear()
        cboProjekat.Items.Add(ch)
        Do While dr.Read()
            ch = New clsComboHolder
            ch.ID = dr("ProjectID")
            ch.Naziv = NullToPrazno(dr("ProjectShortName"))
            cboProjekat.Items.Add(ch)
        Loop
        dr.Close()
    End Sub

    Private Sub PopulateLV()
        Dim sSQL As String
        ' The LEFT OUTER JOIN keeps types whose ProjectID has no row in tblProjects, such as the
        ' shared -1. For those rows ProjectShortName comes back null.
        sSQL = "SELECT dbo.tblVrsteNaloga.VNID, dbo.tblVrsteNaloga.VNENG, dbo.tblVrsteNaloga.VNLOC, dbo.tblVrsteNaloga.ProjectID, dbo.tblProjects.ProjectShortName "
        sSQL &= "FROM dbo.tblVrsteNaloga LEFT OUTER JOIN dbo.tblProjects ON dbo.tblVrsteNaloga.ProjectID = dbo.tblProjects.ProjectID "
        sSQL &= "ORDER BY dbo.tblVrsteNaloga.VNID"
        Dim cmd As New SqlCommand(sSQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        LV.Items.Clear()
        Do While dr.Read()
            Dim LI As New ListViewItem
            LI.Text = NullToPrazno(dr("VNID"))
            LI.SubItems.Add(NullToPrazno(dr("VNENG")))
            LI.SubItems.Add(NullToPrazno(dr("VNLOC")))
            ' A -1 shows the shared-type caption rather than an empty project name. A null
            ' ProjectID becomes 0 here, falls to the Else branch and shows an empty name.
            If NullToNula(dr("ProjectID")) = -1 Then
                LI.SubItems.Add(LoadRes(821, -1))
            Else
                LI.SubItems.Add(NullToPrazno(dr("ProjectShortName")))
            End If
            LV.Items.Add(LI)
        Loop
        dr.Close()

        ' Preselecting the first row gives Modify, Delete and the Enter key a target straight
        ' after loading.
        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
    End Sub

    ''' <summary>
    ''' True switches to edit mode: LV is hidden, PN is shown, the three action buttons are hidden,
    ''' and cmdPrint and cmdExit are relabelled. cmdPrint_Click and cmdExit_Click branch on
    ''' PN.Visible, so in edit mode cmdPrint saves and cmdExit returns to the list.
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
        txtVNID.Text = ""
        txtVNENG.Text = ""
        txtVNLOC.Text = ""
        ' Index 0 is the shared -1 entry, so PopulateCBOProjekat has to run first. On an empty
        ' combo this assignment throws.
        cboProjekat.SelectedIndex = 0
    End Sub

    Private Sub LoadFields()
        Dim X As Integer
        ClearFields()
        ' With nothing selected the fields stay blank, because ClearFields has already run.
        If LV.SelectedItems.Count = 0 Then Exit Sub

        Dim cmd As New SqlCommand("SELECT * FROM dbo.tblVrsteNaloga WHERE VNID=@VNID", AppGetDB())
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@VNID", LV.SelectedItems(0).Text)
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        Do While dr.Read()
            ' lblCode keeps the stored code. Save treats "-1" as a new type and any other value as
            ' an update.
            lblCode.Text = NullToPrazno(dr("VNID"))
            txtVNID.Text = NullToPrazno(dr("VNID"))
            txtVNENG.Text = NullToPrazno(dr("VNENG"))
            txtVNLOC.Text = NullToPrazno(dr("VNLOC"))
            For X = 0 To cboProjekat.Items.Count - 1
                ' Late-bound compare of each combo item's ID with the stored ProjectID. A stored
                ' -1 matches the shared entry at index 0. An ID that matches no item leaves the
                ' index 0 set by ClearFields.
                If cboProjekat.Items(X).ID = NullToNula(dr("ProjectID")) Then
                    cboProjekat.SelectedIndex = X
                    Exit For
                End If
            Next
        Loop
        dr.Close()
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        If MyReadOnly Then Exit Sub
        ClearFields()
        Lock(True)
        ' The "-1" marker makes Save call VrsteNalogaNew and run the duplicate-code check first.
        lblCode.Text = "-1"
        ' Only a new type gets an editable code. Modify disables this box.
        txtVNID.Enabled = True
        txtVNID.Focus()
    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Delete()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' The same button prints in list mode and saves in edit mode, following the PN.Visible
        ' state set by Lock.
        If PN.Visible = False Then
            Print()
        Else
            Save()
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' In edit mode Exit discards the entries and returns to the list. Nothing is written.
        If PN.Visible Then
            Lock(False)
            Exit Sub
        End If
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    Private Sub LV_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LV.ColumnClick
        ' Clicking the current sort column flips its direction. A different column starts
        ' ascending.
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
        ' After sorting, the first row is selected and scrolled into view, so the selection no
        ' longer points into the middle of the list.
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
        ' Enter opens the selected type for editing and Delete removes it, through the same
        ' methods the buttons use.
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
        Dim VNID As String
        Dim i As Integer

        If MyReadOnly Then Exit Sub
        ' Code and English name are required. The local name and the project are not checked. Each
        ' missing field adds its label text to the message.
        If txtVNID.Text = "" Then sMSG &= MM(lblVNID.Text)
        If txtVNENG.Text = "" Then sMSG &= MM(lblVNENG.Text)
        If sMSG <> "" Then
            MsgBox(MME(sMSG))
            Exit Sub
        End If

        If lblCode.Text = "-1" Then
            ' Only new types are checked, because an existing code cannot be edited. Delete uses
            ' the same helper to find references. Here a False result means the code is already in
            ' tblVrsteNaloga, and the warning names it.
            If ProvjeraBrisanja("dbo.tblVrsteNaloga", "VNID", txtVNID.Text) = False Then
                WarningMessage(LoadRes(83, -1) & ": " & txtVNID.Text)
                Exit Sub
            End If
            cmd = New SqlCommand("VrsteNalogaNew", AppGetDB())
        Else
            cmd = New SqlCommand("VrsteNalogaModify", AppGetDB())
        End If
        cmd.CommandType = CommandType.StoredProcedure

        ' The code is sent as NVarChar with size 4, so only its first four characters reach the
        ' procedure.
        par = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
        par.Value = txtVNID.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@VNLOC", SqlDbType.NVarChar, 255)
        par.Value = txtVNLOC.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@VNENG", SqlDbType.NVarChar, 255)
        par.Value = txtVNENG.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@ProjectID", SqlDbType.Int)
        ' The selected item's ID is read late-bound. A value of -1 stores the type as shared by
        ' all projects.
        par.Value = cboProjekat.SelectedItem.ID
        cmd.Parameters.Add(par)

        cmd.ExecuteNonQuery()
        cmd.Dispose()
        VNID = txtVNID.Text
        ' For a new type lblCode still holds "-1", so a new type AB logs "Save Journal
        ' Type:-1-AB". An update logs the code twice.
        Log("Save Journal Type:" & lblCode.Text & "-" & VNID)

        ' The list is rebuilt, then the saved code is reselected by matching each row's text, so
        ' the row just written is shown and focused.
        PopulateLV()
        For i = 0 To LV.Items.Count - 1
            If LV.Items(i).Text = VNID Then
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

        ' Each table in which the code still appears is added to sPor. Any hit stops the delete
        ' with a warning that lists those tables.
        If ProvjeraBrisanja("dbo.tblGkMaster", "VNID", LV.SelectedItems(0).Text) = False Then sPor &= " - tblGkMaster" & vbNewLine
        If ProvjeraBrisanja("dbo.tblSSMaster", "VNID", LV.SelectedItems(0).Text) = False Then sPor &= " - tblSSMaster" & vbNewLine

        If sPor <> "" Then
            WarningMessage(LoadRes(263) & ":" & vbNewLine & sPor & vbNewLine & LoadRes(264))
            Exit Sub
        End If

        ShowYesNo(LoadRes(58), LV.SelectedItems(0).Text & " " & LV.SelectedItems(0).SubItems(1).Text, LoadRes(17))
        ' gYesNo is set by ShowYesNo. A value of 0 stops here without deleting anything.
        If gYesNo = 0 Then Exit Sub

        cmd = New SqlCommand("DELETE FROM dbo.tblVrsteNaloga WHERE VNID=@VNID", AppGetDB())
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@VNID", LV.SelectedItems(0).Text)
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        ' Logged before PopulateLV runs, while the selected item still holds the deleted code and
        ' English name.
        Log("Delete Journal Type:" & LV.SelectedItems(0).Text & "-" & LV.SelectedItems(0).SubItems(1).Text)

        PopulateLV()
    End Sub

    Private Sub Modify()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub
        ' Lock(True) runs before LoadFields, so the edit view is already showing when the fields
        ' are filled.
        Lock(True)
        LoadFields()
        ' The code is the key of the journals; it stays as it is here.
        txtVNID.Enabled = False
        txtVNENG.Focus()
    End Sub

    Private Sub Print()
        Dim MyReport As DevExpress.XtraReports.UI.XtraReport
        Dim printTool As DevExpress.XtraReports.UI.ReportPrintTool

        ' The report is built from the form title and LV's current rows, so it prints the list in
        ' its current sort order.
        MyReport = New rptx_LVPrint(Me.Text, LV)
        printTool = New DevExpress.XtraReports.UI.ReportPrintTool(MyReport, False)
        printTool.ShowRibbonPreview()
    End Sub

End Class
