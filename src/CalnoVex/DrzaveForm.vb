' Maintains the country rows of dbo.tblDrzave through one form that switches between a list view
' (LV) and an edit panel (PN). Load fills the list. New, Modify, double-click and Enter call
' Lock(True) to show the panel, and lblCode holds the edited ID, with "-1" marking a new record.
' While the panel is visible the print button saves and the exit button returns to the list. Save
' picks a stored procedure from lblCode, then reloads the list and reselects the saved row. Delete
' refuses while ProvjeraBrisanja reports tblGradovi rows for the selected DrzavaID.
Option Strict On
Option Explicit On
Imports System.Data.SqlClient

Public Class DrzaveForm
    ''' <summary>
    ''' Set to True by UserRights when CurrentUser.SA is 1; Modify and Delete then exit at once,
    ''' even if their buttons are shown again later.
    ''' </summary>
    Private MyReadOnly As Boolean = False
    Private lvwColumnSorter As ListViewColumnSorter

#Region "Forma: "
    Private Sub DrzaveForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Lock(False) makes the buttons visible, so it must run before UserRights, which may hide
        ' them again.
        Lock(False)
        Resursi()
        UserRights()

        PopulateLV()

        ' The sorter is created after the list is filled; LV_ColumnClick reads its SortColumn and
        ' Order, so it must exist before any header click.
        lvwColumnSorter = New ListViewColumnSorter()
        Me.LV.ListViewItemSorter = lvwColumnSorter
    End Sub 'DrzaveForm_Load

    Private Sub OvaForma_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F1 Then
            CallHelp(302, Me) 'Drzave
        End If
    End Sub 'OvaForma_KeyDown

    Private Sub Resursi()
        Me.Text = LoadRes(CStr(244), -1)
        Me.CancelButton = cmdExit

        cmdNew.Text = LoadRes(CStr(41), 0)
        cmdModify.Text = LoadRes(CStr(42), 0)
        cmdDelete.Text = LoadRes(CStr(43), 0)
        cmdPrint.Text = LoadRes(CStr(44), 0)
        cmdExit.Text = LoadRes(CStr(22), 0)
        ' This label text, colon included, is also passed to MM in Save to name the empty field.
        lblNaziv.Text = LoadRes(CStr(71), -1) & ":"
        ColumnHeader1.Text = "ID"
        ColumnHeader2.Text = LoadRes(CStr(71), -1)
    End Sub 'Resursi

    Private Sub UserRights()
        If CurrentUser.SA = 1 Then
            MyReadOnly = True
            cmdNew.Visible = False
            cmdDelete.Visible = False
            cmdModify.Visible = False
        End If
    End Sub 'UserRights

    Private Sub PopulateLV()
        ' Reads every country ordered by ID; the list is rebuilt from scratch after each save and
        ' delete.
        Dim CMD As New SqlCommand("SELECT * FROM dbo.tblDrzave ORDER BY DrzavaID", AppGetDB())
        CMD.CommandType = System.Data.CommandType.Text
        Dim DR As SqlDataReader = CMD.ExecuteReader()
        CMD.Dispose()
        LV.Items.Clear()

        Do While DR.Read()
            Dim LI As New ListViewItem
            LI.Text = CStr(DR.Item("DrzavaID"))
            LI.SubItems.Add(NullToPrazno(DR.Item("DrzavaNaziv")))
            LV.Items.Add(LI)
        Loop 'Do While DR.Read()
        DR.Close()

        ' Selecting the first row gives Modify, Delete and the keyboard handlers a target; an
        ' empty table leaves nothing selected.
        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
    End Sub 'PopulateLV

    ''' <summary>
    ''' True shows PN at (12,12) in place of the list, hides New, Modify and Delete, and relabels
    ''' Print and Exit with resources 55 and 45 for their save and cancel roles; False restores the
    ''' list view and the labels 44 and 22.
    ''' </summary>
    Private Sub Lock(ByVal Ulaz As Boolean)
        If Not Ulaz Then
            PN.Visible = False
            LV.Visible = True

            cmdNew.Visible = True
            cmdModify.Visible = True
            cmdDelete.Visible = True
            cmdPrint.Text = LoadRes(CStr(44), 0)
            cmdExit.Text = LoadRes(CStr(22), 0)
        Else
            LV.Visible = False
            PN.Location = New Point(12, 12)
            PN.Visible = True

            'LOCK
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
            cmdPrint.Text = LoadRes(CStr(55), 0)
            cmdExit.Text = LoadRes(CStr(45), 0)
        End If
    End Sub 'Lock

    Private Sub ClearFields()
        txtNaziv.Text = ""
    End Sub 'ClearFields

    Private Sub LoadFields()
        ClearFields()
        ' With no selection the name stays blank and lblCode keeps its previous value.
        If LV.SelectedItems.Count = 0 Then Exit Sub

        Dim CMD As New SqlCommand("SELECT * FROM dbo.tblDrzave WHERE DrzavaID=@DrzavaID", AppGetDB())
        CMD.CommandType = System.Data.CommandType.Text
        CMD.Parameters.AddWithValue("@DrzavaID", LV.SelectedItems(0).Text)
        Dim DR As SqlDataReader = CMD.ExecuteReader()
        CMD.Dispose()

        ' The ID filter should give at most one row; if more came back, the last one would win.
        Do While DR.Read()
            lblCode.Text = CStr(DR("DrzavaID"))
            txtNaziv.Text = NullToPrazno(DR("DrzavaNaziv"))
        Loop 'Do While DR.Read()
        DR.Close()
    End Sub 'LoadFields

#End Region

#Region "Controls: "
    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Delete()
    End Sub 'cmdDelete_Click

    Private Sub cmdModify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub 'cmdModify_Click

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdExit.Click
        ' With the panel open, Exit discards the edit and returns to the list instead of closing
        ' the form.
        If PN.Visible Then
            Lock(False)
            Exit Sub
        End If

        Sviraj("IZLAZ")
        Me.Close()
    End Sub 'cmdExit_Click

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ClearFields()
        Lock(True)
        ' Save reads "-1" to choose DrzaveNew and to treat @DrzavaID as an output parameter.
        lblCode.Text = "-1"
        txtNaziv.Focus()
    End Sub 'cmdNew_Click

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' The button's role depends on which view is visible: print from the list, save from the
        ' panel.
        If Not PN.Visible Then Print() Else Save()
    End Sub 'cmdPrint_Click

    Private Sub LV_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LV.ColumnClick
        ' A click on the current sort column toggles between Ascending and Descending; a click
        ' on another column starts at Ascending.
        If e.Column = lvwColumnSorter.SortColumn Then
            ' Toggle the sort order for this column.
            If lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending Then
                lvwColumnSorter.Order = Windows.Forms.SortOrder.Descending
            Else
                lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending
            End If
        Else
            ' Set the column number that is to be sorted.
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending
        End If

        ' Perform the sort with these new sort options.
        LV.Sort()
        ' After each sort the first row is selected and scrolled into view, so the previous
        ' selection is not kept.
        If LV.Items.Count > 0 Then
            LV.Items(0).Selected = True
            LV.Items(0).EnsureVisible()
        End If
    End Sub ' LV_ColumnClick

    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Modify()
    End Sub ' LV_DoubleClick

    Private Sub LV_KeyDown(sender As Object, e As KeyEventArgs) Handles LV.KeyDown
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Modify()
        ElseIf e.KeyCode = Keys.Delete Then
            Delete()
        End If
    End Sub 'LV_KeyDown

#End Region

#Region "Delete Save Print Modify: "
    Private Sub Save()
        Dim S, IDent As String
        Dim I, J As Integer
        Dim CMD As SqlCommand
        Dim PARAM As SqlParameter

        S = ""

        ' The only check is an empty name; S collects MM messages, and any text in it stops the
        ' save.
        If (txtNaziv.Text = "") Then S &= MM(lblNaziv.Text)

        If S <> "" Then
            MsgBox(MME(S))
            Exit Sub
        End If

        If lblCode.Text = "-1" Then
            IDent = "DrzaveNew"
        Else
            IDent = "DrzaveModify"
        End If

        CMD = New SqlCommand(IDent, AppGetDB())
        CMD.CommandType = System.Data.CommandType.StoredProcedure

        'Param 1
        PARAM = New SqlParameter("@DrzavaID", SqlDbType.Int)
        ' A new record gets its ID back through the output parameter; an existing record sends the
        ' label text as the ID.
        If lblCode.Text = "-1" Then
            PARAM.Direction = ParameterDirection.Output
        Else
            PARAM.Value = lblCode.Text
        End If
        CMD.Parameters.Add(PARAM)

        'Param 2
        PARAM = New SqlParameter("@DrzavaNaziv", SqlDbType.NVarChar, 64)
        PARAM.Value = txtNaziv.Text
        CMD.Parameters.Add(PARAM)

        CMD.ExecuteNonQuery()

        If lblCode.Text = "-1" Then
            I = CInt(CMD.Parameters("@DrzavaID").Value)
        Else
            I = CInt(lblCode.Text)
        End If
        CMD.Dispose()
        ' The log uses lblCode.Text, so a new record is logged as "Save Country:-1-name" rather
        ' than with its generated ID.
        Log("Save Country:" + lblCode.Text + "-" + txtNaziv.Text)

        PopulateLV()
        For J = 0 To LV.Items.Count - 1
            ' Item text is compared numerically, e.g. "7" gives 7.0, which equals I = 7; the loop
            ' stops at the first match.
            If CDbl(LV.Items(J).Text) = I Then
                LV.Items(J).Selected = True
                LV.Items(J).Focused = True
                LV.Items(J).EnsureVisible()
                Exit For
            End If
        Next
        Sviraj("STAVKA")

        ' The list view comes back only after a successful save; an empty name leaves the panel
        ' open.
        Lock(False)
    End Sub 'Save

    Private Sub Delete()
        Dim S As String
        Dim SQL As String
        Dim CMD As SqlCommand

        'Read Only
        If LV.SelectedItems.Count = 0 OrElse MyReadOnly Then Exit Sub

        'PreQuery
        S = ""
        ' When ProvjeraBrisanja returns False, " - tblGradovi" is added to the blocking list,
        ' which is shown between resources 263 and 264.
        If Not ProvjeraBrisanja("dbo.tblGradovi", "DrzavaID", LV.SelectedItems(0).Text) Then S &= " - tblGradovi" + vbNewLine

        If S <> "" Then
            S = LoadRes(CStr(263), -1) & ":" & vbNewLine & S & vbNewLine & LoadRes(CStr(264), -1)
            WarningMessage(S)
            Exit Sub
        End If

        ShowYesNo(LoadRes(CStr(58), -1), LV.SelectedItems(0).SubItems(1).Text, LoadRes(CStr(17), -1))
        ' ShowYesNo reports its answer through gYesNo, and 0 cancels the delete.
        If gYesNo = 0 Then Exit Sub

        SQL = "DELETE FROM dbo.tblDrzave WHERE DrzavaID=@DrzavaID"
        CMD = New SqlCommand(SQL, AppGetDB())
        CMD.CommandType = System.Data.CommandType.Text
        CMD.Parameters.AddWithValue("@DrzavaID", LV.SelectedItems(0).Text)
        CMD.ExecuteNonQuery()
        CMD.Dispose()
        ' The deleted row is still in LV here, because the list is reloaded only on the next line.
        Log("Delete Country:" + LV.SelectedItems(0).Text + "-" + LV.SelectedItems(0).SubItems(1).Text)

        PopulateLV()
    End Sub 'Delete

    Private Sub Modify()
        If LV.SelectedItems.Count = 0 OrElse MyReadOnly Then Exit Sub
        ' The panel is shown before LoadFields fills it, so an empty selection, already excluded
        ' above, could not leave a blank form.
        Lock(True)
        LoadFields()
        txtNaziv.Focus()
    End Sub 'Modify

    Private Sub Print()
        Dim SQL As String

        Dim DS As New DataSet
        SQL = "DrzaveReport"
        Dim CMD As SqlCommand = New SqlCommand(SQL, AppGetDB())
        CMD.CommandType = System.Data.CommandType.StoredProcedure
        Dim DataA As New SqlDataAdapter(CMD)
        ' The report data comes only from the DrzaveReport procedure, not from the current list
        ' order or selection.
        DataA.Fill(DS)
        DataA.Dispose()

        Cursor.Current = Cursors.WaitCursor

        OpenReport("DrzaveReport", DS, "", "", "", "", "", "", "", "", "", "", "")
        DS.Dispose()
    End Sub 'Print

#End Region

End Class
