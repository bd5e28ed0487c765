''' <summary>
''' Maintains a list of descriptions, each with an English and a local text, stored in dbo.tblOpisi,
''' and can also act as a picker that hands one description back to the form that opened it. The
''' list view and the edit panel PN take turns on screen, and Lock switches between them. While the
''' panel is shown, cmdPrint saves and cmdExit cancels. lblCode carries the ID of the row being
''' edited, with "-1" meaning a new row. This choice is made between cmdNew or Modify and Save.
''' Every change reloads the list through PopulateLV.
''' </summary>
Public Class OpisiForm
    ''' <summary>
    ''' Set only by UserRights; when True, Modify and Delete return at once, so even the Enter,
    ''' double-click and Delete keys cannot edit.
    ''' </summary>
    Private MyReadOnly As Boolean = False
    ''' <summary>
    ''' Name of the calling form. Empty means normal edit mode; any other value turns Enter and
    ''' double-click into Prenesi, which passes the selection back instead of editing it.
    ''' </summary>
    Friend MyPosiljalac As String = ""

    Private Sub OpisiForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lock(False) makes the edit buttons visible, so it runs before UserRights, which may hide
        ' them again.
        Lock(False)
        Resursi()
        UserRights()
        PopulateLV()
    End Sub

    Private Sub OvaForma_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            CallHelp(315, Me)
        End If
    End Sub

    Private Sub Resursi()
        Me.Text = LoadRes(314, -1)
        Me.CancelButton = cmdExit
        cmdNew.Text = LoadRes(41, 0)
        cmdModify.Text = LoadRes(42, 0)
        cmdDelete.Text = LoadRes(43, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)
        lblNazivLoc.Text = LoadRes(91, -1) & " (Local):"
        lblNazivEng.Text = LoadRes(91, -1) & " (English):"
        ColumnHeader1.Text = "ID"
        ColumnHeader2.Text = LoadRes(91, -1) & " (English)"
        ColumnHeader3.Text = LoadRes(91, -1) & " (Local)"
    End Sub

    Private Sub UserRights()
        If CurrentUser.SA = 1 Then
            MyReadOnly = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
        End If
    End Sub

    Private Sub PopulateLV()
        ' Rows come sorted by the local text, so the list order follows OpisLoc and not the ID.
        Dim SQLstr As String = "SELECT * FROM dbo.tblOpisi ORDER BY OpisLoc"
        Dim SQLcmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(SQLstr, AppGetDB) With {.CommandType = CommandType.Text}
        Dim myReader As SqlClient.SqlDataReader = SQLcmd.ExecuteReader
        SQLcmd.Dispose()
        LV.Items.Clear()
        Dim lvItem As ListViewItem
        Do While myReader.Read
            lvItem = New ListViewItem
            lvItem.Text = myReader("ID")
            lvItem.SubItems.Add(NullToPrazno(myReader("OpisEng")))
            lvItem.SubItems.Add(NullToPrazno(myReader("OpisLoc")))
            LV.Items.Add(lvItem)
        Loop
        myReader.Close()
        ' Preselecting the first row gives Modify, Delete and Prenesi a target without a click; an
        ' empty table leaves nothing selected, and those methods then exit.
        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
    End Sub

    ''' <summary>
    ''' True shows the edit panel at (12,12) over the list's place and relabels cmdPrint and cmdExit
    ''' for save and cancel; False restores the list and the normal captions.
    ''' </summary>
    Private Sub Lock(ByVal Ulaz As Boolean)
        If Not Ulaz Then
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
        txtNazivEng.Text = ""
        txtNazivLoc.Text = ""
    End Sub

    Private Sub LoadFields()
        ClearFields()
        ' With no selection, the fields stay blank from ClearFields.
        If LV.SelectedItems.Count = 0 Then Exit Sub

        Dim SQLstr As String = "SELECT * FROM dbo.tblOpisi WHERE ID=@ID"
        Dim SQLcmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(SQLstr, AppGetDB) With {.CommandType = CommandType.Text}
        ' The ID comes from the selected item's text, which PopulateLV filled from the ID column.
        SQLcmd.Parameters.Add("@ID", SqlDbType.Int).Value = LV.SelectedItems(0).Text
        Dim myReader As SqlClient.SqlDataReader = SQLcmd.ExecuteReader
        SQLcmd.Dispose()
        Do While myReader.Read
            lblCode.Text = myReader("ID")
            txtNazivEng.Text = NullToPrazno(myReader("OpisEng"))
            txtNazivLoc.Text = NullToPrazno(myReader("OpisLoc"))
        Loop
        myReader.Close()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Delete()
    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' While the edit panel is open, the exit button only cancels editing and returns to the
        ' list; it closes the form only from the list view.
        If PN.Visible = True Then
            Lock(False)
            Exit Sub
        Else
            Sviraj("IZLAZ")
            Me.Close()
        End If
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ClearFields()
        Lock(True)
        ' "-1" is the marker Save checks to choose insert over update.
        lblCode.Text = "-1"
        txtNazivEng.Focus()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' The same button saves in edit mode and prints in list mode, following the captions Lock
        ' set.
        If PN.Visible = True Then
            Save()
        Else
            Print()
        End If
    End Sub

    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        If LV.SelectedItems.Count = 0 Then Exit Sub

        If MyPosiljalac = "" Then
            Modify()
        Else
            Prenesi()
        End If
    End Sub

    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        If LV.SelectedItems.Count = 0 Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            If MyPosiljalac = "" Then
                Modify()
            Else
                Prenesi()
            End If
        ElseIf e.KeyCode = Keys.Delete Then
            Delete()
        End If
    End Sub
