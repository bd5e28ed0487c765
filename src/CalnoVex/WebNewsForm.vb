Imports System.Data.SqlClient

''' <summary>
''' Web news (tblNews) of the projects the user may publish (ProjectsFilterWeb): date, shown
''' until, title, subtitle and text. The projects stand in the list on the left, the news of the
''' selected project on the right, as in the other Web screens.
''' </summary>
Public Class WebNewsForm
    Dim MyReadOnly As Boolean = False

    ''' <summary>
    ''' Lock(False) runs before UserRights because it makes New, Modify and Delete visible. In the
    ''' other order a view-only user would get those buttons back. Selecting the first project in
    ''' PopulateLB already fills LV, so the last call fills it a second time.
    ''' </summary>
    Private Sub WebNewsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Lock(False)
        Resursi()
        UserRights()
        PopulateLB()
        PopulateLV()
    End Sub

    ''' <summary>
    ''' Each edit-panel label uses the same resource number as its list caption, with ":" appended,
    ''' so the list and the panel use matching terms.
    ''' </summary>
    Private Sub Resursi()
        Me.Text = "Web - News "
        Me.CancelButton = cmdExit
        cmdNew.Text = LoadRes(41, 0)
        cmdModify.Text = LoadRes(42, 0)
        cmdDelete.Text = LoadRes(43, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)

        ColumnHeader1.Text = " "
        ColumnHeader2.Text = LoadRes(53, -1)
        ColumnHeader3.Text = " "
        ColumnHeader4.Text = LoadRes(90, -1)
        ColumnHeader5.Text = LoadRes(703, -1)
        ColumnHeader6.Text = LoadRes(700, -1)

        lblProject.Text = LoadRes(53, -1) & ":"
        lblDatum.Text = LoadRes(90, -1) & ":"
        lblTraje.Text = LoadRes(703, -1) & ":"
        lblTitle.Text = LoadRes(700, -1) & ":"
        lblSubTitle.Text = LoadRes(700, -1) & " (2):"
        lblTekst.Text = LoadRes(702, -1) & ":"
    End Sub

    Private Sub UserRights()
        ' A WEB value of 1 means view-only.
        If CurrentUser.WEB = 1 Then
            MyReadOnly = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Item text holds ProjectID, which PopulateLV and Save read back. SubItems(1) holds the short
    ''' name that LoadFields and cmdNew_Click copy into lbnProject.
    ''' </summary>
    Private Sub PopulateLB()
        Dim cmd As New SqlCommand("ProjectsFilterWeb", AppGetDB())
        cmd.CommandType = CommandType.StoredProcedure
        cmd.Parameters.Add("@UserID", SqlDbType.Int).Value = CurrentUser.UserID
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        LB.Items.Clear()
        Do While dr.Read()
            Dim LI As New ListViewItem
            LI.Text = CStr(dr("ProjectID"))
            LI.SubItems.Add(NullToPrazno(dr("ProjectShortName")))
            LB.Items.Add(LI)
        Loop
        dr.Close()

        ' Setting Selected raises LB.SelectedIndexChanged, which fills LV. With no projects
        ' nothing is selected, and the later PopulateLV call clears LV.
        If LB.Items.Count > 0 Then LB.Items(0).Selected = True
    End Sub

    ''' <summary>
    ''' Newest Datum comes first, and ties go to the higher NewsID. For example, two news items with
    ''' the same date and IDs 7 and 9 list as 9, then 7. SQL Server sorts NULL as lowest, so undated
    ''' items come last.
    ''' </summary>
    Private Sub PopulateLV()
        If LB.SelectedItems.Count = 0 Then
            LV.Items.Clear()
            Exit Sub
        End If

        Dim cmd As New SqlCommand("SELECT * FROM dbo.tblNews WHERE ProjectID=@ProjectID ORDER BY Datum DESC, NewsID DESC", AppGetDB())
        cmd.CommandType = CommandType.Text
        cmd.Parameters.Add("@ProjectID", SqlDbType.Int).Value = CInt(LB.SelectedItems(0).Text)
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        LV.Items.Clear()
        Do While dr.Read()
            Dim LI As New ListViewItem
            LI.Text = CStr(dr("NewsID"))
            ' DBNull is tested before FormatDateTime, which cannot take it. An empty subitem is
            ' added instead, so the title always stays at SubItems(3), where Delete reads it.
            If IsDBNull(dr("Datum")) Then LI.SubItems.Add("") Else LI.SubItems.Add(FormatDateTime(dr("Datum"), DateFormat.ShortDate))
            If IsDBNull(dr("Traje")) Then LI.SubItems.Add("") Else LI.SubItems.Add(FormatDateTime(dr("Traje"), DateFormat.ShortDate))
            LI.SubItems.Add(NullToPrazno(dr("TitleLoc")))
            LV.Items.Add(LI)
        Loop
        dr.Close()

        ' The first item is preselected so Enter and the Delete key work without a click.
        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
    End Sub

    Private Sub LB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB.SelectedIndexChanged
        PopulateLV()
    End Sub

    Private Sub LV_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Modify()
    End Sub

    ''' <summary>
    ''' Keys reach Modify and Delete even while their buttons are hidden, so both methods check
    ''' MyReadOnly themselves.
    ''' </summary>
    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Modify()
        ElseIf e.KeyCode = Keys.Delete Then
            Delete()
        End If
    End Sub

    ''' <summary>
    ''' True switches to edit mode. cmdPrint_Click and cmdExit_Click branch on PN.Visible, so the
    ''' captions set here match what those buttons now do: save and cancel.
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

    ''' <summary>
    ''' lblCode is not reset here. cmdNew_Click sets it to "-1", and LoadFields sets it to the row's
    ''' NewsID.
    ''' </summary>
    Private Sub ClearFields()
        lbnProject.Text = ""
        txtDatum.Text = ""
        txtTraje.Text = ""
        txtTitle.Text = ""
        txtSubTitle.Text = ""
        txtTekst.Text = ""
    End Sub

    ''' <summary>
    ''' The fields are cleared first, so a NewsID no longer in tblNews leaves them blank.
    ''' </summary>
    Private Sub LoadFields()
        ClearFields()
        If LV.SelectedItems.Count = 0 Then Exit Sub

        Dim cmd As New SqlCommand("SELECT * FROM dbo.tblNews WHERE NewsID=@NewsID", AppGetDB())
        cmd.CommandType = CommandType.Text
        cmd.Parameters.Add("@NewsID", SqlDbType.Int).Value = CInt(LV.SelectedItems(0).Text)
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        Do While dr.Read()
            lblCode.Text = CStr(dr("NewsID"))
            If Not IsDBNull(dr("Datum")) Then txtDatum.Text = FormatDateTime(dr("Datum"), DateFormat.ShortDate)
            ' A NULL Traje leaves txtTraje empty, and Save turns empty back into DBNull, so a
            ' missing end date stays missing after an edit.
            If Not IsDBNull(dr("Traje")) Then txtTraje.Text = FormatDateTime(dr("Traje"), DateFormat.ShortDate)
            txtTitle.Text = NullToPrazno(dr("TitleLoc"))
            txtSubTitle.Text = NullToPrazno(dr("SubTitleLoc"))
            txtTekst.Text = NullToPrazno(dr("TekstLoc"))
        Loop
        dr.Close()

        ' The project name comes from the selected LB row, not from tblNews.
        lbnProject.Text = LB.SelectedItems(0).SubItems(1).Text
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        If LB.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub
        ClearFields()
        Lock(True)
        lblCode.Text = "-1"
        lbnProject.Text = LB.SelectedItems(0).SubItems(1).Text
        ' Today's date is written in the current culture's short format, the same format Save
        ' parses with CDate.
        txtDatum.Text = FormatDateTime(Now, DateFormat.ShortDate)
        txtDatum.Focus()
    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Delete()
    End Sub

    ''' <summary>
    ''' While the panel is open this button saves instead of printing.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        If PN.Visible = False Then
            Print()
        Else
            Save()
        End If
    End Sub

    ''' <summary>
    ''' In edit mode this, or Esc as the CancelButton, drops the edit without saving.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If PN.Visible Then
            Lock(False)
            Exit Sub
        End If
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only date and title are required. MM collects the label of each empty one, and nothing is
    ''' sent until the list is empty. Shown-until, subtitle and text may be empty.
    ''' </summary>
    Private Sub Save()
        Dim cmd As SqlCommand
        Dim par As SqlParameter
        Dim sMSG As String = ""
        Dim NewId As Integer
        Dim i As Integer

        If MyReadOnly Then Exit Sub
        If txtDatum.Text = "" Then sMSG &= MM(lblDatum.Text)
        If txtTitle.Text = "" Then sMSG &= MM(lblTitle.Text)
        If sMSG <> "" Then
            MsgBox(MME(sMSG))
            Exit Sub
        End If

        If lblCode.Text = "-1" Then
            cmd = New SqlCommand("NewsNew", AppGetDB())
        Else
            cmd = New SqlCommand("NewsModify", AppGetDB())
        End If
        cmd.CommandType = CommandType.StoredProcedure

        par = New SqlParameter("@NewsID", SqlDbType.Int)
        If lblCode.Text = "-1" Then
            par.Direction = ParameterDirection.Output
        Else
            par.Value = lblCode.Text
        End If
        cmd.Parameters.Add(par)

        par = New SqlParameter("@ProjectID", SqlDbType.Int)
        ' LB is hidden while the panel is open, so this is still the project selected when editing
        ' began.
        par.Value = LB.SelectedItems(0).Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@Datum", SqlDbType.SmallDateTime)
        ' CDate parses by the current culture. Text that is not a date, such as "abc", throws here
        ' before the command runs.
        par.Value = CDate(txtDatum.Text)
        cmd.Parameters.Add(par)

        par = New SqlParameter("@Traje", SqlDbType.SmallDateTime)
        ' An empty shown-until date is stored as NULL.
        If txtTraje.Text = "" Then par.Value = DBNull.Value Else par.Value = CDate(txtTraje.Text)
        cmd.Parameters.Add(par)

        par = New SqlParameter("@TitleLoc", SqlDbType.NVarChar, 255)
        par.Value = txtTitle.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@SubTitleLoc", SqlDbType.NVarChar, 255)
        par.Value = txtSubTitle.Text
        cmd.Parameters.Add(par)

        ' With a fixed Size, SqlClient sends at most 4000 characters of the text, just as the
        ' titles are capped at 255.
        par = New SqlParameter("@TekstLoc", SqlDbType.NVarChar, 4000)
        par.Value = txtTekst.Text
        cmd.Parameters.Add(par)

        cmd.ExecuteNonQuery()
        ' lblCode is still "-1" for a new item, so the assigned ID comes from the output
        ' parameter. An edit keeps its existing ID.
        If lblCode.Text = "-1" Then
            NewId = CInt(cmd.Parameters("@NewsID").Value)
        Else
            NewId = CInt(lblCode.Text)
        End If
        cmd.Dispose()
        Log("Save News:" & lblCode.Text & "-" & txtTitle.Text)

        ' The refreshed list is searched for NewId so the saved item ends up selected, focused and
        ' scrolled into view.
        PopulateLV()
        For i = 0 To LV.Items.Count - 1
            If CInt(LV.Items(i).Text) = NewId Then
                LV.Items(i).Selected = True
                LV.Items(i).Focused = True
                LV.Items(i).EnsureVisible()
                Exit For
            End If
        Next

        Sviraj("STAVKA")
        ' Lock(False) comes last so the list is already rebuilt when it reappears.
        Lock(False)
    End Sub

    ''' <summary>
    ''' The confirmation names the item by its title in SubItems(3). ShowYesNo leaves the answer in
    ''' gYesNo, and 0 means no.
    ''' </summary>
    Private Sub Delete()
        If MyReadOnly Then Exit Sub
        If LV.SelectedItems.Count = 0 Then Exit Sub

        ShowYesNo(LoadRes(58, -1), LV.SelectedItems(0).SubItems(3).Text, LoadRes(17, -1))
        If gYesNo = 0 Then Exit Sub

        Dim cmd As New SqlCommand("DELETE FROM dbo.tblNews WHERE NewsID=@NewsID", AppGetDB())
        cmd.CommandType = CommandType.Text
        cmd.Parameters.Add("@NewsID", SqlDbType.Int).Value = CInt(LV.SelectedItems(0).Text)
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        ' This reads the old selection because PopulateLV has not yet cleared and refilled LV.
        Log("Delete News:" & LV.SelectedItems(0).Text & "-" & LV.SelectedItems(0).SubItems(3).Text)

        PopulateLV()
    End Sub

    ''' <summary>
    ''' LoadFields still works after Lock(True) hides LV, because hiding LV keeps its selected item.
    ''' </summary>
    Private Sub Modify()
        If MyReadOnly Then Exit Sub
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Lock(True)
        LoadFields()
        txtDatum.Focus()
    End Sub

    Private Sub Print()
        Dim MyReport As DevExpress.XtraReports.UI.XtraReport
        Dim printTool As DevExpress.XtraReports.UI.ReportPrintTool

        ' rptx_LVPrint receives the form caption and LV itself, so the printout follows the list
        ' currently on screen.
        MyReport = New rptx_LVPrint(Me.Text, LV)
        printTool = New DevExpress.XtraReports.UI.ReportPrintTool(MyReport, False)
        printTool.ShowRibbonPreview()
    End Sub

End Class
