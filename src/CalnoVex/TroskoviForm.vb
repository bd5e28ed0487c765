Imports System.Data.SqlClient

''' <summary>
''' Costs: the cost groups (tblTroskoviGrupe) in the list on the left and the cost items
''' (tblTroskovi) of the selected group on the right. A group with ProjectID -1 is shared by the
''' projects without own costs; a group of a project serves that project only. New, Modify and
''' Delete work on the list that last had the focus. After a save the cost percentages
''' (DYNAMIC_TROSKOVI) and the budget categories (DYNAMIC_BUDGET_KATEGORIJE) are completed.
''' </summary>
Public Class TroskoviForm
    ''' <summary>
    ''' Set by UserRights when SA = 1. cmdNew_Click, Modify, Delete, Save and SaveGrupa each check
    ''' it, so keys and double clicks are blocked too, not only the hidden buttons.
    ''' </summary>
    Dim MyReadOnly As Boolean = False
    ''' <summary>
    ''' "G" while the group list had the focus last, "S" for the cost list.
    ''' </summary>
    Dim MyLista As String = "S"

    Private Sub TroskoviForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lock(False) runs before UserRights because it makes New, Modify and Delete visible. In
        ' the reverse order, a read-only user would see them again.
        Lock(False)
        Resursi()
        UserRights()
        ' The project combo is filled before any editing, because ClearFields and LoadFields
        ' select items in it. PopulateLB selects the first group, and PopulateLV then loads that
        ' group's costs.
        PopulateCBOProjekat()
        PopulateLB()
        PopulateLV()
    End Sub

    Private Sub Resursi()
        Me.Text = LoadRes(68, -1)
        Me.CancelButton = cmdExit

        cmdNew.Text = LoadRes(41, 0)
        cmdModify.Text = LoadRes(42, 0)
        cmdDelete.Text = LoadRes(43, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)

        ' The ID columns of both lists get a blank caption.
        ColumnHeader1.Text = " "
        ColumnHeader2.Text = LoadRes(588, -1)
        ColumnHeader3.Text = LoadRes(53, -1)
        ColumnHeader4.Text = " "
        ColumnHeader5.Text = LoadRes(71, -1) & " (English)"
        ColumnHeader6.Text = LoadRes(71, -1) & " (Local)"

        lblGrupaEng.Text = LoadRes(588, -1) & " (English):"
        lblGrupaLoc.Text = LoadRes(588, -1) & " (Local):"
        lblProjekat.Text = LoadRes(53, -1) & ":"

        lblGrupa.Text = LoadRes(588, -1) & ":"
        lblNazivEng.Text = LoadRes(71, -1) & " (English):"
        lblNazivLoc.Text = LoadRes(71, -1) & " (Local):"
    End Sub

    Private Sub UserRights()
        ' Unlike TenderiForm, Modify is hidden as well, because editing here happens in the form's
        ' own panels.
        If CurrentUser.SA = 1 Then
            MyReadOnly = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The first item (ID -1) is the group shared by all projects.
    ''' </summary>
    Private Sub PopulateCBOProjekat()
        ' The reader is read only after the shared first item is added, so index 0 always holds
        ' the shared group.
        Dim cmd As New SqlCommand("SELECT * FROM dbo.tblProjects ORDER BY ProjectShortName", AppGetDB())
        cmd.CommandType = CommandType.Text
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        Dim ch As New clsComboHolder
        ' ID -1 marks the group shared by projects without own costs. ClearFields selects index 0,
        ' so a new group defaults to shared. LoadFields finds a group's project by comparing IDs.
        ch.ID = -1
        ch.Naziv = LoadRes(821, -1)
        cboProjekat.Items.Clear()
        cboProjekat.Items.Add(ch)
        Do While dr.Read()
            ch = New clsComboHolder
            ' The ID is taken from the reader as it stands. LoadFields compares it with NullToNula
            ' of the group's ProjectID.
            ch.ID = dr("ProjectID")
            ch.Naziv = NullToPrazno(dr("ProjectShortName"))
            cboProjekat.Items.Add(ch)
        Loop
        dr.Close()
    End Sub

    Private Sub PopulateLB()
        Dim sSQL As String
        ' The LEFT OUTER JOIN keeps groups that match no project, such as ProjectID -1. For those
        ' the code below shows the same label as the combo's shared item instead of the empty
        ' short name.
        sSQL = "SELECT dbo.tblTroskoviGrupe.TrosakGrupaID, dbo.tblTroskoviGrupe.TrosakGrupaEng, dbo.tblTroskoviGrupe.ProjectID, dbo.tblProjects.ProjectShortName "
        sSQL &= "FROM dbo.tblTroskoviGrupe LEFT OUTER JOIN dbo.tblProjects ON dbo.tblTroskoviGrupe.ProjectID = dbo.tblProjects.ProjectID "
        ' Ordering by ID puts a newly saved group at the end of the list.
        sSQL &= "ORDER BY dbo.tblTroskoviGrupe.TrosakGrupaID"
        Dim cmd As New SqlCommand(sSQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        LB.Items.Clear()
        Do While dr.Read()
            Dim LI As New ListViewItem
            LI.Text = CStr(dr("TrosakGrupaID"))
            LI.SubItems.Add(NullToPrazno(dr("TrosakGrupaEng")))
            ' A null ProjectID becomes 0 through NullToNula, not -1. It therefore falls to the
            ' project short name, which the join leaves empty.
            If NullToNula(dr("ProjectID")) = -1 Then
                LI.SubItems.Add(LoadRes(821, -1))
            Else
                LI.SubItems.Add(NullToPrazno(dr("ProjectShortName")))
            End If
            LB.Items.Add(LI)
        Loop
        dr.Close()

        ' Selecting the first group gives the cost list a group to show and gives cmdNew a group
        ' for a new cost.
        If LB.Items.Count > 0 Then LB.Items(0).Selected = True
    End Sub

    Private Sub PopulateLV()
        ' With no group selected, the cost list is emptied rather than queried.
        If LB.SelectedItems.Count = 0 Then
            LV.Items.Clear()
            Exit Sub
        End If

        Dim cmd As New SqlCommand("SELECT * FROM dbo.tblTroskovi WHERE TrosakGrupaID=@TrosakGrupaID ORDER BY TrosakID", AppGetDB())
        cmd.CommandType = CommandType.Text
        ' The group ID is the text of the selected LB item.
        cmd.Parameters.Add("@TrosakGrupaID", SqlDbType.Int).Value = CInt(LB.SelectedItems(0).Text)
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        LV.Items.Clear()
        Do While dr.Read()
            Dim LI As New ListViewItem
            LI.Text = CStr(dr("TrosakID"))
            LI.SubItems.Add(NullToPrazno(dr("TrosakNazivENG")))
            LI.SubItems.Add(NullToPrazno(dr("TrosakNazivLOC")))
            LV.Items.Add(LI)
        Loop
        dr.Close()

        ' The first cost is preselected, so Modify and Delete on this list have a target.
        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
    End Sub

    ''' <summary>
    ''' Each change of group reloads its costs.
    ''' </summary>
    Private Sub LB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB.SelectedIndexChanged
        PopulateLV()
    End Sub

    ''' <summary>
    ''' Entering a list records it as the one New, Modify, Delete and the keys act on. The
    ''' double-click handlers set the same value again before Modify.
    ''' </summary>
    Private Sub LB_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB.Enter
        MyLista = "G"
    End Sub

    Private Sub LV_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.Enter
        MyLista = "S"
    End Sub

    Private Sub LB_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB.DoubleClick
        MyLista = "G"
        Modify()
    End Sub

    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        MyLista = "S"
        Modify()
    End Sub

    ''' <summary>
    ''' Enter and Delete act on the list in MyLista, which that list's Enter event has already set.
    ''' </summary>
    Private Sub Liste_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LB.KeyDown, LV.KeyDown
        If e.KeyCode = Keys.Enter Then
            Modify()
        ElseIf e.KeyCode = Keys.Delete Then
            Delete()
        End If
    End Sub

    ''' <summary>
    ''' Lock(True) hides both lists and shows the group panel PNG or the cost panel PN, chosen by
    ''' MyLista. cmdPrint and cmdExit change their captions, and through cmdPrint_Click and
    ''' cmdExit_Click their actions, by which panel is visible.
    ''' </summary>
    Private Sub Lock(ByVal Ulaz As Boolean)
        If Ulaz = False Then
            PN.Visible = False
            PNG.Visible = False
            LB.Visible = True : LV.Visible = True
            cmdNew.Visible = True : cmdModify.Visible = True : cmdDelete.Visible = True
            cmdPrint.Text = LoadRes(44, 0)
            cmdExit.Text = LoadRes(22, 0)
        Else
            LB.Visible = False : LV.Visible = False
            If MyLista = "G" Then
                PNG.Location = New System.Drawing.Point(12, 12)
                PNG.Visible = True
            Else
                PN.Location = New System.Drawing.Point(12, 12)
                PN.Visible = True
            End If
            cmdNew.Visible = False : cmdModify.Visible = False : cmdDelete.Visible = False
            cmdPrint.Text = LoadRes(55, 0)
            cmdExit.Text = LoadRes(45, 0)
        End If
    End Sub

    ''' <summary>
    ''' Index 0 of the project combo is the shared group, so a cleared group form points to no
    ''' single project.
    ''' </summary>
    Private Sub ClearFields()
        txtGrupaEng.Text = ""
        txtGrupaLoc.Text = ""
        cboProjekat.SelectedIndex = 0
        lbnGrupa.Text = ""
        txtNazivEng.Text = ""
        txtNazivLoc.Text = ""
    End Sub

    Private Sub LoadFields()
        Dim X As Integer
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        ClearFields()

        ' MyLista picks both the table and the list whose selection supplies the ID. The caller
        ' must have a selection in that list, and in LB for the group name below.
        If MyLista = "G" Then
            cmd = New SqlCommand("SELECT * FROM dbo.tblTroskoviGrupe WHERE TrosakGrupaID=@TrosakGrupaID", AppGetDB())
            cmd.Parameters.Add("@TrosakGrupaID", SqlDbType.Int).Value = CInt(LB.SelectedItems(0).Text)
        Else
            cmd = New SqlCommand("SELECT * FROM dbo.tblTroskovi WHERE TrosakID=@TrosakID", AppGetDB())
            cmd.Parameters.Add("@TrosakID", SqlDbType.Int).Value = CInt(LV.SelectedItems(0).Text)
        End If
        cmd.CommandType = CommandType.Text
        dr = cmd.ExecuteReader()
        cmd.Dispose()

        Do While dr.Read()
            If MyLista = "G" Then
                lblCodeG.Text = CStr(dr("TrosakGrupaID"))
                txtGrupaEng.Text = NullToPrazno(dr("TrosakGrupaEng"))
                txtGrupaLoc.Text = NullToPrazno(dr("TrosakGrupaLoc"))
                ' The loop selects the combo item whose ID equals the group's ProjectID. For
                ' example, ProjectID 7 selects the item with ID 7. If nothing matches, index 0 set
                ' by ClearFields stays.
                For X = 0 To cboProjekat.Items.Count - 1
                    If cboProjekat.Items(X).ID = NullToNula(dr("ProjectID")) Then
                        cboProjekat.SelectedIndex = X
                        Exit For
                    End If
                Next
            Else
                lblCode.Text = CStr(dr("TrosakID"))
                txtNazivEng.Text = NullToPrazno(dr("TrosakNazivENG"))
                txtNazivLoc.Text = NullToPrazno(dr("TrosakNazivLOC"))
            End If
        Loop
        dr.Close()

        ' The selected group's name is shown in both modes. In group mode it labels the group
        ' being edited.
        lbnGrupa.Text = LB.SelectedItems(0).SubItems(1).Text
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        If MyReadOnly Then Exit Sub
        ' A cost needs the group it goes into.
        If MyLista = "S" And LB.SelectedItems.Count = 0 Then MyLista = "G"
        ' ClearFields runs before Lock, so the panel opens empty. A read-only user never gets
        ' here.
        ClearFields()
        Lock(True)
        If MyLista = "G" Then
            ' "-1" marks a record not yet saved. SaveGrupa and Save choose the New or Modify
            ' procedure by this value.
            lblCodeG.Text = "-1"
            txtGrupaEng.Focus()
        Else
            lblCode.Text = "-1"
            ' A new cost goes into the group selected in LB, whose name is shown here.
            lbnGrupa.Text = LB.SelectedItems(0).SubItems(1).Text
            txtNazivEng.Focus()
        End If
    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Delete()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' The same button saves the open panel. With no panel open, it prints.
        If PNG.Visible Then
            SaveGrupa()
        ElseIf PN.Visible Then
            Save()
        Else
            Print()
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' With a panel open, Exit cancels the edit without saving and returns to the lists.
        If PN.Visible Or PNG.Visible Then
            Lock(False)
            Exit Sub
        End If
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    Private Sub SaveGrupa()
        Dim cmd As SqlCommand
        Dim par As SqlParameter
        Dim sMSG As String = ""
        Dim currid As Integer
        Dim i As Integer

        If MyReadOnly Then Exit Sub
        ' Only the English name is required. When it is missing, the message is built from its
        ' label and nothing is saved.
        If txtGrupaEng.Text = "" Then sMSG &= MM(lblGrupaEng.Text)
        If sMSG <> "" Then
            MsgBox(MME(sMSG))
            Exit Sub
        End If

        ' A new group uses TroskoviGrupeNew with the ID as an output parameter. An existing group
        ' uses TroskoviGrupeModify with the ID from lblCodeG.
        If lblCodeG.Text = "-1" Then
            cmd = New SqlCommand("TroskoviGrupeNew", AppGetDB())
        Else
            cmd = New SqlCommand("TroskoviGrupeModify", AppGetDB())
        End If
        cmd.CommandType = CommandType.StoredProcedure

        par = New SqlParameter("@TrosakGrupaID", SqlDbType.Int)
        If lblCodeG.Text = "-1" Then
            par.Direction = ParameterDirection.Output
        Else
            par.Value = lblCodeG.Text
        End If
        cmd.Parameters.Add(par)

        par = New SqlParameter("@TrosakGrupaEng", SqlDbType.NVarChar, 64)
        par.Value = txtGrupaEng.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@TrosakGrupaLoc", SqlDbType.NVarChar, 255)
        par.Value = txtGrupaLoc.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@ProjectID", SqlDbType.Int)
        ' The project's ID goes in as stored on the combo item, so the shared item sends -1.
        par.Value = cboProjekat.SelectedItem.ID
        cmd.Parameters.Add(par)

        cmd.ExecuteNonQuery()
        ' The new ID exists only after the command has run. It is read from the output parameter
        ' and used to reselect the group.
        If lblCodeG.Text = "-1" Then
            currid = CInt(cmd.Parameters("@TrosakGrupaID").Value)
        Else
            currid = CInt(lblCodeG.Text)
        End If
        cmd.Dispose()
        ' The log takes lblCodeG as it stands, which is still "-1" for a new group.
        Log("Save Cost Group:" & lblCodeG.Text & "-" & txtGrupaEng.Text)

        'kreiraj strukturu
        DYNAMIC_BUDGET_KATEGORIJE()

        ' The groups are refilled after the budget structure is rebuilt, and the saved group is
        ' found by ID, selected and scrolled into view.
        PopulateLB()
        For i = 0 To LB.Items.Count - 1
            If CInt(LB.Items(i).Text) = currid Then
                LB.Items(i).Selected = True
                LB.Items(i).Focused = True
                LB.Items(i).EnsureVisible()
                Exit For
            End If
        Next

        Sviraj("STAVKA")
        ' The panel closes last, so the list reappears with the saved group selected.
        Lock(False)
    End Sub

    Private Sub Save()
        Dim cmd As SqlCommand
        Dim par As SqlParameter
        Dim sMSG As String = ""
        Dim currid As Integer
        Dim i As Integer

        If MyReadOnly Then Exit Sub
        ' Same rule as for groups: only the English name is required.
        If txtNazivEng.Text = "" Then sMSG &= MM(lblNazivEng.Text)
        If sMSG <> "" Then
            MsgBox(MME(sMSG))
            Exit Sub
        End If

        ' "-1" in lblCode selects TroskoviNew with an output ID. Any other value selects
        ' TroskoviModify.
        If lblCode.Text = "-1" Then
            cmd = New SqlCommand("TroskoviNew", AppGetDB())
        Else
            cmd = New SqlCommand("TroskoviModify", AppGetDB())
        End If
        cmd.CommandType = CommandType.StoredProcedure

        par = New SqlParameter("@TrosakID", SqlDbType.Int)
        If lblCode.Text = "-1" Then
            par.Direction = ParameterDirection.Output
        Else
            par.Value = lblCode.Text
        End If
        cmd.Parameters.Add(par)

        ' The cost is always written to the group selected in LB, so editing a cost keeps or sets
        ' that group.
        par = New SqlParameter("@TrosakGrupaID", SqlDbType.Int)
        ' LB is hidden while the panel is open, so this is still the group selected when editing
        ' began.
        par.Value = LB.SelectedItems(0).Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@TrosakNazivLOC", SqlDbType.NVarChar, 255)
        par.Value = txtNazivLoc.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@TrosakNazivENG", SqlDbType.NVarChar, 255)
        par.Value = txtNazivEng.Text
        cmd.Parameters.Add(par)

        ' After the command runs, the new ID comes from the output parameter and an existing ID
        ' from lblCode.
        cmd.ExecuteNonQuery()
        If lblCode.Text = "-1" Then
            currid = CInt(cmd.Parameters("@TrosakID").Value)
        Else
            currid = CInt(lblCode.Text)
        End If
        cmd.Dispose()
        Log("Save Cost:" & lblCode.Text & "-" & txtNazivEng.Text)

        'kreiraj strukturu
        DYNAMIC_TROSKOVI()

        ' The costs of the current group are reloaded after the cost structure is rebuilt, and the
        ' saved cost is reselected by ID.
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
        Dim Lista As ListView

        ' Lista is the list in MyLista. Its selected item supplies the name in the confirmation
        ' and the ID to delete.
        If MyReadOnly Then Exit Sub
        If MyLista = "G" Then Lista = LB Else Lista = LV
        If Lista.SelectedItems.Count = 0 Then Exit Sub

        If MyLista = "G" Then
            ' A group is refused while tblTroskovi has costs in it. A cost is refused while
            ' tblGkMaster or tblTenderi rows hold its TrosakID. Each blocking table adds a line to
            ' the warning.
            If ProvjeraBrisanja("dbo.tblTroskovi", "TrosakGrupaID", LB.SelectedItems(0).Text) = False Then sPor &= " - tblTroskovi" & vbNewLine
        Else
            If ProvjeraBrisanja("dbo.tblGkMaster", "TrosakID", LV.SelectedItems(0).Text) = False Then sPor &= " - tblGkMaster" & vbNewLine
            If ProvjeraBrisanja("dbo.tblTenderi", "TrosakID", LV.SelectedItems(0).Text) = False Then sPor &= " - tblTenderi" & vbNewLine
        End If

        If sPor <> "" Then
            WarningMessage(LoadRes(263) & ":" & vbNewLine & sPor & vbNewLine & LoadRes(264))
            Exit Sub
        End If

        ' SubItems(1) is the English name in both lists. The delete runs only if ShowYesNo leaves
        ' gYesNo non-zero.
        ShowYesNo(LoadRes(58), Lista.SelectedItems(0).SubItems(1).Text, LoadRes(17))
        If gYesNo = 0 Then Exit Sub

        If MyLista = "G" Then
            cmd = New SqlCommand("DELETE FROM dbo.tblTroskoviGrupe WHERE TrosakGrupaID=@ID", AppGetDB())
        Else
            cmd = New SqlCommand("DELETE FROM dbo.tblTroskovi WHERE TrosakID=@ID", AppGetDB())
        End If
        cmd.CommandType = CommandType.Text
        ' The ID comes from the selected item of the chosen list.
        cmd.Parameters.Add("@ID", SqlDbType.Int).Value = CInt(Lista.SelectedItems(0).Text)
        cmd.ExecuteNonQuery()
        cmd.Dispose()

        If MyLista = "G" Then
            ' The selection is still in place here because the lists are refilled only afterwards.
            Log("Delete Cost Group:" & LB.SelectedItems(0).Text & "-" & LB.SelectedItems(0).SubItems(1).Text)
            'obrisi strukturu
            DYNAMIC_BUDGET_KATEGORIJE()
            ' After a group is deleted, PopulateLB selects the first group and PopulateLV shows
            ' that group's costs.
            PopulateLB()
            PopulateLV()
        Else
            Log("Delete Cost:" & LV.SelectedItems(0).Text & "-" & LV.SelectedItems(0).SubItems(1).Text)
            'obrisi strukturu
            DYNAMIC_TROSKOVI()
            ' Only the cost list is refilled, and its first cost is preselected.
            PopulateLV()
        End If
    End Sub

    Private Sub Modify()
        ' Modify needs a selection in the list named by MyLista. Lock opens the matching panel
        ' before LoadFields fills it.
        If MyReadOnly Then Exit Sub
        If MyLista = "G" Then
            If LB.SelectedItems.Count = 0 Then Exit Sub
        Else
            If LV.SelectedItems.Count = 0 Then Exit Sub
        End If
        Lock(True)
        LoadFields()
        If MyLista = "G" Then txtGrupaEng.Focus() Else txtNazivEng.Focus()
    End Sub

    Private Sub Print()
        Dim MyReport As DevExpress.XtraReports.UI.XtraReport
        Dim printTool As DevExpress.XtraReports.UI.ReportPrintTool

        ' Only the cost list is printed, which holds the costs of the selected group, under the
        ' form's title.
        MyReport = New rptx_LVPrint(Me.Text, LV)
        printTool = New DevExpress.XtraReports.UI.ReportPrintTool(MyReport, False)
        printTool.ShowRibbonPreview()
    End Sub

End Class
