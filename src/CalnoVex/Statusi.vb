' Maintains the status types stored in dbo.tblStatusTip. On load the form sets its captions,
' applies the current user's rights, fills cboSystem and lists every row in LV. Lock switches the
' form between browsing, where LV is shown and cmdPrint prints, and editing, where PN is shown,
' cmdPrint saves and cmdExit cancels. lblCode carries the edited StatusID between LoadFields,
' cmdNew_Click and Save, with "-1" marking a new record. MyReadonly is checked again inside
' Delete, Modify and Save, so hiding buttons is not the only guard.
Imports System.Data.SqlClient
Public Class Statusi

    ''' <summary>
    ''' Set to True by UserRights when the current user's SA equals 1; Delete, Modify and Save then
    ''' return without acting, which also blocks the double-click and keyboard paths.
    ''' </summary>
    Private MyReadonly As Boolean = False

    Private Sub Statusi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Resursi()
        Call UserRights()
        ' cboSystem is filled once here, so ClearFields can rely on index 0 and LoadFields can
        ' match stored IDs against the items.
        Call PopulateCBOSystem()
        Call PopulateLV()
    End Sub

    Private Sub Resursi()
        Text = JeziciStuff.LoadRes(749)
        ' Escape runs cmdExit_Click, which in edit mode only leaves edit mode instead of closing
        ' the form.
        CancelButton = cmdExit

        ColumnHeader1.Text = ""
        ' The " (Local)" and " (English)" suffixes are appended literally, so one resource text
        ' serves both columns and both labels.
        ColumnHeader2.Text = JeziciStuff.LoadRes(71) & " (Local)"
        ColumnHeader3.Text = JeziciStuff.LoadRes(71) & " (English)"
        ColumnHeader4.Text = "System"

        cmdNew.Text = JeziciStuff.LoadRes(41, 0)
        cmdModify.Text = JeziciStuff.LoadRes(42, 0)
        cmdDelete.Text = JeziciStuff.LoadRes(43, 0)
        cmdPrint.Text = JeziciStuff.LoadRes(44, 0)
        cmdExit.Text = JeziciStuff.LoadRes(22, 0)

        lblStatusLoc.Text = JeziciStuff.LoadRes(71) & " (Local):"
        lblStatusEng.Text = JeziciStuff.LoadRes(71) & " (English):"
        lblSystem.Text = "System:"
    End Sub

    Private Sub UserRights()
        If UserStuff.CurrentUser.SA = 1 Then
            MyReadonly = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
        End If
    End Sub

    Private Sub PopulateLV()
        Dim s As String = ""
        Dim MyDataReader As SqlDataReader
        s = "SELECT * FROM dbo.tblStatusTip ORDER BY StatusID"
        Dim MyCommand As New SqlCommand(s, AppGetDB)
        MyCommand.CommandType = CommandType.Text
        MyDataReader = MyCommand.ExecuteReader()
        MyCommand.Dispose()
        LV.Items.Clear()
        Cursor.Current = Cursors.WaitCursor
        While MyDataReader.Read
            Dim LVI As New ListViewItem
            ' StatusID becomes the item text; Delete, LoadFields and Save's reselection all
            ' identify a row by this text.
            LVI.Text = MyDataReader("StatusID")
            LVI.SubItems.Add(NullToPrazno(MyDataReader("StatusLoc")))
            LVI.SubItems.Add(NullToPrazno(MyDataReader("StatusEng")))
            ' StatusSys holds one of the cboSystem IDs; 0 or NULL shows "-", otherwise the ID is
            ' used as a LoadRes key, e.g. 162 shows the same text as the combo entry with ID 162.
            If NullToNula(MyDataReader("StatusSys")) = 0 Then
                LVI.SubItems.Add("-")
            Else
                LVI.SubItems.Add(JeziciStuff.LoadRes(NullToNula(MyDataReader("StatusSys"))))
            End If
            LV.Items.Add(LVI)
        End While
        MyDataReader.Close()
        ' Selecting the first row lets Enter and Delete act without a click; an empty table leaves
        ' nothing selected.
        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub PopulateCBOSystem()
        cboSystem.Items.Clear()

        ' Index 0 is a blank entry with ID 0, meaning no system; ClearFields resets to it and Save
        ' then sends 0, which PopulateLV shows as "-".
        Dim cb As New clsComboHolder
        cb.ID = 0
        cb.Naziv = " "
        cboSystem.Items.Add(cb)
        cb = Nothing

        ' Each remaining entry uses the same number as its ID and as its LoadRes key, so a stored
        ' StatusSys value can be turned back into its caption by LoadRes alone, as PopulateLV and
        ' Print do.
        cb = New clsComboHolder
        cb.ID = 162
        cb.Naziv = JeziciStuff.LoadRes(162)
        cboSystem.Items.Add(cb)
        cb = Nothing

        cb = New clsComboHolder
        cb.ID = 163
        cb.Naziv = JeziciStuff.LoadRes(163)
        cboSystem.Items.Add(cb)
        cb = Nothing

        cb = New clsComboHolder
        cb.ID = 164
        cb.Naziv = JeziciStuff.LoadRes(164)
        cboSystem.Items.Add(cb)
        cb = Nothing

        cb = New clsComboHolder
        cb.ID = 750
        cb.Naziv = JeziciStuff.LoadRes(750)
        cboSystem.Items.Add(cb)
        cb = Nothing

        cb = New clsComboHolder
        cb.ID = 165
        cb.Naziv = JeziciStuff.LoadRes(165)
        cboSystem.Items.Add(cb)
        cb = Nothing

        cb = New clsComboHolder
        cb.ID = 610
        cb.Naziv = JeziciStuff.LoadRes(610)
        cboSystem.Items.Add(cb)
        cb = Nothing

        ' Always true here, because seven items were added just above.
        If cboSystem.Items.Count > 0 Then cboSystem.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Ulaz True enters edit mode and False returns to browsing; cmdPrint_Click and cmdExit_Click
    ''' choose their behaviour from PN.Visible, so these captions must stay in step with it.
    ''' </summary>
    Private Sub Lock(ByVal Ulaz As Boolean)
        If Ulaz = False Then
            'unlock
            PN.Visible = False
            LV.Visible = True
            ' These buttons are shown regardless of MyReadonly; for read-only users the guards in
            ' Delete, Modify and Save are what still block changes.
            cmdNew.Visible = True
            cmdModify.Visible = True
            cmdDelete.Visible = True
            cmdPrint.Text = JeziciStuff.LoadRes(44, 0)
            cmdExit.Text = JeziciStuff.LoadRes(22, 0)
        Else
            'LOCK
            LV.Visible = False
            PN.Location = New Point(12, 12)
            PN.Visible = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
            cmdPrint.Text = JeziciStuff.LoadRes(55, 0)
            cmdExit.Text = JeziciStuff.LoadRes(45, 0)
        End If
    End Sub

    Private Sub ClearFields()
        txtStatusEng.Text = ""
        txtStatusLoc.Text = ""
        ' Index 0 is the blank "no system" entry added by PopulateCBOSystem.
        cboSystem.SelectedIndex = 0
    End Sub

    Private Sub LoadFields()
        Dim MyDataReader As SqlDataReader
        Dim i As Integer
        ClearFields()
        ' With no selection the fields stay cleared; otherwise the record is re-read from the
        ' database by the selected StatusID rather than taken from the list columns.
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Dim MyCommand As New SqlCommand("SELECT * FROM tblStatusTip WHERE StatusID=@StatusID", AppGetDB)
        MyCommand.CommandType = CommandType.Text
        MyCommand.Parameters.AddWithValue("@StatusID", LV.SelectedItems(0).Text)
        MyDataReader = MyCommand.ExecuteReader()
        MyCommand.Dispose()
        While MyDataReader.Read()
            ' lblCode receives the real StatusID, so Save later chooses StatusTipModify instead of
            ' StatusTipNew.
            lblCode.Text = MyDataReader("StatusID")
            txtStatusEng.Text = NullToPrazno(MyDataReader("StatusEng"))
            txtStatusLoc.Text = NullToPrazno(MyDataReader("StatusLoc"))
            ' Matches the stored StatusSys against each item's ID; if none matches, the combo
            ' stays on index 0 set by ClearFields.
            For i = 0 To cboSystem.Items.Count - 1
                If cboSystem.Items(i).ID = NullToNula(MyDataReader("StatusSys")) Then
                    cboSystem.SelectedIndex = i
                    Exit For
                End If
            Next
        End While
        MyDataReader.Close()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Call Delete()
    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Call Modify()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' In edit mode exit means cancel: PN closes without saving and the list is left unchanged.
        If PN.Visible Then
            Call Lock(False)
        Else
            Call Sviraj("IZLAZ")
            Me.Close()
        End If
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ClearFields()
        Call Lock(True)
        ' "-1" makes Save use StatusTipNew and read the new ID back from an output parameter.
        lblCode.Text = "-1"
        txtStatusLoc.Focus()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' While PN is visible, cmdPrint serves as the save button, matching the caption Lock gives
        ' it.
        If PN.Visible = False Then
            Call Print()
        Else
            Call Save()
        End If
    End Sub

    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        If LV.SelectedItems.Count <> 0 Then Call Modify()
    End Sub

    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Return Then Call Modify()
        If e.KeyCode = Keys.Delete Then Call Delete()
    End Sub

    Private Sub Delete()
        If LV.SelectedItems.Count = 0 OrElse MyReadonly Then Exit Sub
        Dim Temp As String
        Dim s As String = ""
        Dim MyCommand As SqlCommand
        ' ProvjeraBrisanja is asked about dbo.tblStatusi rows with this StatusID; when it returns
        ' False the table is listed and deletion stops with a warning before any confirmation is
        ' shown.
        If Not ProvjeraBrisanja("dbo.tblStatusi", "StatusID", LV.SelectedItems(0).Text) Then s &= " - tblStatusi" & ControlChars.CrLf
        If s <> "" Then
            s = JeziciStuff.LoadRes(263) & ":" & ControlChars.CrLf & s & ControlChars.CrLf & JeziciStuff.LoadRes(264)
            WarningMessage(s)
            Exit Sub
        End If
        ' The prompt shows the local name column; ShowYesNo reports the answer through gYesNo,
        ' where 0 cancels.
        ShowYesNo(JeziciStuff.LoadRes(58), LV.SelectedItems(0).SubItems(1).Text, JeziciStuff.LoadRes(17))
        If gYesNo = 0 Then Exit Sub
        Temp = "DELETE FROM dbo.tblStatusTip WHERE StatusID=@StatusID"
        MyCommand = New SqlCommand(Temp, AppGetDB)
        MyCommand.CommandType = CommandType.Text
        MyCommand.Parameters.AddWithValue("@StatusID", LV.SelectedItems(0).Text)
        MyCommand.ExecuteNonQuery()
        MyCommand.Dispose()
        Call Log("Delete Status:" & LV.SelectedItems(0).Text)
        ' The row is removed from LV directly, so no reload of the list is needed after a delete.
        LV.Items(LV.SelectedItems(0).Index).Remove()
    End Sub

    Private Sub Modify()
        If LV.SelectedItems.Count <> 0 AndAlso MyReadonly = False Then
            ' Fields are loaded after switching to edit mode; LoadFields clears first, so values
            ' from an earlier edit never remain.
            Call Lock(True)
            Call LoadFields()
            txtStatusLoc.Focus()
        End If
    End Sub

    Private Sub Print()
        Dim s As String
        Dim MyCommand As SqlCommand
        Dim MyAdapter As SqlDataAdapter
        Dim ds As DataSet = New DataSet
        Cursor.Current = Cursors.WaitCursor
        ' Columns are aliased F1 to F5 for "StatusiReport"; F5 is always an empty string.
        s = "SELECT     StatusID AS F1, StatusLoc AS F2, StatusEng AS F3, StatusSys AS F4, N'' AS F5"
        s &= " FROM dbo.tblStatusTip "
        s &= "ORDER BY StatusID "
        MyCommand = New SqlCommand(s, AppGetDB)
        MyCommand.CommandType = CommandType.Text
        MyAdapter = New SqlDataAdapter(MyCommand)
        MyAdapter.Fill(ds)
        MyAdapter.Dispose()
        Dim i As Integer
        For i = 0 To ds.Tables(0).Rows.Count - 1
            ' F4 is translated as in PopulateLV, except that 0 or NULL becomes an empty string
            ' rather than "-".
            If NullToNula(ds.Tables(0).Rows(i)("F4")) = 0 Then
                ds.Tables(0).Rows(i)("F4") = ""
            Else
                ds.Tables(0).Rows(i)("F4") = JeziciStuff.LoadRes(ds.Tables(0).Rows(i)("F4"))
            End If
        Next
        Call OpenReport("StatusiReport", ds, "", "", "", "", "", "", "", "", "", "", "")
        ds.Dispose()
    End Sub

    Private Sub Save()
        If MyReadonly Then Exit Sub
        Dim s As String = ""
        Dim StatusID As Integer = 0
        ' Both names are required; each missing one adds MM of its label caption to s and a single
        ' MsgBox shows them all, so nothing is saved until both are filled.
        If txtStatusEng.Text = "" Then s &= MM(lblStatusEng.Text)
        If txtStatusLoc.Text = "" Then s &= MM(lblStatusLoc.Text)
        If s <> "" Then
            MsgBox(MME(s))
            Exit Sub
        End If
        Dim Temp As String
        ' "-1" from cmdNew_Click selects StatusTipNew; any other value, the ID set by LoadFields,
        ' selects StatusTipModify.
        If lblCode.Text = "-1" Then
            Temp = "StatusTipNew"
        Else
            Temp = "StatusTipModify"
        End If
        Dim MyCommand As New SqlCommand(Temp, AppGetDB)
        MyCommand.CommandType = CommandType.StoredProcedure
        Dim MyParameter As SqlParameter
        '@StatusID
        MyParameter = New SqlParameter("@StatusID", SqlDbType.Int)
        If lblCode.Text = "-1" Then
            ' For a new record @StatusID carries no input value and the procedure returns the new
            ' ID in it, read after ExecuteNonQuery.
            MyParameter.Direction = ParameterDirection.Output
        Else
            MyParameter.Value = lblCode.Text
        End If
        MyCommand.Parameters.Add(MyParameter)
        '@StatusEng
        MyParameter = New SqlParameter("@StatusEng", SqlDbType.NVarChar, 64)
        MyParameter.Value = txtStatusEng.Text
        MyCommand.Parameters.Add(MyParameter)
        '@StatusLoc
        MyParameter = New SqlParameter("@StatusLoc", SqlDbType.NVarChar, 64)
        MyParameter.Value = txtStatusLoc.Text
        MyCommand.Parameters.Add(MyParameter)
        '@StatusSys
        MyParameter = New SqlParameter("@StatusSys", SqlDbType.NVarChar, 8)
        ' Sends the ID of the chosen combo item, e.g. 0 for the blank entry.
        MyParameter.Value = cboSystem.SelectedItem.ID
        MyCommand.Parameters.Add(MyParameter)
        MyCommand.ExecuteNonQuery()
        If lblCode.Text = "-1" Then
            ' The output value is read before the command is disposed.
            StatusID = MyCommand.Parameters("@StatusID").Value
        Else
            StatusID = CInt(lblCode.Text)
        End If
        MyCommand.Dispose()
        ' Logs the old lblCode and the resulting ID, e.g. "-1-17" for a new row given ID 17.
        Call Log("Save StatusType:" & lblCode.Text & "-" & CStr(StatusID))

        ' The list is reloaded to show the saved values, then the saved row is found by comparing
        ' item text with StatusID and is selected, focused and scrolled into view.
        Call PopulateLV()
        Dim i As Integer
        For i = 0 To LV.Items.Count - 1
            If LV.Items(i).Text = StatusID Then
                LV.Items(i).Selected = True
                LV.Items(i).Focused = True
                LV.Items(i).EnsureVisible()
                Exit For
            End If
        Next
        Call Sviraj("STAVKA")

        ' Lock(False) comes last, so the reselected row is on screen when LV becomes visible
        ' again.
        Call Lock(False)
    End Sub

End Class
