''' <summary>
''' Lists report definitions kept in dbo.tblReports and lets the user build each one as a
''' three-level tree: recapitulation, then group, then account. Each account row in the table
''' carries its report name, recapitulation text and group text, and LoadFields rebuilds the tree
''' from those rows. Lock switches between list mode and edit mode, and PN's visibility decides what
''' cmdPrint and cmdExit do. Snimi saves by deleting every row with the report name and inserting
''' one row per account leaf. lblCode holds "-1" for a new report and "1" for a modified one, and
''' node Tags "R" and "G" mark the first two tree levels.
''' </summary>
Public Class ReportCreatorForm
    ''' <summary>
    ''' Set only by UserRights. Modify, Snimi and Delete check it, so double-click and key shortcuts
    ''' are blocked too, not just the hidden buttons.
    ''' </summary>
    Dim MyReadOnly As Boolean = False
    ''' <summary>
    ''' Overwritten by LoadFields with the report name of each row it reads.
    ''' </summary>
    Dim MyOldReportName As String = ""
    Private Sub ReportCreatorForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions are set first, then rights hide buttons, then the list is filled and its first
        ' item selected.
        Resursi()
        UserRights()
        PopulateLV()
    End Sub
    Private Sub OvaForma_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' F1 opens help topic 691 for this form.
        If e.KeyCode = Keys.F1 Then modPomocneFunkcije.CallHelp(691, Me)
    End Sub
    'All resources are on form are loaded from here
    ' <PERMANENT>
    Private Sub Resursi()
        Me.Text = JeziciStuff.LoadRes(685)
        ' Escape runs cmdExit_Click, which leaves edit mode when PN is shown and closes the form
        ' otherwise.
        Me.CancelButton = Me.cmdExit
        'Form Resources
        Me.ColumnHeader1.Text = ""
        Me.ColumnHeader2.Text = JeziciStuff.LoadRes(686)
        Me.cmdNew.Text = JeziciStuff.LoadRes(41, 0)
        Me.cmdModify.Text = JeziciStuff.LoadRes(42, 0)
        Me.cmdDelete.Text = JeziciStuff.LoadRes(43, 0)
        Me.cmdPrint.Text = JeziciStuff.LoadRes(44, 0)
        Me.cmdExit.Text = JeziciStuff.LoadRes(22, 0)
        Me.lblReportName.Text = JeziciStuff.LoadRes(686) & ":"
        Me.lblHelp.Text = JeziciStuff.LoadRes(690)
        Me.NewrecapToolStripMenuItem.Text = JeziciStuff.LoadRes(687)
        Me.NewgroupToolStripMenuItem.Text = JeziciStuff.LoadRes(688)
        Me.NewkontoToolStripMenuItem.Text = JeziciStuff.LoadRes(689)
        Me.ModifyToolStripMenuItem.Text = JeziciStuff.LoadRes(42)
        Me.DeleteToolStripMenuItem.Text = JeziciStuff.LoadRes(43)
    End Sub
    ' </PERMANENT>
    ' <PERMANENT>
    Private Sub UserRights()
        ' A GL value of 1 means read-only access for this form.
        If UserStuff.CurrentUser.GL = 1 Then 'Read Only
            MyReadOnly = True
            Me.cmdNew.Visible = False
            Me.cmdModify.Visible = False
            Me.cmdNew.Visible = False
            Me.cmdDelete.Visible = False
        End If
    End Sub
    ' </PERMANENT>
    Private Sub PopulateLV()
        Dim SQLcmd As String = ""
        ' DISTINCT is needed because the table has one row per account, so each report name
        ' appears once for every account it contains.
        SQLcmd = "SELECT DISTINCT ReportName FROM dbo.tblReports ORDER BY ReportName"
        Dim SQLcar As New SqlClient.SqlCommand(SQLcmd, modDatabase.AppGetDB)
        SQLcar.CommandType = CommandType.Text
        Dim reader As SqlClient.SqlDataReader = SQLcar.ExecuteReader
        ' Only the command is disposed here; the reader stays open until after the loop.
        SQLcar.Dispose()
        Dim lvItem As ListViewItem
        Me.LV.Items.Clear()
        Cursor.Current = Cursors.WaitCursor
        While reader.Read()
            lvItem = New ListViewItem
            ' The item Text is the key used by LoadFields, Delete, Printaj and the reselect after
            ' a save. The subitem is what the Delete prompt shows.
            lvItem.Text = reader("ReportName")
            lvItem.SubItems.Add(modPomocneFunkcije.NullToPrazno(reader("ReportName")))
            Me.LV.Items.Add(lvItem)
        End While
        reader.Close()
        ' Selecting the first item gives Modify and Print a target right away.
        If Me.LV.Items.Count > 0 Then Me.LV.Items(0).Selected = True
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' True enters edit mode: the list is hidden, PN is shown and cmdPrint and cmdExit get new
    ''' captions (resources 55 and 45), so they act as save and back. False restores list mode and
    ''' the original captions.
    ''' </summary>
    Private Sub Lock(ByVal Ulaz As Boolean)
        If Ulaz = False Then
            Me.PN.Visible = False
            Me.LV.Visible = True
            Me.cmdNew.Visible = True
            Me.cmdModify.Visible = True
            Me.cmdDelete.Visible = True
            Me.cmdPrint.Text = JeziciStuff.LoadRes(44, 0)
            Me.cmdExit.Text = JeziciStuff.LoadRes(22, 0)
        Else
            Me.LV.Visible = False
            ' PN is moved to the top-left corner so it takes the place of the hidden list.
            Me.PN.Location = New System.Drawing.Point(12, 12)
            Me.PN.Visible = True
            Me.cmdNew.Visible = False
            Me.cmdModify.Visible = False
            Me.cmdDelete.Visible = False
            Me.cmdPrint.Text = JeziciStuff.LoadRes(55, 0)
            Me.cmdExit.Text = JeziciStuff.LoadRes(45, 0)
        End If
    End Sub
    Private Sub ClearFields()
        Me.txtReportName.Text = ""
        Me.TV.Nodes.Clear()
    End Sub
    ''' <summary>
    ''' Builds the tree from the ReportsTV rows for the selected name with a control-break pass. A
    ''' new node is made only when Rekapitulacija or Grupa differs from the previous row, so equal
    ''' values must arrive next to each other. Example rows (A,G1,100), (A,G1,101), (A,G2,200),
    ''' (B,G1,300) give A with G1{100,101} and G2{200}, then B with G1{300}.
    ''' </summary>
    Private Sub LoadFields()
        ClearFields()
        If Me.LV.SelectedItems.Count = 0 Then Exit Sub
        Dim SQLcmd As String
        ' The "-1" sentinels make the first row always open a new recapitulation and group node.
        Dim OldRekapitulacija As String = "-1"
        Dim OldGrupa As String = "-1"
        Dim NodeRekapitulacija As TreeNode
        ' These hold the positions of the current recapitulation in TV.Nodes and of the current
        ' group under it. They start at -1 so the first increment gives 0.
        Dim lngRekapitulacija As Integer = -1
        Dim lngGrupa As Integer = -1
        SQLcmd = "ReportsTV"
        Dim SQLcmdSelect As New SqlClient.SqlCommand(SQLcmd, modDatabase.AppGetDB)
        SQLcmdSelect.CommandType = CommandType.StoredProcedure
        Dim pmtReportName As SqlClient.SqlParameter = New SqlClient.SqlParameter("@ReportName", SqlDbType.NVarChar, 128)
        pmtReportName.Value = Me.LV.SelectedItems(0).Text
        SQLcmdSelect.Parameters.Add(pmtReportName)
        Dim SQLReader As SqlClient.SqlDataReader = SQLcmdSelect.ExecuteReader
        SQLcmdSelect.Dispose()
        ' "1" marks an existing report, so Snimi skips its duplicate-name check.
        Me.lblCode.Text = "1"
        While SQLReader.Read
            Me.txtReportName.Text = modPomocneFunkcije.NullToPrazno(SQLReader("ReportName"))
            MyOldReportName = modPomocneFunkcije.NullToPrazno(SQLReader("ReportName"))
            If OldRekapitulacija <> modPomocneFunkcije.NullToPrazno(SQLReader("Rekapitulacija")) Then
                NodeRekapitulacija = New TreeNode
                NodeRekapitulacija.Text = SQLReader("Rekapitulacija")
                NodeRekapitulacija.Tag = "R"
                NodeRekapitulacija.NodeFont = New Font("Tahoma", 8.25, FontStyle.Bold, GraphicsUnit.Point, CType(238, Byte))
                Me.TV.Nodes.Add(NodeRekapitulacija)
                lngRekapitulacija += 1
                ' Resetting both here means a new recapitulation numbers its groups from 0. It
                ' also means a group name repeated under the next recapitulation still gets a new
                ' node.
                lngGrupa = -1
                OldGrupa = "-1"
            End If
            If OldGrupa <> modPomocneFunkcije.NullToPrazno(SQLReader("Grupa")) Then
                NodeRekapitulacija = New TreeNode
                NodeRekapitulacija.Text = SQLReader("Grupa")
                NodeRekapitulacija.Tag = "G"
                NodeRekapitulacija.NodeFont = New Font("Tahoma", 8.25, FontStyle.Underline, GraphicsUnit.Point, CType(238, Byte))
                ' The group is attached by position, which matches the recapitulation node just
                ' added or still open.
                Me.TV.Nodes(lngRekapitulacija).Nodes.Add(NodeRekapitulacija)
                lngGrupa += 1
            End If
            'Add Konto
            NodeRekapitulacija = New TreeNode
            'Zavisno od jezika
            If UserStuff.CurrentUser.Language = "English" Then
                NodeRekapitulacija.Text = SQLReader("Konto") & " - " & modPomocneFunkcije.NullToPrazno(SQLReader("KontoEng"))
            Else
                NodeRekapitulacija.Text = SQLReader("Konto") & " - " & modPomocneFunkcije.NullToPrazno(SQLReader("KontoLoc"))
            End If
            ' The Tag keeps the bare account code without the " - description" suffix. Snimi sends
            ' it as @Konto, and cm_Opening treats any Tag other than "R" or "G" as an account.
            NodeRekapitulacija.Tag = SQLReader("Konto")
            NodeRekapitulacija.NodeFont = New Font("Tahoma", 8.25, FontStyle.Regular, GraphicsUnit.Point, CType(238, Byte))
            ' Every row adds exactly one account leaf under the current group.
            Me.TV.Nodes(lngRekapitulacija).Nodes(lngGrupa).Nodes.Add(NodeRekapitulacija)
            'keep the last element
            OldRekapitulacija = modPomocneFunkcije.NullToPrazno(SQLReader("Rekapitulacija"))
            OldGrupa = modPomocneFunkcije.NullToPrazno(SQLReader("Grupa"))
        End While
        Me.TV.ExpandAll()
        SQLReader.Close()
        ' Focusing and selecting the first node gives the context-menu handlers a node to work on.
        If Me.TV.Nodes.Count > 0 Then
            Me.TV.Select()
            Me.TV.Focus()
            Me.TV.SelectedNode = Me.TV.Nodes(0)
        End If
    End Sub
    ''' <summary>
    ''' Opens the selected report for editing. The name box is disabled, so a save deletes and
    ''' reinserts rows under the same name.
    ''' </summary>
    Private Sub Modify()
        If Me.LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly = True Then Exit Sub
        Lock(True)
        LoadFields()
        Me.txtReportName.Enabled = False
        Me.txtReportName.Focus()
    End Sub
    Private Sub cmdNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ' "-1" tells Snimi this is a new report, so it first checks that the name is not already
        ' used.
        Me.lblCode.Text = "-1"
        ClearFields()
        Lock(True)
        Me.txtReportName.Enabled = True
        Me.txtReportName.Focus()
    End Sub
    Private Sub cmdModify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub
    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Delete()
    End Sub
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' A visible PN means edit mode, so the button saves instead of printing.
        If Me.PN.Visible = True Then
            Snimi()
        Else
            Printaj()
        End If
    End Sub
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If Me.PN.Visible = True Then
            Lock(False)
        Else
            ' Sviraj is called with "IZLAZ" before the form closes.
            modPomocneFunkcije.Sviraj("IZLAZ")
            Me.Close()
        End If
    End Sub
    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        If Me.LV.SelectedItems.Count = 0 Then Exit Sub
        Modify()
    End Sub
    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        If Me.LV.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Modify()
        ElseIf e.KeyCode = Keys.Delete Then
            Delete()
        End If
    End Sub
    ''' <summary>
    ''' Saves the tree under the typed name. A blank name shows a message and stops. A new name that
    ''' already exists stops with focus back in the box. Otherwise all rows with the name are
    ''' deleted and one row per account leaf is inserted. Recapitulations or groups with no accounts
    ''' produce no rows, so they are gone when the report is reloaded.
    ''' </summary>
    Private Sub Snimi()
        Dim SQLcmd As String
        Dim intIndex As Integer = 0
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim k As Integer = 0
        If MyReadOnly = True Then Exit Sub
        Dim SQLcmdSelect As SqlClient.SqlCommand
        Dim pmt As SqlClient.SqlParameter
        Dim Poruka As String = ""
        ' A blank name adds the name label's caption to the message text, which is then shown.
        If Me.txtReportName.Text = "" Then Poruka = Poruka & modPomocneFunkcije.MM(Me.lblReportName.Text)
        If Poruka <> "" Then
            MsgBox(modPomocneFunkcije.MME(Poruka))
            Exit Sub
        End If
        If Me.lblCode.Text = "-1" Then 'Novi slog
            ' Any count above zero means the name is taken.
            SQLcmdSelect = New SqlClient.SqlCommand("SELECT COUNT(*) FROM dbo.tblReports WHERE ReportName=@ReportName", modDatabase.AppGetDB)
            SQLcmdSelect.CommandType = CommandType.Text
            pmt = New SqlClient.SqlParameter("@ReportName", SqlDbType.NVarChar, 128)
            pmt.Value = Me.txtReportName.Text
            SQLcmdSelect.Parameters.Add(pmt)
            Dim Postoji As Integer = CInt(SQLcmdSelect.ExecuteScalar())
            SQLcmdSelect.Dispose()
            If Postoji > 0 Then
                MsgBox(Me.lblReportName.Text & " " & Me.txtReportName.Text)
                Me.txtReportName.Focus()
                Exit Sub
            End If
        End If
        Cursor.Current = Cursors.WaitCursor
        'Delete
        SQLcmd = "DELETE FROM dbo.tblReports WHERE ReportName=@ReportName "
        SQLcmdSelect = New SqlClient.SqlCommand(SQLcmd, modDatabase.AppGetDB)
        SQLcmdSelect.CommandType = CommandType.Text
        pmt = New SqlClient.SqlParameter("@ReportName", SqlDbType.NVarChar, 128)
        pmt.Value = Me.txtReportName.Text
        SQLcmdSelect.Parameters.Add(pmt)
        SQLcmdSelect.ExecuteNonQuery()
        SQLcmdSelect.Dispose()
        'Creating new record
        If Me.lblCode.Text = "-1" Then 'Novi slog
            SQLcmd = "ReportsNew"
        Else
            SQLcmd = "ReportsNew"
        End If
        ' i walks recapitulations, j their groups and k their accounts. Only the innermost loop
        ' inserts. Example: recapitulation A with G1 holding 2 accounts and G2 holding 1 gives 3
        ' ReportsNew calls, each carrying A's text and its group's text.
        For i = 0 To Me.TV.Nodes.Count - 1
            For j = 0 To Me.TV.Nodes(i).Nodes.Count - 1
                For k = 0 To Me.TV.Nodes(i).Nodes(j).Nodes.Count - 1
                    SQLcmdSelect = New SqlClient.SqlCommand(SQLcmd, modDatabase.AppGetDB)
                    SQLcmdSelect.CommandType = CommandType.StoredProcedure
                    pmt = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
                    pmt.Direction = ParameterDirection.Output
                    SQLcmdSelect.Parameters.Add(pmt)
                    pmt = New SqlClient.SqlParameter("@ReportName", SqlDbType.NVarChar, 128)
                    pmt.Value = Me.txtReportName.Text
                    SQLcmdSelect.Parameters.Add(pmt)
                    pmt = New SqlClient.SqlParameter("@Rekapitulacija", SqlDbType.NVarChar, 128)
                    pmt.Value = Me.TV.Nodes(i).Text
                    SQLcmdSelect.Parameters.Add(pmt)
                    pmt = New SqlClient.SqlParameter("@Grupa", SqlDbType.NVarChar, 128)
                    pmt.Value = Me.TV.Nodes(i).Nodes(j).Text
                    SQLcmdSelect.Parameters.Add(pmt)
                    pmt = New SqlClient.SqlParameter("@Konto", SqlDbType.NVarChar, 16)
                    ' The leaf's Tag, not its Text, is sent, so only the account code is stored.
                    pmt.Value = Me.TV.Nodes(i).Nodes(j).Nodes(k).Tag
                    SQLcmdSelect.Parameters.Add(pmt)
                    SQLcmdSelect.ExecuteNonQuery()
                    SQLcmdSelect.Dispose()
                Next k
            Next j
        Next i
        modPomocneFunkcije.Log("Save Report Creator:" & Me.txtReportName.Text)
        ' The list is refilled, then the saved name is found by exact text, selected and scrolled
        ' into view.
        PopulateLV()
        'search for created/modified record
        For intIndex = 0 To Me.LV.Items.Count - 1
            If Me.LV.Items.Item(intIndex).Text = Me.txtReportName.Text Then
                Me.LV.Items.Item(intIndex).Selected = True
                Me.LV.Items.Item(intIndex).Focused = True
                Me.LV.Items.Item(intIndex).EnsureVisible()
                Exit For
            End If
        Next
        modPomocneFunkcije.Sviraj("STAVKA")
        ' Returns to list mode once the save has finished.
        Lock(False)
        Cursor.Current = Cursors.Default
    End Sub
    Private Sub Delete()
        ' Removes every row of the selected report name after the user confirms.
        If Me.LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly = True Then Exit Sub
        modPomocneFunkcije.ShowYesNo(JeziciStuff.LoadRes(58), Me.LV.SelectedItems(0).SubItems(1).Text, JeziciStuff.LoadRes(17))
        ' gYesNo is set by ShowYesNo, and 0 means the user declined.
        If gYesNo = 0 Then Exit Sub
        Dim SQLcmd As String = "DELETE FROM dbo.tblReports WHERE ReportName=@ReportName"
        Dim SQLcmdSelect = New SqlClient.SqlCommand(SQLcmd, modDatabase.AppGetDB)
        SQLcmdSelect.CommandType = CommandType.Text
        Dim pmt As SqlClient.SqlParameter = New SqlClient.SqlParameter("@ReportName", SqlDbType.NVarChar, 128)
        pmt.Value = Me.LV.SelectedItems(0).Text
        SQLcmdSelect.Parameters.Add(pmt)
        SQLcmdSelect.ExecuteNonQuery()
        SQLcmdSelect.Dispose()
        modPomocneFunkcije.Log("Delete Report Creator:" & Me.LV.SelectedItems(0).Text)
        PopulateLV()
    End Sub
    ''' <summary>
    ''' Any open instance of the print form is closed first, and an error from that close is
    ''' ignored. Owner and name are set before Show so the print form opens on the selected report.
    ''' </summary>
    Private Sub Printaj()
        If Me.LV.SelectedItems.Count = 0 Then Exit Sub
        Try
            ReportCreatorPrint.Close()
        Catch ex As Exception
        End Try
        ReportCreatorPrint.Owner = Me
        ReportCreatorPrint.SetPosiljalac(Me.LV.SelectedItems(0).Text)
        ReportCreatorPrint.Show()
        ReportCreatorPrint.BringToFront()
    End Sub
    ''' <summary>
    ''' Adds a top-level node with a default caption and starts label editing so the user can rename
    ''' it at once.
    ''' </summary>
    Private Sub NewrecapToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewrecapToolStripMenuItem.Click
        Dim NodeRekapitulacija As New TreeNode
        NodeRekapitulacija.Text = JeziciStuff.LoadRes(687)
        NodeRekapitulacija.Tag = "R"
        Me.TV.Nodes.Add(NodeRekapitulacija)
        NodeRekapitulacija.BeginEdit()
    End Sub
    ''' <summary>
    ''' Adds a group under a top-level node. cm_Opening enables this item only when an "R" node is
    ''' selected. With no selection the exception is swallowed and nothing is added.
    ''' </summary>
    Private Sub NewgroupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewgroupToolStripMenuItem.Click
        Try
            Dim NodeRekapitulacija As New TreeNode
            NodeRekapitulacija.Text = JeziciStuff.LoadRes(688)
            NodeRekapitulacija.Tag = "G"
            NodeRekapitulacija.NodeFont = New Font("Tahoma", 8.25, FontStyle.Underline, GraphicsUnit.Point, CType(238, Byte))
            ' SelectedNode.Index is used as a position in TV.Nodes, which points at the selected
            ' node only when that node is top-level.
            Me.TV.Nodes(Me.TV.SelectedNode.Index).Nodes.Add(NodeRekapitulacija)
            Me.TV.Nodes(Me.TV.SelectedNode.Index).ExpandAll()
            NodeRekapitulacija.BeginEdit()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' For a selected group, opens the account picker with "ReportCreator" and "%" filters.
    ''' Recapitulation nodes and a missing selection do nothing.
    ''' </summary>
    Private Sub NewkontoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewkontoToolStripMenuItem.Click
        Try
            Dim Rekord As Object = Me.TV.SelectedNode.Tag
            Select Case Rekord
                Case "R"
                Case "G"
                    Try
                        ' Closing first gives a fresh picker each time, and any error from the
                        ' close is ignored.
                        BrowseKonta.Close()
                    Catch ex As Exception
                    End Try
                    BrowseKonta.Owner = Me
                    BrowseKonta.SetPosiljalac("ReportCreator", "%", "%")
                    BrowseKonta.Show()
                    BrowseKonta.BringToFront()
            End Select
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Removes the selected node and all its children from the tree only. The database changes only
    ''' when the report is saved. Errors, such as having no node selected, are swallowed.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        Try
            If MsgBox(JeziciStuff.LoadRes(58), MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            Me.TV.SelectedNode.Remove()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Only recapitulation and group captions can be edited in place. Account nodes are left
    ''' unchanged.
    ''' </summary>
    Private Sub ModifyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModifyToolStripMenuItem.Click
        Try
            Dim Rekord As Object = Me.TV.SelectedNode.Tag
            Select Case Rekord
                Case "R"
                    Me.TV.SelectedNode.BeginEdit()
                Case "G"
                    Me.TV.SelectedNode.BeginEdit()
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Every item is disabled first, then enabled to suit the selected node's level.
    ''' </summary>
    Private Sub cm_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cm.Opening
        Me.NewrecapToolStripMenuItem.Enabled = False
        Me.NewgroupToolStripMenuItem.Enabled = False
        Me.NewkontoToolStripMenuItem.Enabled = False
        Me.DeleteToolStripMenuItem.Enabled = False
        Me.ModifyToolStripMenuItem.Enabled = False
        Try
            Dim Rekord As Object = Me.TV.SelectedNode.Tag
            Select Case Rekord
                Case "R" 'Rekapitulacija
                    Me.NewrecapToolStripMenuItem.Enabled = True
                    Me.NewgroupToolStripMenuItem.Enabled = True
                    Me.NewkontoToolStripMenuItem.Enabled = False
                    Me.DeleteToolStripMenuItem.Enabled = True
                    Me.ModifyToolStripMenuItem.Enabled = True
                Case "G" 'Grupa
                    Me.NewrecapToolStripMenuItem.Enabled = True
                    Me.NewgroupToolStripMenuItem.Enabled = False
                    Me.NewkontoToolStripMenuItem.Enabled = True
                    Me.DeleteToolStripMenuItem.Enabled = True
                    Me.ModifyToolStripMenuItem.Enabled = True
                ' Any other Tag is an account code, so only adding a recapitulation or deleting is
                ' offered.
                Case Else 'Konto
                    Me.NewrecapToolStripMenuItem.Enabled = True
                    Me.NewgroupToolStripMenuItem.Enabled = False
                    Me.NewkontoToolStripMenuItem.Enabled = False
                    Me.DeleteToolStripMenuItem.Enabled = True
                    Me.ModifyToolStripMenuItem.Enabled = False
            End Select
        Catch ex As Exception
            Me.NewrecapToolStripMenuItem.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' A right-click selects the node under the pointer before the context menu opens, so
    ''' cm_Opening sees that node. On empty space GetNodeAt returns Nothing and the selection is
    ''' cleared.
    ''' </summary>
    Private Sub TV_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TV.MouseDown
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub
        Me.TV.SelectedNode = Me.TV.GetNodeAt(e.X, e.Y)
    End Sub
End Class
