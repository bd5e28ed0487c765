' Lets the user browse projects and the web report entries of each one, and switch an entry's
' Private flag on or off. On load, LV is filled from the ProjectsFilterWeb procedure for the
' current user and its first row is selected. That selection drives PopulateLVStavke, which fills
' LVStavke from tblReportsWeb. Modify is reached by the button, a double-click or Enter. It writes
' the flipped flag back by ID and updates the shown cell in place. MyReadOnly is set once in
' UserRights and makes Modify return before any write.
Imports System.Data.SqlClient

Public Class WebReportsForm

    ''' <summary>
    ''' Only UserRights sets this. When it is True, Modify exits before touching the database.
    ''' </summary>
    Dim MyReadOnly As Boolean = False

    Private Sub WebReportsForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' UserRights must run before the user can call Modify. PopulateLVStavke comes after
        ' PopulateLV because it reads the selection that PopulateLV sets.
        Resursi()
        UserRights()
        PopulateLV()
        PopulateLVStavke()
    End Sub

    Sub New()
        MyBase.New()
        Call InitializeComponent()
        DYNAMIC_REPORTS_WEB()
    End Sub

    Private Sub Resursi()
        Me.Text = "Web - " & LoadRes(60, -1)
        Me.CancelButton = cmdExit
        cmdModify.Text = LoadRes(42, 0)
        cmdExit.Text = LoadRes(22, 0)
        ColumnHeader1.Text = " "
        ColumnHeader2.Text = LoadRes(53, -1)
        ColumnHeader3.Text = " "
        ColumnHeader4.Text = LoadRes(71, -1)
        ColumnHeader5.Text = "Private"
    End Sub

    Private Sub UserRights()
        ' Only the value 1 makes the form read-only. Any other value leaves editing enabled.
        If CurrentUser.WEB = 1 Then
            MyReadOnly = True
            cmdModify.Visible = False
        End If
    End Sub

    Private Sub PopulateLV()
        Dim cmd As SqlCommand
        Dim param As SqlParameter
        Dim rdr As SqlDataReader

        cmd = New SqlCommand("ProjectsFilterWeb", AppGetDB)
        cmd.CommandType = CommandType.StoredProcedure

        param = New SqlParameter("@UserID", SqlDbType.Int)
        param.Value = CurrentUser.UserID
        cmd.Parameters.Add(param)

        rdr = cmd.ExecuteReader
        cmd.Dispose()

        LV.Items.Clear()

        Do While rdr.Read
            Dim lvItem As ListViewItem = New ListViewItem
            ' The project ID is kept as the item text. PopulateLVStavke converts it back to an
            ' Integer for its query.
            lvItem.Text = rdr("ProjectID")
            lvItem.SubItems.Add(NullToPrazno(rdr("ProjectShortName")))
            LV.Items.Add(lvItem)
        Loop
        rdr.Close()

        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
    End Sub

    Private Sub PopulateLVStavke()
        ' With no project selected, for example when the project list came back empty, the entry
        ' list is cleared and no query runs.
        If LV.SelectedItems.Count = 0 Then
            LVStavke.Items.Clear()
            Exit Sub
        End If

        Dim ProjectID As Integer
        Dim LvItemsSQL As String
        Dim cmd As SqlCommand
        Dim rdr As SqlDataReader

        ProjectID = LV.SelectedItems(0).Text
        LvItemsSQL = "SELECT * FROM dbo.tblReportsWeb WHERE ProjectID=@ProjectID"
        cmd = New SqlCommand(LvItemsSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        cmd.Parameters.Add("@ProjectID", SqlDbType.Int).Value = ProjectID
        rdr = cmd.ExecuteReader
        cmd.Dispose()

        LVStavke.Items.Clear()

        Do While rdr.Read
            Dim lvItem As ListViewItem = New ListViewItem
            lvItem.Text = rdr("ID")
            ' The ReportID column is passed to LoadRes as its number, so the report name comes
            ' from the same lookup as the captions.
            lvItem.SubItems.Add(LoadRes(NullToNula(rdr("ReportID")), -1).ToUpper)
            ' Any Private value other than 0 is shown with the text for 56.
            If NullToNula(rdr("Private")) = 0 Then
                lvItem.SubItems.Add(LoadRes(57, -1))  '-->"No"
            Else
                lvItem.SubItems.Add(LoadRes(56, -1))  '-->"YES"
            End If
            LVStavke.Items.Add(lvItem)
        Loop
        rdr.Close()

        If LVStavke.Items.Count > 0 Then
            LVStavke.Items(0).Selected = True
        End If
    End Sub

    Private Sub cmdExit_Click(sender As System.Object, e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZALZ")
        Me.Close()
    End Sub

    Private Sub cmdModify_Click(sender As System.Object, e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub

    Private Sub LVStavke_DoubleClick(sender As Object, e As System.EventArgs) Handles LVStavke.DoubleClick
        If LVStavke.SelectedItems.Count = 0 Then Exit Sub
        Modify()
    End Sub

    Private Sub LVStavke_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles LVStavke.KeyDown
        If LVStavke.SelectedItems.Count = 0 Then Exit Sub
        ' Enter on a selected entry does the same as a double-click or the Modify button.
        If e.KeyCode = Keys.Enter Then
            Modify()
        End If
    End Sub

    Private Sub LV_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles LV.SelectedIndexChanged
        PopulateLVStavke()
    End Sub

    Private Sub Modify()
        If LVStavke.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly = True Then Exit Sub

        Dim LvStavkaValue As Integer = 0
        ' The flag is flipped from what the cell shows. If the cell shows the text for 57, the new
        ' value is 1; any other text gives 0.
        If LVStavke.SelectedItems(0).SubItems(2).Text = LoadRes(57, -1) Then
            LvStavkaValue = 1   '-->Stavka je Private.
        Else
            LvStavkaValue = 0   '-->Stavka nije Private.
        End If

        ' LvStavkaValue is only 0 or 1 here, giving for example "SET Private=1 WHERE ID=@ID".
        Dim SQL As String = "UPDATE dbo.tblReportsWeb SET Private=" & LvStavkaValue & " WHERE ID=@ID"
        Dim cmd As SqlCommand
        cmd = New SqlCommand(SQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        ' The entry ID comes from the item text, which PopulateLVStavke filled from the ID column.
        cmd.Parameters.AddWithValue("@ID", LVStavke.SelectedItems(0).Text)
        cmd.ExecuteNonQuery()
        cmd.Dispose()

        ' The cell is updated without reloading the list. The next Modify then reads the new text
        ' and flips the flag back.
        If LvStavkaValue = 0 Then
            LVStavke.SelectedItems(0).SubItems(2).Text = LoadRes(57, -1)  '-->"No"
        Else
            LVStavke.SelectedItems(0).SubItems(2).Text = LoadRes(56, -1)   '-->"Yes"
        End If

        Sviraj("STAVKA")
    End Sub

End Class
