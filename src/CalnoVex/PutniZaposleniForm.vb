' Keeps the rows of dbo.tblPutniZaposleni in a list view and lets the user add, edit, copy, delete
' and print them through an edit panel. On load it sets captions from resource ids, applies user
' rights and fills the list, newest ID first. Lock switches between the list and the panel PN, and
' cmdPrint and cmdExit change their action with PN.Visible: save and cancel while the panel shows,
' print and close otherwise. lblCode carries the ID being edited, and "-1" tells Save to insert a
' new row instead of updating one.
Option Explicit On
Imports System.Data
Imports System.Data.SqlClient

Public Class PutniZaposleniForm
    ''' <summary>
    ''' Set to True only by UserRights; Delete, Modify and Save each check it and do nothing when it
    ''' is set.
    ''' </summary>
    Dim MyReadonly As Boolean = False
#Region "Load"
    ''' <summary>
    ''' Captions come first, then rights hide buttons, then the list is filled and its first row
    ''' selected.
    ''' </summary>
    Private Sub PutniZaposleniForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Resursi()
        UserRights()
        PopulateLV()
    End Sub
    Private Sub Resursi()
        Text = LoadRes(573)
        ' Esc runs cmdExit_Click, which closes the panel when it shows and closes the form
        ' otherwise.
        Me.CancelButton = cmdExit
        'resursi za listu
        ColumnHeader1.Text = LoadRes(113)
        ColumnHeader2.Text = LoadRes(115)
        ColumnHeader3.Text = LoadRes(574)
        ColumnHeader4.Text = LoadRes(575)
        ColumnHeader5.Text = LoadRes(576)
        lblCopy.Text = "Copy"
        'resursi za form
        cmdNew.Text = LoadRes(41, 0)
        cmdModify.Text = LoadRes(42, 0)
        cmdDelete.Text = LoadRes(43, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)
        lblBroj.Text = LoadRes(113) & ":"
        lblDatum.Text = LoadRes(115) & ":"
        lblVozac.Text = LoadRes(574) & ":"
        lblZvanje.Text = LoadRes(575) & ":"
        lblUMjesto.Text = LoadRes(576) & ":"
        lblRadi.Text = LoadRes(577) & ":"
        lblTrajanje.Text = LoadRes(578) & ":"
        lblAkontacija.Text = LoadRes(579) & ":"
        lblTroskovi.Text = LoadRes(580) & ":"
        lblPravac.Text = LoadRes(581) & ":"
        lblU.Text = LoadRes(582) & ":"
    End Sub
    Private Sub UserRights()
        ' With SA equal to 1 the user can only view and print.
        If CurrentUser.SA = 1 Then
            MyReadonly = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
        End If
    End Sub
    Private Sub PopulateLV()
        ' Sorting by descending ID puts the highest ID at index 0, the row selected at the end.
        Dim SQLStr As String = "SELECT * FROM dbo.tblPutniZaposleni ORDER BY ID DESC "
        Dim SQLCmd As New SqlCommand(SQLStr, AppGetDB)
        SQLCmd.CommandType = CommandType.Text
        Dim dr As SqlDataReader
        dr = SQLCmd.ExecuteReader
        SQLCmd.Dispose()
        Dim s As ListViewItem
        LV.Items.Clear()
        Cursor.Current = Cursors.WaitCursor
        While dr.Read
            s = New ListViewItem
            ' The ID text is the key that LoadFields, Delete, Print and the reselection in Save
            ' convert back to an integer.
            s.Text = dr.Item("ID")
            s.SubItems.Add(NullToPrazno(dr("Datum")))
            s.SubItems.Add(NullToPrazno(dr("Vozac")))
            s.SubItems.Add(NullToPrazno(dr("Zvanje")))
            s.SubItems.Add(NullToPrazno(dr("UMjesto")))
            LV.Items.Add(s)
        End While
        ' The reader is closed before any other command on the connection from AppGetDB runs.
        dr.Close()
        ' Preselecting a row gives Enter, Modify, Print and Delete a target without a click; an
        ' empty table leaves nothing selected.
        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
        Cursor.Current = Cursors.Default

    End Sub
