''' <summary>
''' Maintains the rows of dbo.tblTipIzbornik that belong to one TipID, using a list view and an edit
''' panel. On load, the form sets its captions from LoadRes, applies user rights, then fills LV. New
''' and Modify call Lock(True), which hides the list, shows panel PN and turns cmdPrint into save
''' and cmdExit into cancel. lblCode carries the row being edited, with "-1" meaning a new row. Save
''' runs a stored procedure, reloads the list, reselects the saved row and goes back to list mode,
''' so cmdPrint and cmdExit act according to PN.Visible.
''' </summary>
Public Class IzbornikForm

    ''' <summary>
    ''' Set when CurrentUser.SA = 1. Delete and Modify then exit early, which also blocks the Enter
    ''' key, the Delete key and double-click on the list, not only the hidden buttons.
    ''' </summary>
    Private MyReadOnly As Boolean = False
    Public MyTipID As Integer = 0

    Private Sub IzbornikForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        UserRights()
        PopulateLV()
    End Sub
    Private Sub Resursi()
        Text = LoadRes(735, -1)
        ' Esc fires cmdExit_Click, so it cancels edit mode when PN is showing and closes the form
        ' otherwise.
        Me.CancelButton = Me.cmdExit
        cmdNew.Text = LoadRes(41, 0)
        cmdModify.Text = LoadRes(42, 0)
        cmdDelete.Text = LoadRes(43, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)
        ColumnHeader1.Text = "ID"
        ColumnHeader2.Text = LoadRes(735, -1)
        lblTekst.Text = LoadRes(114, -1) & ":"
    End Sub
    Private Sub UserRights()
        If CurrentUser.SA = 1 Then
            MyReadOnly = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Column 0 holds the ID and subitem 1 holds Tekst, which Delete reads for its prompt and log.
    ''' The first row is selected so keyboard actions have a target.
    ''' </summary>
    Private Sub PopulateLV()
        Dim SQLString As String = "SELECT * FROM dbo.tblTipIzbornik WHERE TipID=@TipID"
        Dim cmdDB As New SqlClient.SqlCommand(SQLString, AppGetDB)
        cmdDB.CommandType = CommandType.Text
        cmdDB.Parameters.Add("@TipID", SqlDbType.Int).Value = MyTipID
        Dim dtrDB As SqlClient.SqlDataReader
        dtrDB = cmdDB.ExecuteReader
        cmdDB.Dispose()
        Dim LI As ListViewItem
        LV.Items.Clear()
        While dtrDB.Read
            LI = New ListViewItem
            LI.Text = dtrDB("ID")
            LI.SubItems.Add(NullToPrazno(dtrDB("Tekst")))
            LV.Items.Add(LI)
        End While
        dtrDB.Close()
        If LV.Items.Count > 0 Then
            LV.Items(0).Selected = True
        End If
    End Sub
    ''' <summary>
    ''' True switches to edit mode and False back to list mode. In list mode all three edit buttons
    ''' are shown and the list-mode captions are restored.
    ''' </summary>
    Private Sub Lock(ByVal Ulaz As Boolean)
        If Ulaz = False Then
            PN.Visible = False
            LV.Enabled = True
            LV.Visible = True
            cmdNew.Visible = True
            cmdModify.Visible = True
            cmdDelete.Visible = True
            cmdPrint.Text = LoadRes(44, 0)
            cmdExit.Text = LoadRes(22, 0)
        Else
            LV.Enabled = False
            LV.Visible = False
            ' Puts the panel in the top-left area where the hidden list was.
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
        txtTekst.Text = ""
    End Sub
    ''' <summary>
    ''' Reloads the row by the selected ID and writes that ID into lblCode, which makes Save take
    ''' the modify path.
    ''' </summary>
    Private Sub LoadFields()
        ClearFields()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Dim SQLString As String = "SELECT * FROM dbo.tblTipIzbornik WHERE ID=@ID"
        Dim cmdDB As New SqlClient.SqlCommand(SQLString, AppGetDB)
        cmdDB.CommandType = CommandType.Text
        ' The list item text is parsed with CInt, so it must be numeric.
        cmdDB.Parameters.Add("@ID", SqlDbType.Int).Value = CInt(LV.SelectedItems(0).Text)
        Dim dtrDB As SqlClient.SqlDataReader
        dtrDB = cmdDB.ExecuteReader
        cmdDB.Dispose()
        While dtrDB.Read
            lblCode.Text = dtrDB("ID")
            txtTekst.Text = NullToPrazno(dtrDB("Tekst"))
        End While
        dtrDB.Close()
    End Sub
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Delete()
    End Sub
    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' In edit mode this cancels without saving: the panel closes and edits in txtTekst are
        ' left unsaved.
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
        ' The "-1" marker makes Save call TipIzbornikNew with @ID as an output parameter.
        lblCode.Text = "-1"
        txtTekst.Focus()
    End Sub
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' The same button prints in list mode and saves in edit mode.
        If PN.Visible = False Then Print() Else Save()
    End Sub
    Private Sub LVStavke_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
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
    Private Sub Delete()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly = True Then Exit Sub
        ShowYesNo(LoadRes(58, -1), LV.SelectedItems(0).SubItems(1).Text, LoadRes(17, -1))
        ' The delete runs only when gYesNo is nonzero after ShowYesNo returns.
        If gYesNo <> 0 Then
            Dim SQLString As String = "DELETE FROM dbo.tblTipIzbornik WHERE ID=@ID"
            Dim cmdDB As New SqlClient.SqlCommand(SQLString, AppGetDB)
            cmdDB.CommandType = CommandType.Text
            cmdDB.Parameters.Add("@ID", SqlDbType.Int).Value = CInt(LV.SelectedItems(0).Text)
            cmdDB.ExecuteNonQuery()
            cmdDB.Dispose()
            ' This is logged before PopulateLV, because the reload clears the selection this line
            ' reads.
            Log("Delete DropDown Data:" & LV.SelectedItems(0).Text & "-" & LV.SelectedItems(0).SubItems(1).Text)
            PopulateLV()
        End If
    End Sub
    Private Sub Modify()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly = True Then Exit Sub
        Lock(True)
        LoadFields()
        txtTekst.Focus()
    End Sub
    Private Sub Print()
        MsgBox("Under Construction")
    End Sub
    Private Sub Save()
        Dim ErrString As String = ""
        ' An empty text is the only rejected input. The message is built from the label caption
        ' through MM and MME.
        If txtTekst.Text = "" Then ErrString &= MM(lblTekst.Text)
        If ErrString <> "" Then MsgBox(MME(ErrString)) : Exit Sub
        Dim SQLString As String
        ' For a new row lblCode is "-1", so TipIzbornikNew runs and returns the ID. When editing
        ' row 7, TipIzbornikModify gets @ID = 7.
        If lblCode.Text = "-1" Then SQLString = "TipIzbornikNew" Else SQLString = "TipIzbornikModify"
        Dim cmdDB As New SqlClient.SqlCommand(SQLString, AppGetDB)
        cmdDB.CommandType = CommandType.StoredProcedure
        Dim SQLParameter As SqlClient.SqlParameter
        SQLParameter = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
        If lblCode.Text = "-1" Then
            SQLParameter.Direction = ParameterDirection.Output
        Else
            SQLParameter.Value = lblCode.Text
        End If
        cmdDB.Parameters.Add(SQLParameter)
        SQLParameter = New SqlClient.SqlParameter("@TipID", SqlDbType.Int)
        SQLParameter.Value = MyTipID
        cmdDB.Parameters.Add(SQLParameter)
        ' The parameter is declared as NVarChar with size 128.
        SQLParameter = New SqlClient.SqlParameter("@Tekst", SqlDbType.NVarChar, 128)
        SQLParameter.Value = txtTekst.Text
        cmdDB.Parameters.Add(SQLParameter)
        cmdDB.ExecuteNonQuery()
        Dim tmpID As Integer
        If lblCode.Text = "-1" Then
            ' The new row's ID can be read from the output parameter only after ExecuteNonQuery.
            tmpID = cmdDB.Parameters("@ID").Value
        Else
            tmpID = lblCode.Text
        End If
        cmdDB.Dispose()
        ' For a new row this logs "-1" instead of the generated ID.
        Log("Save DropDown Data:" & lblCode.Text & "-" & txtTekst.Text)
        PopulateLV()
        Dim brojac As Integer
        ' Finds the saved row by comparing item text with tmpID, then selects it, focuses it and
        ' scrolls it into view. It stops at the first match.
        For brojac = 0 To LV.Items.Count - 1
            If LV.Items(brojac).Text = tmpID Then
                LV.Items(brojac).Selected = True
                LV.Items(brojac).Focused = True
                LV.Items(brojac).EnsureVisible()
                Exit For
            End If
        Next
        Sviraj("STAVKA")
        ' Runs last so the reloaded list with the reselected row becomes visible.
        Lock(False)
    End Sub

End Class
