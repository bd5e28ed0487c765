''' <summary>
''' Lets a user browse, add, edit, delete and print the web links stored per project in
''' dbo.tblLinks. On load it sets captions and applies the user's rights. It then fills LB with the
''' projects that the ProjectsFilterWeb procedure returns for the current user, and fills LV with
''' the links of the selected LB project; changing the LB selection refills LV. Editing happens in
''' PN: Lock(True) swaps LB and LV for PN, making cmdPrint the save action and cmdExit the cancel
''' action. lblCode carries the edited link's ID into Save, with "-1" marking a new link, and
''' MyReadOnly gates each way into editing.
''' </summary>
Public Class WebLinksForm
    Dim MyReadOnly As Boolean = False
    Dim MyNemojPopulate As Boolean = True


    ''' <summary>
    ''' The order matters: PopulateLV reads the LB selection, so LB must be filled first. It is
    ''' called here directly rather than left to the LB selection event.
    ''' </summary>
    Private Sub WebLinksForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Resursi()
        UserRights()
        PopulateLB()
        PopulateLV()

    End Sub

    Private Sub Resursi()
        Me.Text = "Web - Links "
        ' Because cmdExit is the CancelButton, pressing Escape runs cmdExit_Click. In edit mode
        ' that leaves PN without saving instead of closing the form.
        Me.CancelButton = cmdExit
        cmdNew.Text = LoadRes(41, 0)
        cmdModify.Text = LoadRes(42, 0)
        cmdDelete.Text = LoadRes(43, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)

        ' The first column holds the tblLinks ID used to find rows, so it gets no visible caption.
        ColumnHeader1.Text = " "
        ColumnHeader2.Text = LoadRes(71, -1) + " (Eng)"
        ColumnHeader3.Text = LoadRes(71, -1) + " (Loc)"
        ColumnHeader5.Text = "Link"
        ColumnHeader6.Text = ""
        ColumnHeader7.Text = LoadRes(53, -1)

        lblProject.Text = ""

        lblNazivEng.Text = LoadRes(71, -1) + " (Eng):"
        lblNazivLoc.Text = LoadRes(71, -1) + " (Loc):"
        lblLink.Text = "Link:"

    End Sub

    Private Sub UserRights()

        Dim ReadOnly1 As Int32 = CurrentUser.WEB

        ' Only the value 1 makes the form read-only. Any other WEB value leaves editing enabled.
        ' Hiding the buttons is not enough on its own, because Enter, Delete and double-click in
        ' LV also reach Modify and Delete, which check MyReadOnly.
        If ReadOnly1 = 1 Then
            MyReadOnly = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
        End If

    End Sub

    Private Sub PopulateLB()


        Dim cmd As New SqlClient.SqlCommand("ProjectsFilterWeb", AppGetDB())
        cmd.CommandType = CommandType.StoredProcedure
        Dim param As New SqlClient.SqlParameter("@UserID", SqlDbType.Int)
        param.Value = (CurrentUser.UserID)
        cmd.Parameters.Add(param)

        Dim citac As SqlClient.SqlDataReader
        citac = cmd.ExecuteReader
        cmd.Dispose()

        LB.Items.Clear()

        ' Each LB item's Text is the ProjectID and subitem 1 is the short name. PopulateLV, Save
        ' and LoadFields read the item back through these positions.
        While citac.Read
            Dim dasItem As New ListViewItem
            dasItem.Text = citac("ProjectID")
            dasItem.SubItems.Add(NullToPrazno(citac("ProjectShortName")))
            LB.Items.Add(dasItem)

        End While
        citac.Close()

        ' Auto-selecting the first project means LV has a project to load when the list is not
        ' empty.
        If LB.Items.Count > 0 Then LB.Items(0).Selected = True


    End Sub


    Private Sub PopulateLV()

        ' With no project selected, LV is emptied so it never shows the links of a previously
        ' selected project.
        If LB.SelectedItems.Count = 0 Then
            LV.Items.Clear()
            Exit Sub
        End If

        ' The ID stored as item text is converted back to an integer here for the query parameter.
        Dim BrProjekta As Int32 = LB.SelectedItems(0).Text

        Dim upit As String = "SELECT * FROM dbo.tblLinks WHERE ProjectID=@ProjectID"
        Dim cmd As New SqlClient.SqlCommand(upit, AppGetDB())
        cmd.CommandType = CommandType.Text
        cmd.Parameters.Add("@ProjectID", SqlDbType.Int).Value = BrProjekta


        Dim citac As SqlClient.SqlDataReader
        citac = cmd.ExecuteReader
        cmd.Dispose()

        LV.Items.Clear()

        While citac.Read
            Dim dasItem As New ListViewItem
            dasItem.Text = citac("ID")
            dasItem.SubItems.Add(NullToPrazno(citac("LinkTitleEng")))
            dasItem.SubItems.Add(NullToPrazno(citac("LinkTitleLoc")))
            dasItem.SubItems.Add(NullToPrazno(citac("Link")))

            LV.Items.Add(dasItem)

        End While
        citac.Close()

        ' Selecting the first link makes cmdModify, cmdDelete and Enter work at once. Each of them
        ' exits when nothing is selected.
        If LV.Items.Count > 0 Then LV.Items(0).Selected = True

    End Sub


    Private Sub LB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB.SelectedIndexChanged

        PopulateLV()

    End Sub

    Private Sub LV_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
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
    ''' True enters edit mode: LB, LV and the three action buttons are hidden, and PN is shown at
    ''' the top-left corner. False restores the list view and the original button captions.
    ''' cmdPrint_Click and cmdExit_Click test PN.Visible to choose between their list-mode and
    ''' edit-mode actions.
    ''' </summary>
    Private Sub Lock(ByVal Ulaz As Boolean)
        If Ulaz = False Then
            PN.Visible = False
            LB.Visible = True : LV.Visible = True
            cmdNew.Visible = True : cmdModify.Visible = True : cmdDelete.Visible = True
            cmdPrint.Text = LoadRes(44, 0)
            cmdExit.Text = LoadRes(22, 0)

        Else
            LB.Visible = False : LV.Visible = False
            PN.Location = New System.Drawing.Point(12, 12)

            PN.Visible = True
            cmdNew.Visible = False : cmdModify.Visible = False : cmdDelete.Visible = False
            cmdPrint.Text = LoadRes(55, 0)
            cmdExit.Text = LoadRes(45, 0)

        End If
    End Sub

    Private Sub ClearFields()
        lblProject.Text = ""
        txtNazivEng.Text = ""
        txtNazivLoc.Text = ""
        txtLink.Text = ""


    End Sub

    ''' <summary>
    ''' It clears the fields first, so if no row comes back the editor stays blank rather than
    ''' showing the previous link. lblCode receives the real ID, which makes Save take the modify
    ''' path.
    ''' </summary>
    Private Sub LoadFields()
        ClearFields()

        Dim upit As String = ""
        If LV.SelectedItems.Count = 0 Then Exit Sub

        upit = "SELECT * FROM dbo.tblLinks WHERE ID=@ID"

        Dim cmd As New SqlClient.SqlCommand(upit, AppGetDB())
        cmd.CommandType = CommandType.Text
        cmd.Parameters.Add("@ID", SqlDbType.Int).Value = LV.SelectedItems(0).Text
        Dim citac As SqlClient.SqlDataReader
        citac = cmd.ExecuteReader
        cmd.Dispose()

        While citac.Read

            lblCode.Text = citac("ID")
            txtNazivEng.Text = NullToPrazno(citac("LinkTitleEng"))
            txtNazivLoc.Text = NullToPrazno(citac("LinkTitleLoc"))
            txtLink.Text = NullToPrazno(citac("Link"))


        End While
        citac.Close()

        ' The project caption comes from LB's subitem 1, because the tblLinks row carries only the
        ' ProjectID.
        lblProject.Text = LB.SelectedItems(0).SubItems(1).Text

    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Delete()
    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        ' While PN is showing, this button acts as cancel: it returns to the list and discards any
        ' typed text.
        If PN.Visible = True Then
            Lock(False)
            Exit Sub
        End If

        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click


        If LB.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly = True Then Exit Sub
        ClearFields()
        Lock(True)
        ' Setting "-1" tells Save to call LinksNew and to read the new ID back from the output
        ' parameter.
        lblCode.Text = "-1"
        lblProject.Text = LB.SelectedItems(0).SubItems(1).Text

        txtNazivEng.Focus()

    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click


        ' In list mode this button prints. In edit mode it saves.
        If PN.Visible = False Then
            Print()
            Exit Sub

        End If
        Save()

    End Sub

    Private Sub Save()
        Dim upitSave As String
        Dim del As String = ""


        ' Saving procedure

        If txtNazivEng.Text = "" Then del = del + MM(lblNazivEng.Text)
        ' Each empty field adds the text of its label to del. For example, if the Eng title and
        ' the link are blank, del holds two entries and one message lists both. Nothing is written
        ' to the database until all three fields are filled.
        If txtNazivLoc.Text = "" Then del = del + MM(lblNazivLoc.Text)
        If txtLink.Text = "" Then del = del + MM(lblLink.Text)
        If del <> "" Then
            MsgBox(MME(del))


            Exit Sub
        End If

        ' For "-1" the LinksNew procedure is used. For any other code, such as "17", LinksModify
        ' is called with @ID = 17.
        If lblCode.Text = "-1" Then
            upitSave = "LinksNew"
        Else
            upitSave = "LinksModify"
        End If

        Dim cmd As New SqlClient.SqlCommand(upitSave, AppGetDB())
        cmd.CommandType = CommandType.StoredProcedure

        Dim param As New SqlClient.SqlParameter("@ID", SqlDbType.Int)
        If lblCode.Text = "-1" Then
            param.Direction = ParameterDirection.Output
        Else
            param.Value = (lblCode.Text)
        End If
        cmd.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
        param.Value = (LB.SelectedItems(0).Text)
        cmd.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@LinkTitleEng", SqlDbType.NVarChar, 64)
        param.Value = (txtNazivEng.Text)
        cmd.Parameters.Add(param)

        param = New SqlClient.SqlParameter("@LinkTitleLoc", SqlDbType.NVarChar, 64)
        param.Value = (txtNazivLoc.Text)
        cmd.Parameters.Add(param)
        param = New SqlClient.SqlParameter("@Link", SqlDbType.NVarChar, 128)
        param.Value = (txtLink.Text)
        cmd.Parameters.Add(param)


        cmd.ExecuteNonQuery()


        ' For a new link NewId is the ID returned in @ID. For an edit it is the existing ID. It is
        ' used below to find the saved row again after LV is rebuilt.
        Dim NewId As Int32
        If lblCode.Text = "-1" Then
            NewId = cmd.Parameters("@ID").Value
        Else
            NewId = CInt(lblCode.Text)
        End If


        cmd.Dispose()

        ' For a new link lblCode still holds "-1" at this point, so the log line shows "-1" rather
        ' than the new ID.
        Log("Save Link:" + lblCode.Text + "-" + txtNazivEng.Text)

        PopulateLV()

        Dim i As Int32
        ' PopulateLV selects the first row. This loop then also selects, focuses and scrolls to
        ' the saved row, so the user lands on the link they just saved.
        For i = 0 To LV.Items.Count - 1
            If LV.Items(i).Text = NewId Then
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
        Dim upit As String = ""
        If MyReadOnly = True Then Exit Sub
        If LV.SelectedItems.Count = 0 Then Exit Sub

        upit = "DELETE FROM dbo.tblLinks WHERE ID=@ID"

        ' The prompt shows subitem 1, the English title. The user's answer is read afterwards from
        ' gYesNo.
        ShowYesNo(LoadRes(58, -1), LV.SelectedItems(0).SubItems(1).Text, LoadRes(17, -1))
        If gYesNo = False Then Exit Sub

        Dim cmd As New SqlClient.SqlCommand(upit, AppGetDB)
        cmd.CommandType = CommandType.Text
        cmd.Parameters.Add("@ID", SqlDbType.Int).Value = LV.SelectedItems(0).Text
        cmd.ExecuteNonQuery()
        cmd.Dispose()

        ' This must run before PopulateLV, which clears LV and would remove the selected item that
        ' the log reads.
        Log("Delete Link:" + LV.SelectedItems(0).Text + "-" + LV.SelectedItems(0).SubItems(1).Text)

        PopulateLV()


    End Sub


    Private Sub Modify()
        If MyReadOnly = True Then Exit Sub
        If LV.SelectedItems.Count = 0 Then Exit Sub

        Lock(True)
        ' Lock runs before LoadFields, so PN is already visible when the fields are filled.
        LoadFields()

        txtNazivEng.Focus()

    End Sub

    Private Sub Print()
        Dim MyReport As DevExpress.XtraReports.UI.XtraReport
        Dim printTool As DevExpress.XtraReports.UI.ReportPrintTool

        ' The report is built from the form title and the current rows of LV, so it prints only
        ' the links of the selected project.
        MyReport = New rptx_LVPrint(Me.Text, LV)
        printTool = New DevExpress.XtraReports.UI.ReportPrintTool(MyReport, False)
        printTool.ShowRibbonPreview()
    End Sub

End Class
