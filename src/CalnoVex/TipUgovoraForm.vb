' Maintains the contract type table through one form that switches between a list view and an edit
' panel. On load it returns to list mode, sets captions from resources, applies user rights and
' fills the list from tblTipUgovora. New and Modify open the panel through Lock(True). In that
' mode cmdPrint acts as Save and cmdExit goes back to the list, so both buttons change role with
' PN.Visible. lblCode holds the record being edited, with "-1" marking a new one, and LoadFields
' and Delete use the first selected list item's text as the ID.
Imports System.Data.SqlClient
Public Class TipUgovoraForm
    ''' <summary>
    ''' When True, Modify and Delete return at once. It is set only by UserRights, when
    ''' CurrentUser.SA equals 1.
    ''' </summary>
    Dim MyReadOnly As Boolean = False
    Private Sub TipUgovoraForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lock(False) runs before UserRights because it makes cmdNew, cmdModify and cmdDelete
        ' visible, and UserRights may then hide them.
        Lock(False)
        Resursi()
        UserRights()
        PopulateLV()
    End Sub

    Private Sub OvaForma_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then CallHelp(0, Me)
    End Sub
    Private Sub Resursi()
        Me.Text = LoadRes(70, -1)
        Me.CancelButton = cmdExit
        cmdNew.Text = LoadRes(41, 0)
        cmdModify.Text = LoadRes(42, 0)
        cmdDelete.Text = LoadRes(43, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)
        lblTipUgovoraNazivLoc.Text = LoadRes(71, -1) + " (Local):"
        lblTipUgovoraNazivEng.Text = LoadRes(71, -1) + " (English):"
        ColumnHeader1.Text = "ID"
        ColumnHeader2.Text = LoadRes(71, -1) + " (English)"
        ColumnHeader3.Text = LoadRes(71, -1) + " (Local)"
    End Sub

    ''' <summary>
    ''' Setting MyReadOnly as well as hiding the buttons also stops the Enter key, the Delete key
    ''' and double-click in the list, since those go through Modify and Delete.
    ''' </summary>
    Private Sub UserRights()
        If CurrentUser.SA = 1 Then
            MyReadOnly = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch with the ID as item text, the English name as SubItems(1) and
    ''' the local name as SubItems(2). Delete reads SubItems(1) for its prompt and log.
    ''' </summary>
    Private Sub PopulateLV()
        Dim SQLS As String = "SELECT * FROM tblTipUgovora ORDER BY TipUgovoraID"
        Dim SQLC As New SqlCommand(SQLS, AppGetDB)
        SQLC.CommandType = CommandType.Text
        Dim SQLDR As SqlDataReader = SQLC.ExecuteReader
        SQLC.Dispose()
        LV.Items.Clear()
        Do While SQLDR.Read
            Dim lvi As New ListViewItem
            lvi.Text = SQLDR("TipUgovoraID")
            lvi.SubItems.Add(NullToPrazno(SQLDR("TipUgovoraNazivEng")))
            lvi.SubItems.Add(NullToPrazno(SQLDR("TipUgovoraNazivLoc")))
            LV.Items.Add(lvi)
        Loop
        SQLDR.Close()
        ' Selecting the first row gives Modify and Delete a target without a click. Save replaces
        ' this selection with the saved row.
        If LV.Items.Count > 0 Then LV.Items.Item(0).Selected = True
    End Sub

    ''' <summary>
    ''' True shows panel PN at (12,12), hides the list and the New, Modify and Delete buttons, and
    ''' relabels cmdPrint and cmdExit with resources 55 and 45. False restores the list and labels
    ''' 44 and 22.
    ''' </summary>
    Private Sub Lock(ByVal Ulaz As Boolean)
        If Ulaz = False Then
            PN.Visible = False : LV.Visible = True
            cmdNew.Visible = True : cmdModify.Visible = True : cmdDelete.Visible = True
            cmdPrint.Text = LoadRes(44, 0) : cmdExit.Text = LoadRes(22, 0)
        Else
            LV.Visible = False
            PN.Location = New Point(12, 12)
            PN.Visible = True
            cmdNew.Visible = False : cmdModify.Visible = False : cmdDelete.Visible = False
            cmdPrint.Text = LoadRes(55, 0) : cmdExit.Text = LoadRes(45, 0)
        End If
    End Sub

    Private Sub ClearFields()
        txtTipUgovoraNazivEng.Text = ""
        txtTipUgovoraNazivLoc.Text = ""
    End Sub

    ''' <summary>
    ''' Clearing first leaves the fields empty when nothing is selected or no row matches. Setting
    ''' lblCode to the row's ID makes Save take the modify path.
    ''' </summary>
    Private Sub LoadFields()
        ClearFields()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Dim SQLS As String = "SELECT * FROM dbo.tblTipUgovora WHERE TipUgovoraID=@TipUgovoraID"
        Dim SQLC As New SqlCommand(SQLS, AppGetDB)
        SQLC.CommandType = CommandType.Text
        SQLC.Parameters.Add("@TipUgovoraID", SqlDbType.Int).Value = LV.SelectedItems(0).Text
        Dim dr As SqlDataReader = SQLC.ExecuteReader
        SQLC.Dispose()
        Do While dr.Read
            lblCode.Text = dr("TipUgovoraID")
            txtTipUgovoraNazivEng.Text = NullToPrazno(dr("TipUgovoraNazivEng"))
            txtTipUgovoraNazivLoc.Text = NullToPrazno(dr("TipUgovoraNazivLoc"))
        Loop
        dr.Close()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Delete()
    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' In edit mode this drops the panel's changes and returns to the list without saving.
        ' Otherwise it plays a sound and closes the form.
        If PN.Visible = True Then
            Lock(False) : Exit Sub
        Else
            Sviraj("IZLAZ") : Me.Close()
        End If
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ClearFields() : Lock(True)
        ' "-1" makes Save call TipUgovoraNew and read the new ID back from the output parameter.
        lblCode.Text = "-1"
        txtTipUgovoraNazivEng.Focus()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' The same button prints in list mode and saves in edit mode, matching the captions Lock
        ' sets.
        If PN.Visible = False Then
            Print()
        Else
            Save()
        End If
    End Sub

    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Modify()
    End Sub

    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        If LV.SelectedItems.Count = 0 Then Exit Sub
        ' Exit Sub sits inside the Then branch, so Enter never reaches the Delete check below.
        If e.KeyCode = Keys.Enter Then Modify() : Exit Sub
        If e.KeyCode = Keys.Delete Then Delete()
    End Sub

    Private Sub Save()
        Dim SzakElem As String = ""
        ' Each empty name field adds its label through MM. If either is missing, one message lists
        ' them and the save stops.
        If txtTipUgovoraNazivEng.Text = "" Then SzakElem = SzakElem & MM(lblTipUgovoraNazivEng.Text)
        If txtTipUgovoraNazivLoc.Text = "" Then SzakElem = SzakElem & MM(lblTipUgovoraNazivLoc.Text)
        If SzakElem <> "" Then MsgBox(MME(SzakElem)) : Exit Sub
        Dim SQLS As String
        If lblCode.Text = "-1" Then
            SQLS = "TipUgovoraNew"
        Else
            SQLS = "TipUgovoraModify"
        End If
        Dim SQLC As New SqlCommand(SQLS, AppGetDB)
        SQLC.CommandType = CommandType.StoredProcedure
        Dim par As SqlParameter
        ' For a new record the parameter is an output, so the procedure returns the assigned ID.
        ' For an existing one it carries lblCode.
        par = New SqlParameter("@TipUgovoraID", SqlDbType.Int)
        If lblCode.Text = "-1" Then
            par.Direction = ParameterDirection.Output
        Else
            par.Value = lblCode.Text
        End If
        SQLC.Parameters.Add(par)
        par = New SqlParameter("@TipUgovoraNazivEng", SqlDbType.NVarChar, 64)
        par.Value = txtTipUgovoraNazivEng.Text
        SQLC.Parameters.Add(par)
        par = New SqlParameter("@TipUgovoraNazivLoc", SqlDbType.NVarChar, 64)
        par.Value = txtTipUgovoraNazivLoc.Text
        SQLC.Parameters.Add(par)
        SQLC.ExecuteNonQuery()
        Dim NewID As Integer
        ' NewID is read before the command is disposed and is used to find the saved row after
        ' PopulateLV. If the procedure returns 7, the loop below selects, focuses and scrolls to
        ' the item with text "7".
        If lblCode.Text = "-1" Then
            NewID = SQLC.Parameters("@TipUgovoraID").Value
        Else
            NewID = lblCode.Text
        End If
        SQLC.Dispose()
        Log("Save Contract Type:" & NewID & "-" & txtTipUgovoraNazivEng.Text)
        PopulateLV()
        For i As Integer = 0 To LV.Items.Count - 1
            If LV.Items.Item(i).Text = NewID Then
                LV.Items.Item(i).Selected = True
                LV.Items.Item(i).Focused = True
                LV.Items.Item(i).EnsureVisible()
                Exit For
            End If
        Next
        Sviraj("STAVKA")
        Lock(False)
    End Sub

    Private Sub Delete()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub
        Dim SzakElem As String = ""
        ' Deletion is blocked when ProvjeraBrisanja returns False for TipUgovorID in tblTenderi.
        ' The warning lists the blocking table between resource texts 263 and 264.
        If ProvjeraBrisanja("dbo.tblTenderi", "TipUgovorID", LV.SelectedItems(0).Text) = False Then SzakElem = SzakElem & " - tblTenderi" & vbNewLine
        If SzakElem <> "" Then SzakElem = LoadRes(263, -1) & ":" & vbNewLine & SzakElem & vbNewLine & LoadRes(264, -1) : WarningMessage(SzakElem) : Exit Sub
        ShowYesNo(LoadRes(58, -1), LV.SelectedItems(0).SubItems(1).Text, LoadRes(17, -1))
        ' ShowYesNo reports the answer in gYesNo, and 0 cancels the deletion.
        If gYesNo = 0 Then Exit Sub
        Dim SQLS As String = "DELETE FROM dbo.tblTipUgovora WHERE TipUgovoraID=@TipUgovoraID"
        Dim SQLC As New SqlCommand(SQLS, AppGetDB)
        SQLC.CommandType = CommandType.Text
        SQLC.Parameters.Add("@TipUgovoraID", SqlDbType.Int).Value = LV.SelectedItems(0).Text
        SQLC.ExecuteNonQuery()
        SQLC.Dispose()
        ' The log reads the selection before PopulateLV clears and refills the list.
        Log("Delete Contract Type:" & LV.SelectedItems(0).Text & "-" & LV.SelectedItems(0).SubItems(1).Text)
        PopulateLV()
    End Sub

    Private Sub Modify()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub
        Lock(True) : LoadFields()
        txtTipUgovoraNazivEng.Focus()
    End Sub

    ''' <summary>
    ''' Fills a DataSet from the TipoviUgovoraReport stored procedure and passes it to OpenReport
    ''' with the remaining arguments empty.
    ''' </summary>
    Private Sub Print()
        Dim SQLDS As New DataSet
        Dim SQLS As String = "TipoviUgovoraReport"
        Dim SQLC As New SqlCommand(SQLS, AppGetDB)
        SQLC.CommandType = CommandType.StoredProcedure
        Dim SQLDA As New SqlDataAdapter(SQLC)
        SQLDA.Fill(SQLDS)
        SQLDA.Dispose()
        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        OpenReport("TipoviUgovoraReport", SQLDS, "", "", "", "", "", "", "", "", "", "", "")
        SQLDS.Dispose()
    End Sub

End Class