#End Region
#Region "Form Handling"
    ''' <summary>
    ''' True shows the panel and turns cmdPrint into the save button and cmdExit into cancel
    ''' (captions 55 and 45); False restores the list and its buttons.
    ''' </summary>
    Private Sub Lock(ByVal Ulaz As Boolean)
        If Ulaz = False Then 'pregled podataka lista se vidi nista drugo
            PN.Visible = False
            LV.Visible = True
            cmdNew.Visible = True
            cmdModify.Visible = True
            cmdDelete.Visible = True
            cmdPrint.Text = LoadRes(44, 0)
            cmdExit.Text = LoadRes(22, 0)
        Else
            LV.Visible = False
            ' The panel takes the list's top-left place while the list is hidden.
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
        txtBroj.Text = ""
        txtDatum.Text = ""
        txtVozac.Text = ""
        txtZvanje.Text = ""
        txtUMjesto.Text = ""
        txtRadi.Text = ""
        txtTrajanje.Text = ""
        txtAkontacija.Text = ""
        txtTroskovi.Text = ""
        txtPravac.Text = ""
        txtU.Text = ""
    End Sub
#End Region
#Region "Load Fields"
    ''' <summary>
    ''' Fields are cleared first, so with no selection or a row that no longer exists the panel
    ''' stays empty.
    ''' </summary>
    Private Sub LoadFields()
        Dim SQLStr As String
        Dim SQLCmd As SqlCommand
        Dim dr As SqlDataReader
        ClearFields()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        SQLStr = "SELECT * FROM dbo.tblPutniZaposleni WHERE ID=@ID"
        SQLCmd = New SqlCommand(SQLStr, AppGetDB)
        SQLCmd.CommandType = CommandType.Text
        ' The list text is converted to an integer when the command runs.
        SQLCmd.Parameters.Add("@ID", SqlDbType.Int).Value = LV.SelectedItems(0).Text
        dr = SQLCmd.ExecuteReader()
        SQLCmd.Dispose()
        While dr.Read
            ' lblCode gets the real ID, so Save updates this row instead of inserting.
            lblCode.Text = dr("ID")
            txtBroj.Text = dr("ID")
            txtDatum.Text = NullToPrazno(dr("Datum"))
            txtVozac.Text = NullToPrazno(dr("Vozac"))
            txtZvanje.Text = NullToPrazno(dr("Zvanje"))
            txtUMjesto.Text = NullToPrazno(dr("UMjesto"))
            txtRadi.Text = NullToPrazno(dr("Radi"))
            txtTrajanje.Text = NullToPrazno(dr("Trajanje"))
            txtAkontacija.Text = NullToPrazno(dr("Akontacija"))
            txtTroskovi.Text = NullToPrazno(dr("Troskovi"))
            txtPravac.Text = NullToPrazno(dr("Pravac"))
            txtU.Text = NullToPrazno(dr("U"))
        End While
        dr.Close()
    End Sub
