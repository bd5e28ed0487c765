Imports System.Data.SqlClient

''' <summary>
''' Chooses which projects go to the web: a checked project gets WEB = 1 in tblProjects, and the
''' web exchange (Web_Projects) and the web-only project lists take those projects alone.
''' </summary>
Public Class WebProjects

    ''' <summary>
    ''' Set by UserRights before the list is filled. Snimi checks it to skip saving, and
    ''' LV_ItemCheck checks it to refuse check changes.
    ''' </summary>
    Private MyReadOnly As Boolean = False
    Private lvwColumnSorter As ListViewColumnSorter

    ''' <summary>
    ''' During this first PopulateLV the lvwColumnSorter field is still Nothing, so its final
    ''' assignment sets no sorter; the sorter is attached here afterwards.
    ''' </summary>
    Private Sub WebProjects_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        UserRights()
        PopulateLV()
        lvwColumnSorter = New ListViewColumnSorter()
        LV.ListViewItemSorter = lvwColumnSorter
    End Sub

    Private Sub Resursi()
        Me.Text = "Web - " & LoadRes(26, -1)
        Me.CancelButton = cmdExit
        cmdSave.Text = LoadRes(55, 0)
        cmdExit.Text = LoadRes(22, 0)
        ColumnHeader1.Text = LoadRes(118, -1)
        ColumnHeader2.Text = LoadRes(53, -1)
        ColumnHeader3.Text = LoadRes(62, -1)
    End Sub

    Private Sub UserRights()
        ' A WEB value of 1 means view-only.
        If CurrentUser.WEB = 1 Then
            MyReadOnly = True
            cmdSave.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Lists the projects the current user can access (AccessLevel not 0); the check box shows WEB.
    ''' </summary>
    Private Sub PopulateLV()
        Cursor.Current = Cursors.WaitCursor
        LV.BeginUpdate()
        LV.Items.Clear()
        ' With no sorter attached, items keep the query order (by ProjectShortName) while they are
        ' added.
        LV.ListViewItemSorter = Nothing

        Dim strSQL As String
        strSQL = "SELECT dbo.tblProjects.ProjectID, dbo.tblProjects.ProjectShortName, dbo.tblProjects.ProjectLongNameLoc, dbo.tblProjects.ProjectLongNameEng, ISNULL(dbo.tblProjects.WEB,0) AS WEB " & vbCrLf
        strSQL &= " FROM dbo.tblProjects INNER JOIN " & vbCrLf
        strSQL &= " dbo.tblUsersProjects ON dbo.tblProjects.ProjectID = dbo.tblUsersProjects.ProjectID " & vbCrLf
        strSQL &= " WHERE (dbo.tblUsersProjects.UserID = @UserID) AND (dbo.tblUsersProjects.AccessLevel <> 0) " & vbCrLf
        strSQL &= " ORDER BY dbo.tblProjects.ProjectShortName "

        Dim cmd As New SqlCommand(strSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        cmd.Parameters.Add("@UserID", SqlDbType.Int).Value = CurrentUser.UserID
        Dim dr As SqlDataReader = cmd.ExecuteReader
        cmd.Dispose()

        Do While dr.Read
            Dim LvItem As New ListViewItem
            ' The item text holds the ProjectID; Snimi reads it back with CInt for the WHERE
            ' clause.
            LvItem.Text = dr("ProjectID")
            LvItem.SubItems.Add(NullToPrazno(dr("ProjectShortName")))
            If CurrentUser.Language = "English" Then
                LvItem.SubItems.Add(NullToPrazno(dr("ProjectLongNameEng")))
            Else
                LvItem.SubItems.Add(NullToPrazno(dr("ProjectLongNameLoc")))
            End If
            ' Only a WEB value of exactly 1 shows checked, and Save then writes 0 for any other
            ' value. Checked is set before Items.Add, so loading raises no ItemCheck and is not
            ' blocked for read-only users.
            LvItem.Checked = (NullToNula(dr("WEB")) = 1)
            LV.Items.Add(LvItem)
        Loop
        dr.Close()

        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
        LV.EndUpdate()
        LV.ListViewItemSorter = lvwColumnSorter
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub Snimi()
        If MyReadOnly Then Exit Sub
        Dim cmd As SqlCommand
        ' Every listed project gets its own UPDATE, whether it changed or not. Projects the user
        ' cannot access are not listed and keep their WEB value.
        For i As Integer = 0 To LV.Items.Count - 1
            cmd = New SqlCommand("UPDATE dbo.tblProjects SET WEB=@WEB WHERE ProjectID=@ProjectID", AppGetDB)
            cmd.CommandType = CommandType.Text
            cmd.Parameters.Add("@WEB", SqlDbType.Int).Value = If(LV.Items(i).Checked, 1, 0)
            cmd.Parameters.Add("@ProjectID", SqlDbType.Int).Value = CInt(LV.Items(i).Text)
            cmd.ExecuteNonQuery()
            cmd.Dispose()
        Next
        Log("Save Web Projects")
        Sviraj("STAVKA")
        Me.Close()
    End Sub

    Private Sub LV_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles LV.ItemCheck
        ' Read-only users see the marks but cannot change them.
        If MyReadOnly Then e.NewValue = e.CurrentValue
    End Sub

    ''' <summary>
    ''' The ID column sorts with type "Broj" and the other columns with an empty type. Clicking the
    ''' same column again flips the order, while a new column starts ascending.
    ''' </summary>
    Private Sub LV_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LV.ColumnClick
        If e.Column = 0 Then
            lvwColumnSorter.SetType = "Broj"
        Else
            lvwColumnSorter.SetType = ""
        End If
        If e.Column = lvwColumnSorter.SortColumn Then
            If (lvwColumnSorter.Order = Windows.Forms.SortOrder.Descending) Then
                lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending
            Else
                lvwColumnSorter.Order = Windows.Forms.SortOrder.Descending
            End If
        Else
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending
        End If
        LV.Sort()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Snimi()
    End Sub

    ''' <summary>
    ''' Closing here drops any check changes that have not been saved.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub
End Class
