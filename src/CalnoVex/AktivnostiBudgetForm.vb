Imports System.Data.SqlClient

''' <summary>
''' Budget of the activities (tblAktivnostiBudget): the planned amounts (PAD) of the selected
''' activity by date. The interim and annual reports sum them up to a date.
''' </summary>
Public Class AktivnostiBudgetForm
    ''' <summary>
    ''' Set by UserRights when CurrentUser.FI is 1. Save, Delete, Modify and cmdNew each check this
    ''' flag themselves, because Enter, the Delete key and double-click reach those paths without
    ''' the hidden buttons.
    ''' </summary>
    Dim MyReadOnly As Boolean = False

    Private Sub AktivnostiBudgetForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lock(False) runs first so the form opens in list mode with the edit panel PN hidden.
        ' PopulateLB then selects the first activity, and PopulateLV fills LV with that activity's
        ' budget rows.
        Lock(False)
        Resursi()
        UserRights()
        PopulateLB()
        PopulateLV()
    End Sub

    Private Sub Resursi()
        Me.Text = LoadRes(257, -1)
        Me.CancelButton = cmdExit

        cmdNew.Text = LoadRes(41, 0)
        cmdModify.Text = LoadRes(42, 0)
        cmdDelete.Text = LoadRes(43, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)

        ColumnHeader1.Text = " "
        ColumnHeader2.Text = LoadRes(96, -1)
        ColumnHeader3.Text = LoadRes(53, -1)
        ColumnHeader4.Text = LoadRes(90, -1)
        ColumnHeader5.Text = LoadRes(295, -1)

        lblAktivnost.Text = LoadRes(96, -1) & ":"
        lblDatum.Text = LoadRes(90, -1) & ":"
        lblIznos.Text = LoadRes(295, -1) & ":"
    End Sub

    Private Sub UserRights()
        If CurrentUser.FI = 1 Then
            MyReadOnly = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The activities of the projects the user may see (ProjectsFilter).
    ''' </summary>
    Private Sub PopulateLB()
        Dim sSQL As String
        ' Lists only the activities of projects linked to the current user in tblUsersProjects
        ' with a nonzero AccessLevel. They are sorted by project short name, then by activity ID.
        sSQL = "SELECT dbo.tblAktivnosti.AktivnostID, dbo.tblAktivnosti.AktivnostNazivEng, dbo.tblProjects.ProjectShortName "
        sSQL &= "FROM dbo.tblAktivnosti INNER JOIN dbo.tblProjects ON dbo.tblAktivnosti.ProjectID = dbo.tblProjects.ProjectID "
        sSQL &= "INNER JOIN dbo.tblUsersProjects ON dbo.tblProjects.ProjectID = dbo.tblUsersProjects.ProjectID "
        sSQL &= "WHERE (dbo.tblUsersProjects.UserID = @UserID) AND (dbo.tblUsersProjects.AccessLevel <> 0) "
        sSQL &= "ORDER BY dbo.tblProjects.ProjectShortName, dbo.tblAktivnosti.AktivnostID"
        Dim cmd As New SqlCommand(sSQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        cmd.Parameters.Add("@UserID", SqlDbType.Int).Value = CurrentUser.UserID
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        LB.Items.Clear()
        Do While dr.Read()
            Dim LI As New ListViewItem
            ' The activity ID in the first column is what PopulateLV, Save and the log read back,
            ' converting it with CInt or CStr as needed.
            LI.Text = CStr(dr("AktivnostID"))
            LI.SubItems.Add(NullToPrazno(dr("AktivnostNazivEng")))
            LI.SubItems.Add(NullToPrazno(dr("ProjectShortName")))
            LB.Items.Add(LI)
        Loop
        dr.Close()

        If LB.Items.Count > 0 Then LB.Items(0).Selected = True
    End Sub

    ''' <summary>
    ''' Each row's ID stands in its Tag, since the date is the text of the first column.
    ''' </summary>
    Private Sub PopulateLV()
        ' With no activity selected there is nothing to show. The list is emptied so it never
        ' keeps the rows of an activity that is no longer selected.
        If LB.SelectedItems.Count = 0 Then
            LV.Items.Clear()
            Exit Sub
        End If

        Dim cmd As New SqlCommand("SELECT * FROM dbo.tblAktivnostiBudget WHERE AktivnostID=@AktivnostID ORDER BY Datum", AppGetDB())
        cmd.CommandType = CommandType.Text
        cmd.Parameters.Add("@AktivnostID", SqlDbType.Int).Value = CInt(LB.SelectedItems(0).Text)
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        LV.Items.Clear()
        Do While dr.Read()
            Dim LI As New ListViewItem
            ' A null date leaves the first column empty. Because of ORDER BY Datum, and because
            ' SQL Server sorts NULL first in ascending order, undated rows come at the top.
            If IsDBNull(dr("Datum")) Then LI.Text = "" Else LI.Text = FormatDateTime(dr("Datum"), DateFormat.ShortDate)
            ' PAD is shown with two decimals and null as 0. For example, 1500 shows as 1500.00,
            ' plus whatever digit grouping the current culture adds.
            LI.SubItems.Add(FormatNumber(NullToNula(dr("PAD")), 2))
            ' LoadFields and Delete read the row's ID back from here with CInt.
            LI.Tag = dr("ID")
            LV.Items.Add(LI)
        Loop
        dr.Close()

        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
    End Sub

    ''' <summary>
    ''' Each change of activity reloads the budget rows. While the edit panel is open LB is hidden,
    ''' so the activity cannot change in the middle of an edit.
    ''' </summary>
    Private Sub LB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB.SelectedIndexChanged
        PopulateLV()
    End Sub

    Private Sub LV_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Modify()
    End Sub

    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        If LV.SelectedItems.Count = 0 Then Exit Sub
        ' Enter edits the selected budget row and Delete removes it; other keys are ignored here.
        If e.KeyCode = Keys.Enter Then
            Modify()
        ElseIf e.KeyCode = Keys.Delete Then
            Delete()
        End If
    End Sub

    ''' <summary>
    ''' True switches to edit mode: it hides the lists and edit buttons and moves PN to the top
    ''' left. It also relabels cmdPrint to act as save and cmdExit as cancel. cmdPrint_Click and
    ''' cmdExit_Click tell the two modes apart by PN.Visible.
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
        lbnAktivnost.Text = ""
        txtDatum.Text = ""
        txtIznos.Text = ""
    End Sub

    ''' <summary>
    ''' Refills the panel from the stored row whose ID is in the selected row's Tag, not from the
    ''' list's formatted text. lblCode keeps that ID so Save knows which row to modify.
    ''' </summary>
    Private Sub LoadFields()
        ClearFields()
        If LV.SelectedItems.Count = 0 Then Exit Sub

        Dim cmd As New SqlCommand("SELECT * FROM dbo.tblAktivnostiBudget WHERE ID=@ID", AppGetDB())
        cmd.CommandType = CommandType.Text
        cmd.Parameters.Add("@ID", SqlDbType.Int).Value = CInt(LV.SelectedItems(0).Tag)
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        Do While dr.Read()
            lblCode.Text = CStr(dr("ID"))
            If Not IsDBNull(dr("Datum")) Then txtDatum.Text = FormatDateTime(dr("Datum"), DateFormat.ShortDate)
            txtIznos.Text = FormatNumber(NullToNula(dr("PAD")), 2)
        Loop
        dr.Close()

        lbnAktivnost.Text = LB.SelectedItems(0).SubItems(1).Text
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        If LB.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub
        ClearFields()
        Lock(True)
        ' -1 in lblCode marks a new row. Save then calls AktivnostiBudgetNew and takes the new ID
        ' from the @ID output parameter instead of sending one.
        lblCode.Text = "-1"
        lbnAktivnost.Text = LB.SelectedItems(0).SubItems(1).Text
        txtDatum.Focus()
    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Delete()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' While the panel is open this button saves the entry; otherwise it prints the list.
        If PN.Visible = False Then
            Print()
        Else
            Save()
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' In edit mode Exit only cancels and returns to the lists, dropping whatever was typed in
        ' the panel.
        If PN.Visible Then
            Lock(False)
            Exit Sub
        End If
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    Private Sub Save()
        Dim cmd As SqlCommand
        Dim par As SqlParameter
        Dim sMSG As String = ""
        Dim NewId As Integer
        Dim i As Integer

        If MyReadOnly Then Exit Sub
        ' Only an empty date or amount is rejected here. Each missing field's label is gathered
        ' into sMSG, so one message names them all. The texts must still be readable by CDate and
        ' CDbl below in the current culture.
        If txtDatum.Text = "" Then sMSG &= MM(lblDatum.Text)
        If txtIznos.Text = "" Then sMSG &= MM(lblIznos.Text)
        If sMSG <> "" Then
            MsgBox(MME(sMSG))
            Exit Sub
        End If

        If lblCode.Text = "-1" Then
            cmd = New SqlCommand("AktivnostiBudgetNew", AppGetDB())
        Else
            cmd = New SqlCommand("AktivnostiBudgetModify", AppGetDB())
        End If
        cmd.CommandType = CommandType.StoredProcedure

        ' For a new row @ID is an output that the procedure fills. For an edit it carries the
        ' existing ID from lblCode, converted by the parameter to an integer.
        par = New SqlParameter("@ID", SqlDbType.Int)
        If lblCode.Text = "-1" Then
            par.Direction = ParameterDirection.Output
        Else
            par.Value = lblCode.Text
        End If
        cmd.Parameters.Add(par)

        par = New SqlParameter("@AktivnostID", SqlDbType.Int)
        ' LB is hidden while the panel is open, so this is still the activity selected when
        ' editing began.
        par.Value = LB.SelectedItems(0).Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@Datum", SqlDbType.SmallDateTime)
        ' The date is read from the text in the current culture and stored as SmallDateTime, which
        ' keeps no seconds.
        par.Value = CDate(txtDatum.Text)
        cmd.Parameters.Add(par)

        par = New SqlParameter("@PAD", SqlDbType.Float)
        ' CDbl reads the amount as typed. A value that LoadFields formatted as 1,500.00 reads back
        ' as 1500 wherever the comma is the group separator.
        par.Value = CDbl(txtIznos.Text)
        cmd.Parameters.Add(par)

        ' The output @ID is filled only once the procedure has run, so it is read here, before the
        ' command is disposed.
        cmd.ExecuteNonQuery()
        If lblCode.Text = "-1" Then
            NewId = CInt(cmd.Parameters("@ID").Value)
        Else
            NewId = CInt(lblCode.Text)
        End If
        cmd.Dispose()
        Log("Save Activity Budget:" & lblCode.Text & "-" & LB.SelectedItems(0).Text & "-" & txtDatum.Text)

        ' PopulateLV rebuilds the rows. The saved row is then found by comparing each Tag with
        ' NewId, and is selected, focused and scrolled into view.
        PopulateLV()
        For i = 0 To LV.Items.Count - 1
            If CInt(LV.Items(i).Tag) = NewId Then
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
        If MyReadOnly Then Exit Sub
        If LV.SelectedItems.Count = 0 Then Exit Sub

        ' The confirmation shows the row's date and amount. ShowYesNo leaves the answer in gYesNo,
        ' where 0 cancels the delete.
        ShowYesNo(LoadRes(58, -1), LV.SelectedItems(0).Text & " " & LV.SelectedItems(0).SubItems(1).Text, LoadRes(17, -1))
        If gYesNo = 0 Then Exit Sub

        Dim cmd As New SqlCommand("DELETE FROM dbo.tblAktivnostiBudget WHERE ID=@ID", AppGetDB())
        cmd.CommandType = CommandType.Text
        cmd.Parameters.Add("@ID", SqlDbType.Int).Value = CInt(LV.SelectedItems(0).Tag)
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        ' The log reads both selections before PopulateLV replaces the rows.
        Log("Delete Activity Budget:" & LB.SelectedItems(0).Text & "-" & LV.SelectedItems(0).Text)

        PopulateLV()
    End Sub

    Private Sub Modify()
        If MyReadOnly Then Exit Sub
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Lock(True)
        ' LoadFields runs after Lock(True). It still finds the selected row, because hiding LV
        ' does not clear its selection.
        LoadFields()
        txtDatum.Focus()
    End Sub

    Private Sub Print()
        Dim MyReport As DevExpress.XtraReports.UI.XtraReport
        Dim printTool As DevExpress.XtraReports.UI.ReportPrintTool

        ' The report is built from the form title and LV as it stands, so it prints only the
        ' budget rows of the selected activity.
        MyReport = New rptx_LVPrint(Me.Text, LV)
        printTool = New DevExpress.XtraReports.UI.ReportPrintTool(MyReport, False)
        printTool.ShowRibbonPreview()
    End Sub

End Class
