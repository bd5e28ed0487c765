' Shows a searchable list of phone-call records from dbo.tblTelefoni and lets the user add, edit
' and delete them on the same form. Each keystroke in the three filter boxes reruns PopulateLV,
' which refills the list and stores each row's ID in the item Tag. Modify, Delete and Save find
' their row through that Tag. Lock switches the form between list mode and an edit panel (PN), and
' lblCode carries the ID being edited, with "-1" meaning a new record. cmdPrint and cmdExit change
' role with that mode: Print or Save, and Close or Cancel.
Imports System.Data.SqlClient
Public Class TelefoniForm
    ''' <summary>
    ''' Set once by UserRights; when True, Modify, Delete and Save return without doing anything.
    ''' </summary>
    Private MyReadonly As Boolean = False
    Dim lvwColumnSorter As ListViewColumnSorter
    ''' <summary>
    ''' Captions, rights and the first fill run in that order. The sorter is attached only after the
    ''' fill, so the first list keeps the order the query returned.
    ''' </summary>
    Private Sub TelefoniForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Resursi()
        UserRights()
        PopulateLV()
        txfTelefon.Focus()
        ' Create an instance of a ListView column sorter and assign it 
        ' to the ListView control.
        lvwColumnSorter = New ListViewColumnSorter
        Me.LV.ListViewItemSorter = lvwColumnSorter
    End Sub
    Private Sub Resursi()
        Me.Text = JeziciStuff.LoadRes(819)
        Me.CancelButton = cmdExit
        ColumnHeader1.Text = JeziciStuff.LoadRes(90)
        ColumnHeader2.Text = JeziciStuff.LoadRes(75)
        ColumnHeader3.Text = JeziciStuff.LoadRes(50)
        cmdNew.Text = JeziciStuff.LoadRes(41, 0)
        cmdModify.Text = JeziciStuff.LoadRes(42, 0)
        cmdDelete.Text = JeziciStuff.LoadRes(43, 0)
        cmdPrint.Text = JeziciStuff.LoadRes(44, 0)
        cmdExit.Text = JeziciStuff.LoadRes(22, 0)
        lblDatum.Text = JeziciStuff.LoadRes(90) & ":"
        lblTelefon.Text = JeziciStuff.LoadRes(75) & ":"
        lblZvao.Text = JeziciStuff.LoadRes(50) & ":"
    End Sub
    Private Sub UserRights()
        ' An SA value of 1 makes the form view-only and hides the three editing buttons.
        If CurrentUser.SA = 1 Then
            MyReadonly = True
            Me.cmdNew.Visible = False
            Me.cmdModify.Visible = False
            Me.cmdDelete.Visible = False
        End If
    End Sub
    Private Sub PopulateLV()
        Dim UpitTekst As String = ""
        UpitTekst = "SELECT * FROM dbo.tblTelefoni "
        ' Datum is cast to text so the date filter can match part of its string form. ISNULL turns
        ' NULL phone and caller values into empty strings, so those rows still match a bare "%".
        UpitTekst &= " WHERE CAST(Datum AS NVarChar) LIKE @Datum AND ISNULL(Telefon,N'') LIKE @Telefon AND ISNULL(Zvao,N'') LIKE @Zvao "
        Dim MyCommand As New SqlCommand(UpitTekst, AppGetDB)
        MyCommand.CommandType = CommandType.Text
        Dim sqlParam As New Data.SqlClient.SqlParameter("@Datum", SqlDbType.NVarChar, 32)
        ' An empty filter becomes "%", which matches every row. Typed text is wrapped on both
        ' sides, so "381" becomes "%381%" and matches it anywhere in the column.
        If txfDatum.Text = "" Then
            sqlParam.Value = "%"
        Else
            sqlParam.Value = "%" & txfDatum.Text & "%"
        End If
        MyCommand.Parameters.Add(sqlParam)
        sqlParam = New Data.SqlClient.SqlParameter("@Telefon", SqlDbType.NVarChar, 32)
        If txfTelefon.Text = "" Then
            sqlParam.Value = "%"
        Else
            sqlParam.Value = "%" & txfTelefon.Text & "%"
        End If
        MyCommand.Parameters.Add(sqlParam)
        sqlParam = New Data.SqlClient.SqlParameter("@Zvao", SqlDbType.NVarChar, 32)
        If txfZvao.Text = "" Then
            sqlParam.Value = "%"
        Else
            sqlParam.Value = "%" & txfZvao.Text & "%"
        End If
        MyCommand.Parameters.Add(sqlParam)
        Dim myReader As SqlDataReader = MyCommand.ExecuteReader()
        MyCommand.Dispose()
        LV.Items.Clear()
        Cursor.Current = Cursors.WaitCursor
        Do While myReader.Read
            Dim mString As New ListViewItem
            mString.Text = myReader("Datum")
            mString.SubItems.Add(NullToPrazno(myReader("Telefon")))
            mString.SubItems.Add(NullToPrazno(myReader("Zvao")))
            ' The row ID kept in Tag is the key that LoadFields, Delete and Save use later.
            mString.Tag = myReader("ID")
            LV.Items.Add(mString)
        Loop
        myReader.Close()
        ' The first row is selected so Enter, Delete or Modify have a target straight away.
        If LV.Items.Count > 0 Then
            LV.Items(0).Selected = True
        End If
        Cursor.Current = Cursors.Default
    End Sub
    Private Sub LV_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LV.ColumnClick
        ' Column 0 always sorts as a date. Any other column takes its type from the Tag of the
        ' first row's sub-item in that column. With an empty list the type stays as it was.
        If e.Column = 0 Then
            ' sortiraj kao datum
            lvwColumnSorter.SetType = "Datum"
        ElseIf LV.Items.Count > 0 Then
            lvwColumnSorter.SetType = LV.Items(0).SubItems(e.Column).Tag
        End If

        ' Determine whether the clicked column is already the column that is being sorted.
        If (e.Column = lvwColumnSorter.SortColumn) Then
            ' Reverse the current sort direction for this column.
            If (lvwColumnSorter.Order = Windows.Forms.SortOrder.Descending) Then
                lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending
            Else
                lvwColumnSorter.Order = Windows.Forms.SortOrder.Descending
            End If
        Else
            ' Set the column number that is to be sorted; default to ascending.
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending
        End If

        ' Perform the sort with these new sort options.
        LV.Sort()
        ' After sorting, the top row is selected and scrolled into view.
        If LV.Items.Count > 0 Then
            LV.Items(0).Selected = True
            LV.Items(0).EnsureVisible()
        End If
    End Sub
    Private Sub LV_DoubleClick(sender As Object, e As EventArgs) Handles LV.DoubleClick
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Modify()
    End Sub
    ''' <summary>
    ''' Enter opens the selected record for editing and Delete removes it, both only when a row is
    ''' selected.
    ''' </summary>
    Private Sub LV_KeyDown(sender As Object, e As KeyEventArgs) Handles LV.KeyDown
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Modify()
        ElseIf e.KeyCode = Keys.Delete Then
            Delete()
        End If
    End Sub
    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        Delete()
    End Sub
    Private Sub cmdModify_Click(sender As Object, e As EventArgs) Handles cmdModify.Click
        Modify()
    End Sub
    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        ' PN is visible only while a record is being edited, so this button cancels the edit there
        ' and closes the form otherwise. Since it is also the CancelButton, Escape behaves the
        ' same way.
        If Me.PN.Visible = True Then
            ' Restore
            Lock(False)
        Else
            ' End the Form
            Sviraj("IZLAZ")
            Me.Close()
        End If
    End Sub
    Private Sub cmdNew_Click(sender As Object, e As EventArgs) Handles cmdNew.Click
        ClearFields()
        Lock(True)
        ' "-1" in lblCode tells Save to INSERT rather than UPDATE.
        lblCode.Text = "-1"
        txtTelefon.Focus()
    End Sub
    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        ' In edit mode Lock gives this button its save caption, so the same click saves instead of
        ' printing.
        If Me.PN.Visible = False Then
            Print()
        Else
            Save()
        End If
    End Sub
    ''' <summary>
    ''' True hides the list and filters and shows the edit panel at the top-left. False restores the
    ''' list view and the original captions.
    ''' </summary>
    Private Sub Lock(Ulaz As Boolean)
        ' FALSE - Normal Mode
        If Ulaz = False Then
            PN.Visible = False
            LV.Visible = True
            cmdNew.Visible = True
            cmdModify.Visible = True
            cmdDelete.Visible = True
            cmdPrint.Text = JeziciStuff.LoadRes(44, 0)
            cmdExit.Text = JeziciStuff.LoadRes(22, 0)
            txfDatum.Visible = True
            txfTelefon.Visible = True
            txfZvao.Visible = True
        Else
            ' TRUE - New, Modify
            LV.Visible = False
            PN.Location = New Point(12, 12)
            PN.Visible = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
            cmdPrint.Text = JeziciStuff.LoadRes(55, 0)
            cmdExit.Text = JeziciStuff.LoadRes(45, 0)
            txfDatum.Visible = False
            txfTelefon.Visible = False
            txfZvao.Visible = False
        End If
    End Sub
    Private Sub ClearFields()
        lblCode.Text = "-1"
        ' A new record defaults to the current date and time in general date format.
        txtDatum.Text = FormatDateTime(Now(), DateFormat.GeneralDate)
        txtTelefon.Text = ""
        txtZvao.Text = ""
    End Sub
    Private Sub LoadFields()
        ' Fields are cleared first, so with no selection the panel is left in its new-record
        ' state.
        ClearFields()
        If LV.SelectedItems.Count = 0 Then
            Exit Sub
        Else
            ' The record is reread by ID rather than copied from the list text, so the editor
            ' shows the stored values.
            Dim MyCommand As New SqlCommand("SELECT * FROM dbo.tblTelefoni WHERE ID=@ID", AppGetDB)
            MyCommand.CommandType = CommandType.Text
            Dim sqlParam As New Data.SqlClient.SqlParameter("@ID", SqlDbType.Int)
            sqlParam.Value = LV.SelectedItems(0).Tag
            MyCommand.Parameters.Add(sqlParam)
            Dim myReader As SqlDataReader = MyCommand.ExecuteReader()
            MyCommand.Dispose()
            Do While myReader.Read
                lblCode.Text = myReader("ID")
                txtDatum.Text = NullToPrazno(myReader("Datum"))
                txtTelefon.Text = NullToPrazno(myReader("Telefon"))
                txtZvao.Text = NullToPrazno(myReader("Zvao"))
            Loop
            myReader.Close()
        End If
    End Sub
    Private Sub Modify()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadonly = True Then Exit Sub
        ' The panel is shown before the fields are loaded. Focus then goes to the phone box.
        Lock(True)
        LoadFields()
        txtTelefon.Focus()
    End Sub
    Private Sub Delete()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadonly = True Then Exit Sub
        ShowYesNo(JeziciStuff.LoadRes(58), LV.SelectedItems(0).SubItems(1).Text & " " & LV.SelectedItems(0).SubItems(2).Text, JeziciStuff.LoadRes(17))
        ' If gYesNo is 0 after the confirmation, the deletion is cancelled before anything is sent
        ' to the database.
        If gYesNo = 0 Then Exit Sub
        Dim strQuery As String = "DELETE FROM dbo.tblTelefoni WHERE ID=@ID"
        Dim MyCommand As New SqlCommand(strQuery, AppGetDB)
        MyCommand.CommandType = CommandType.Text
        Dim sqlParam As New Data.SqlClient.SqlParameter("@ID", SqlDbType.Int)
        sqlParam.Value = LV.SelectedItems(0).Tag
        MyCommand.Parameters.Add(sqlParam)
        MyCommand.ExecuteNonQuery()
        MyCommand.Dispose()
        ' Only the list item is removed here; the list is not requeried.
        LV.Items(LV.SelectedItems(0).Index).Remove()
    End Sub
    Private Sub txfOVI_TextChanged(sender As Object, e As EventArgs) Handles txfDatum.TextChanged, txfTelefon.TextChanged, txfZvao.TextChanged
        PopulateLV()
    End Sub
    Private Sub Print()
        MsgBox("Under Construction")
    End Sub
    Private Sub Save()
        ' SAVES LV LIST ITEM ALSO
        If MyReadonly = True Then Exit Sub
        Dim strQuery As String = ""
        Dim MyCommand As SqlCommand
        Dim sqlParam As SqlParameter
        Dim i, s As Integer
        s = 0
        Dim MMtext As String = ""
        ' Phone and caller are required. Each empty one adds its label through MM, and one
        ' combined message is shown before any database work.
        If txtTelefon.Text = "" Then MMtext &= MM(lblTelefon.Text)
        If txtZvao.Text = "" Then MMtext &= MM(lblZvao.Text)
        If MMtext <> "" Then
            MsgBox(MME(MMtext))
            Exit Sub
        End If
        If lblCode.Text = "-1" Then
            strQuery = "INSERT INTO dbo.tblTelefoni "
            strQuery &= " (Datum, Telefon, Zvao, ZaposleniID) "
            strQuery &= " VALUES     ( @Datum, @Telefon, @Zvao, @ZaposleniID) "
            ' The INSERT returns the new identity through the output parameter @ID.
            strQuery &= " SELECT @ID=@@IDENTITY "
        Else
            strQuery = "UPDATE dbo.tblTelefoni "
            strQuery &= " SET Datum = @Datum, Telefon = @Telefon, Zvao = @Zvao, ZaposleniID = @ZaposleniID "
            strQuery &= " WHERE (ID = @ID) "
        End If
        MyCommand = New SqlCommand(strQuery, AppGetDB)
        MyCommand.CommandType = CommandType.Text
        sqlParam = New Data.SqlClient.SqlParameter("@ID", SqlDbType.Int)
        If lblCode.Text = "-1" Then
            sqlParam.Direction = ParameterDirection.Output
        Else
            sqlParam.Value = lblCode.Text
        End If
        MyCommand.Parameters.Add(sqlParam)
        sqlParam = New Data.SqlClient.SqlParameter("@Datum", SqlDbType.DateTime)
        ' The date text is passed to a DateTime parameter, so it must convert to a date or the
        ' command fails.
        sqlParam.Value = txtDatum.Text
        MyCommand.Parameters.Add(sqlParam)
        sqlParam = New Data.SqlClient.SqlParameter("@Telefon", SqlDbType.NVarChar, 30)
        sqlParam.Value = txtTelefon.Text
        MyCommand.Parameters.Add(sqlParam)
        sqlParam = New Data.SqlClient.SqlParameter("@Zvao", SqlDbType.NVarChar, 50)
        sqlParam.Value = txtZvao.Text
        MyCommand.Parameters.Add(sqlParam)
        sqlParam = New Data.SqlClient.SqlParameter("@ZaposleniID", SqlDbType.Int)
        ' Every save records gUserID as ZaposleniID, whether it is an insert or an update.
        sqlParam.Value = gUserID
        MyCommand.Parameters.Add(sqlParam)
        MyCommand.ExecuteNonQuery()
        ' s ends up holding the record's ID, either newly returned or taken from lblCode.
        If lblCode.Text = "-1" Then
            s = CType(MyCommand.Parameters("@ID").Value, Integer)
        Else
            s = lblCode.Text
        End If
        MyCommand.Dispose()
        ' The list item is built from the edited text instead of being reloaded. For an update it
        ' replaces the selected item in place.
        Dim mString As New ListViewItem
        mString.Text = txtDatum.Text
        mString.SubItems.Add(txtTelefon.Text)
        mString.SubItems.Add(txtZvao.Text)
        mString.Tag = s
        If lblCode.Text = "-1" Then
            LV.Items.Add(mString)
        Else
            LV.Items(LV.SelectedItems(0).Index) = mString
        End If
        ' The saved item is found again by its ID in Tag, so it is selected wherever it ended up.
        ' For example, a new row given ID 57 gets Tag 57 and is selected.
        For i = 0 To LV.Items.Count - 1
            If LV.Items(i).Tag = s Then
                LV.Items(i).Selected = True
                LV.Items(i).Focused = True
                LV.Items(i).EnsureVisible()
                Exit For
            End If
        Next
        ' Sound cue
        Sviraj("STAVKA")
        ' Return from New/Modify back to Main window.
        Lock(False)

    End Sub


End Class