#End Region
#Region "Button Handling"
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Delete()
    End Sub
    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' In edit mode this acts as cancel: the panel closes and nothing is saved.
        If PN.Visible Then
            Lock(False)
        Else
            Sviraj("IZLAZ")
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' lblCode "-1" marks an insert for Save. The copy link shows only when a row is selected,
    ''' since copying needs a source row.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ClearFields()
        Lock(True)
        lblCode.Text = "-1"
        txtDatum.Focus()
        If LV.SelectedItems.Count = 0 Then
            lblCopy.Visible = False
        Else
            lblCopy.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' One button, two roles: save while the panel shows, print the selected row otherwise.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        If PN.Visible Then
            Save()
        Else
            Print()
        End If
    End Sub
#End Region
#Region "List Handling"
    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Modify()
    End Sub
    ''' <summary>
    ''' Enter edits and the Delete key deletes the selected row, each through the same checks as the
    ''' buttons.
    ''' </summary>
    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Enter Then Modify()
        If e.KeyCode = Keys.Delete Then Delete()
    End Sub
#End Region
#Region "Delete Modify Print Save"
    Private Sub Delete()
        Dim SQLStr As String
        Dim SQLCmd As SqlCommand
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadonly Then Exit Sub
        ' The prompt shows the ID and date of the row. ShowYesNo sets gYesNo, and 0 leaves the row
        ' untouched.
        ShowYesNo(LoadRes(58), LV.SelectedItems(0).Text & " " & LV.SelectedItems(0).SubItems(1).Text, LoadRes(17))
        If gYesNo = 0 Then Exit Sub
        SQLStr = "DELETE FROM dbo.tblPutniZaposleni WHERE ID=@ID"
        SQLCmd = New SqlCommand(SQLStr, AppGetDB)
        SQLCmd.CommandType = CommandType.Text
        SQLCmd.Parameters.Add("@ID", SqlDbType.Int).Value = LV.SelectedItems(0).Text
        SQLCmd.ExecuteNonQuery()
        SQLCmd.Dispose()
        ' Logged before PopulateLV, because the refill removes the deleted item from the list.
        Log("Delete Travel:" & LV.SelectedItems(0).Text)
        PopulateLV()
    End Sub
    Private Sub Modify()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadonly Then Exit Sub
        ' The copy link is hidden because it only applies to new records.
        lblCopy.Visible = False
        Lock(True)
        LoadFields()
        txtDatum.Focus()
    End Sub
    ''' <summary>
    ''' The stored procedure is run with the selected ID, its result goes into a DataSet, and
    ''' OpenReport gets that set with all other arguments empty.
    ''' </summary>
    Private Sub Print()
        Dim SQLStr As String
        Dim SQLCmd As SqlCommand
        Dim SQLPar As SqlParameter
        Dim SQLDa As SqlDataAdapter
        Dim ds As New DataSet
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Cursor.Current = Cursors.WaitCursor
        SQLStr = "PutniZaposleniReport"
        SQLCmd = New SqlCommand(SQLStr, AppGetDB)
        SQLCmd.CommandType = CommandType.StoredProcedure
        SQLPar = New SqlParameter("@ID", SqlDbType.Int)
        SQLPar.Value = LV.SelectedItems(0).Text
        SQLCmd.Parameters.Add(SQLPar)
        SQLDa = New SqlDataAdapter(SQLCmd)
        SQLDa.Fill(ds)
        SQLDa.Dispose()
        OpenReport("PutniZaposleniReport", ds, "", "", "", "", "", "", "", "", "", "", "")
        ds.Dispose()
    End Sub
    Private Sub Save()
        Dim SQLStr As String
        Dim SQLCmd As SqlCommand
        Dim SQLPar As SqlParameter
        Dim s As String
        Dim b As Integer
        Dim NewId As Integer = 0
        If MyReadonly Then Exit Sub

        s = ""
        ' Datum and Vozac are required. Each empty one adds an MM part for its label, so with both
        ' empty one message box names both fields.
        If txtDatum.Text = "" Then s = s & MM(lblDatum.Text)
        If txtVozac.Text = "" Then s = s & MM(lblVozac.Text)
        If s <> "" Then
            MsgBox(MME(s))
            Exit Sub
        End If

        If lblCode.Text = "-1" Then
            SQLStr = "PutniZaposleniNew"
        Else
            SQLStr = "PutniZaposleniModify"
        End If
        SQLCmd = New SqlCommand(SQLStr, AppGetDB)
        SQLCmd.CommandType = CommandType.StoredProcedure
        SQLPar = New SqlParameter("@ID", SqlDbType.Int)
        ' For an insert @ID is an output that the procedure fills with the new ID; for an update
        ' it carries the ID from lblCode.
        If lblCode.Text = "-1" Then SQLPar.Direction = ParameterDirection.Output Else SQLPar.Value = lblCode.Text
        SQLCmd.Parameters.Add(SQLPar)
        SQLPar = New SqlParameter("@Datum", SqlDbType.SmallDateTime)
        ' The text is converted to SmallDateTime when the command runs, so text that cannot be
        ' parsed raises an error there, after validation has passed.
        SQLPar.Value = txtDatum.Text
        SQLCmd.Parameters.Add(SQLPar)
        SQLPar = New SqlParameter("@Vozac", SqlDbType.NVarChar, 64)
        SQLPar.Value = txtVozac.Text
        SQLCmd.Parameters.Add(SQLPar)
        SQLPar = New SqlParameter("@Zvanje", SqlDbType.NVarChar, 64)
        SQLPar.Value = txtZvanje.Text
        SQLCmd.Parameters.Add(SQLPar)
        SQLPar = New SqlParameter("@UMjesto", SqlDbType.NVarChar, 64)
        SQLPar.Value = txtUMjesto.Text
        SQLCmd.Parameters.Add(SQLPar)
        SQLPar = New SqlParameter("@Radi", SqlDbType.NVarChar, 64)
        SQLPar.Value = txtRadi.Text
        SQLCmd.Parameters.Add(SQLPar)
        SQLPar = New SqlParameter("@Trajanje", SqlDbType.NVarChar, 64)
        SQLPar.Value = txtTrajanje.Text
        SQLCmd.Parameters.Add(SQLPar)
        SQLPar = New SqlParameter("@Akontacija", SqlDbType.NVarChar, 64)
        SQLPar.Value = txtAkontacija.Text
        SQLCmd.Parameters.Add(SQLPar)
        SQLPar = New SqlParameter("@Troskovi", SqlDbType.NVarChar, 64)
        SQLPar.Value = txtTroskovi.Text
        SQLCmd.Parameters.Add(SQLPar)
        SQLPar = New SqlParameter("@Pravac", SqlDbType.NVarChar, 64)
        SQLPar.Value = txtPravac.Text
        SQLCmd.Parameters.Add(SQLPar)
        SQLPar = New SqlParameter("@U", SqlDbType.NVarChar, 64)
        SQLPar.Value = txtU.Text
        SQLCmd.Parameters.Add(SQLPar)
        SQLCmd.ExecuteNonQuery()
        If lblCode.Text = "-1" Then
            ' The output value can be read only after ExecuteNonQuery. New rows take the ID the
            ' procedure returned, and edited rows keep their own.
            NewId = SQLCmd.Parameters("@ID").Value
        Else
            NewId = lblCode.Text
        End If
        SQLCmd.Dispose()
        ' lblCode is still "-1" here for an insert, so the log shows -1 rather than the new ID.
        Log("Save Travel:" & lblCode.Text & "-" & txtDatum.Text)
        PopulateLV()
        ' The refill selects row 0, so the saved row is found by comparing texts. For example, if
        ' the new ID is 57, the item with text "57" is selected, focused and scrolled into view,
        ' and the loop stops there.
        For b = 0 To LV.Items.Count - 1
            If LV.Items(b).Text = NewId Then
                LV.Items(b).Selected = True
                LV.Items(b).Focused = True
                LV.Items(b).EnsureVisible()
                Exit For
            End If
        Next
        Sviraj("STAVKA")
        ' Returns to the list with the saved row highlighted.
        Lock(False)
    End Sub
#End Region
''' <summary>
''' Copies the selected record into a new one. LoadFields fills the panel from the row still
''' selected in the hidden list, then lblCode "-1" turns the save into an insert, the number is
''' cleared and the date is set to today.
''' </summary>
Private Sub lblCopy_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblCopy.LinkClicked
    If LV.SelectedItems.Count = 0 Then Exit Sub
    LoadFields()
    lblCode.Text = "-1"
    txtBroj.Text = ""
    txtDatum.Text = FormatDateTime(Now(), DateFormat.ShortDate)
    txtDatum.Focus()
End Sub
End Class