#Region "  Database  "
    Private Sub Save()
        Dim SQLstr As String = ""
        Dim Msg As String = ""

        ' Both texts are required. Each empty one adds its label through MM, and the combined
        ' message is shown once before returning with the panel still open.
        If txtNazivEng.Text = "" Then Msg += MM(lblNazivEng.Text)
        If txtNazivLoc.Text = "" Then Msg += MM(lblNazivLoc.Text)

        If Msg <> "" Then
            MsgBox(MME(Msg))
            Exit Sub
        End If

        ' The "-1" marker picks the stored procedure. A new row goes to OpisiNew, and an existing
        ' one goes to OpisiModify with its ID.
        If lblCode.Text = "-1" Then
            SQLstr = "OpisiNew"
        Else
            SQLstr = "OpisiModify"
        End If

        Dim SQLcmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(SQLstr, AppGetDB)
        With SQLcmd
            .CommandType = CommandType.StoredProcedure
            Dim param As SqlClient.SqlParameter = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
            If lblCode.Text = "-1" Then
                ' For an insert, @ID is an output parameter, so the procedure returns the new
                ' row's ID after ExecuteNonQuery.
                param.Direction = ParameterDirection.Output
            Else
                param.Value = lblCode.Text
            End If
            .Parameters.Add(param)
            param = New SqlClient.SqlParameter("@OpisEng", SqlDbType.NVarChar, 64)
            param.Value = txtNazivEng.Text
            .Parameters.Add(param)
            param = New SqlClient.SqlParameter("@OpisLoc", SqlDbType.NVarChar, 64)
            param.Value = txtNazivLoc.Text
            .Parameters.Add(param)
            .ExecuteNonQuery()
            ' MyID relocates the saved row after the reload. For example, if OpisiNew returns 17,
            ' the loop below selects, focuses and scrolls to the item whose text is "17".
            Dim MyID As Integer
            If lblCode.Text = "-1" Then
                MyID = .Parameters("@ID").Value
            Else
                MyID = lblCode.Text
            End If
            .Dispose()
            ' For a new row, lblCode still reads "-1" here, so the log shows that value rather
            ' than the new ID.
            Log("Save Description:" & lblCode.Text & "-" & txtNazivEng.Text)
            PopulateLV()
            For i As Integer = 0 To LV.Items.Count - 1
                If LV.Items(i).Text = MyID Then
                    LV.Items(i).Selected = True
                    LV.Items(i).Focused = True
                    LV.Items(i).EnsureVisible()
                    Exit For
                End If
            Next
        End With
        Sviraj("STAVKA")
        Lock(False)
    End Sub

    Private Sub Delete()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub
        ' The confirmation shows the English text, held in column 1, of the selected row.
        ShowYesNo(LoadRes(58, -1), LV.SelectedItems(0).SubItems(1).Text, LoadRes(17, -1))
        If gYesNo = 0 Then Exit Sub   'Brisanje odustati
        Dim SQLstr As String = "DELETE FROM dbo.tblOpisi WHERE ID=@ID"
        Dim SQLcmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(SQLstr, AppGetDB) With {.CommandType = CommandType.Text}
        SQLcmd.Parameters.Add("@ID", SqlDbType.Int).Value = LV.SelectedItems(0).Text
        SQLcmd.ExecuteNonQuery()
        SQLcmd.Dispose()
        ' Logging happens before PopulateLV because the reload clears the list, and with it the
        ' selected item this line reads.
        Log("Delete Description:" & LV.SelectedItems(0).Text & "-" & LV.SelectedItems(0).SubItems(1).Text)
        PopulateLV()
    End Sub
#End Region

    Private Sub Modify()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub
        Lock(True)
        ' Lock runs first, and LoadFields then fills the panel from the database by the selected
        ' ID instead of from the list's cached text.
        LoadFields()
        txtNazivEng.Focus()
    End Sub

    Private Sub Prenesi()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        ' Only "UpitnaAllForm" is handled. Any other caller name just closes the form without
        ' passing anything.
        Select Case MyPosiljalac
            Case "UpitnaAllForm"
                ' The user's language picks the column. English takes column 1, and any other
                ' language takes the local text in column 2.
                If CurrentUser.Language = "English" Then
                    UpitnaAllForm.txtNapomena.Text = LV.SelectedItems(0).SubItems(1).Text
                Else
                    UpitnaAllForm.txtNapomena.Text = LV.SelectedItems(0).SubItems(2).Text
                End If
        End Select
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    Private Sub Print()
        Dim Ds As New DataSet

        Dim SQLstr As String = "OpisiReport"
        ' The report data comes from the OpisiReport stored procedure and not from the list's
        ' current contents.
        Dim SQLcmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(SQLstr, AppGetDB) With {.CommandType = CommandType.StoredProcedure}
        Dim da As New SqlClient.SqlDataAdapter(SQLcmd)
        da.Fill(Ds)
        da.Dispose()

        Cursor.Current = Cursors.WaitCursor
        ' The filled DataSet is handed to OpenReport under the report name OpisiReport and
        ' disposed after the call returns.
        OpenReport("OpisiReport", Ds)
        Ds.Dispose()
    End Sub
End Class
