' Lists the rows of dbo.tblObrJedinice in LV, ordered by ObrJedID, and lets the user add, edit,
' delete and print them. On load, captions are set, rights are applied and LV is filled. Lock
' switches between browse mode (LV shown) and edit mode (PN shown), and cmdPrint and cmdExit
' change role with it. lblCode holds the edit state: "-1" marks a new row, and any other value is
' the ID of the row being edited. MyReadOnly, set in UserRights, makes Delete, Modify and Save
' return without acting.
Option Explicit On

Imports System.Data.SqlClient

Public Class ObrJediniceForm
    
    ''' <summary>
    ''' Only UserRights sets this, and Delete, Modify and Save check it, so the block holds even
    ''' after Lock(False) makes the edit buttons visible again.
    ''' </summary>
    Private MyReadOnly As Boolean = False
    Private Sub ObrJediniceForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Resursi()
        UserRights()
        PopulateLV()
    End Sub
    Private Sub Resursi()
        Text = LoadRes(538)

        ' Escape now runs cmdExit_Click, which cancels edit mode if PN is shown and otherwise
        ' closes the form.
        CancelButton = cmdExit

        ColumnHeader1.Text = LoadRes(118)
        ' The column order matches PopulateLV: ID, then English name, then local name. Delete
        ' reads SubItems(1) as the English name.
        ColumnHeader2.Text = LoadRes(71) & " (English)"
        ColumnHeader3.Text = LoadRes(71) & " (Local)"
        
        cmdNew.Text = LoadRes(41, 0)
        cmdModify.Text = LoadRes(42, 0)
        cmdDelete.Text = LoadRes(43, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)

        lblObrJedID.Text = LoadRes(118) & ":"
        lblNazivEng.Text = LoadRes(71) & " (English):"
        lblNazivLoc.Text = LoadRes(71) & " (Local):"
    End Sub
    Private Sub UserRights()

        '***** prava
        If CurrentUser.SA = 1 Then
            MyReadOnly = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
        End If
    End Sub
    Private Sub PopulateLV()
        Dim l As ListViewItem
        Dim cmdLV As New SqlClient.SqlCommand("SELECT * FROM dbo.tblObrJedinice ORDER BY ObrJedID", AppGetDB)
        cmdLV.CommandType = CommandType.Text
        Dim dr As SqlDataReader = cmdLV.ExecuteReader
        cmdLV.Dispose()

        ' Clearing first keeps the refills after Save and Delete from duplicating items.
        LV.Items.Clear()
        Do While dr.Read()
            l = New ListViewItem()
            ' The item text is the row ID, which LoadFields, Delete and Save's reselect loop all
            ' read back.
            l.Text = CStr(dr("ObrJedID"))

            l.SubItems.Add(NullToPrazno(dr("ObrJedEng")))
            l.SubItems.Add(NullToPrazno(dr("ObrJedLoc")))
            LV.Items.Add(l)
        Loop
        dr.Close()
        ' Selecting the first item gives Modify and Delete a target. On an empty table nothing is
        ' selected, and both exit early.
        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
    End Sub
    Private Sub Lock(ByVal Ulaz As Boolean)
        If Ulaz = False Then
            PN.Visible = False
            LV.Visible = True
            cmdNew.Visible = True
            cmdModify.Visible = True
            cmdDelete.Visible = True
            cmdPrint.Text = LoadRes(44, 0)
            cmdExit.Text = LoadRes(22, 0)
        Else
            LV.Visible = False
            ' PN is moved to 12,12 so it takes the place of the hidden LV.
            PN.Location = New Point(12, 12)
            PN.Visible = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
            ' In edit mode cmdPrint acts as save and cmdExit as cancel, because their click
            ' handlers branch on PN.Visible.
            cmdPrint.Text = LoadRes(55, 0)
            cmdExit.Text = LoadRes(45, 0)


        End If
    End Sub
    Private Sub ClearFields()
        txtObrJedID.Text = ""
        txtNazivLoc.Text = ""
        txtNazivEng.Text = ""
        ' An empty lblCode is neither "-1" nor an ID, so the caller must set it before Save runs.
        lblCode.Text = ""

    End Sub
    Private Sub LoadFields()
        Dim dr As SqlDataReader
        ClearFields()
        ' With no selection the fields stay blank.
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Dim cmdLV As New SqlClient.SqlCommand("SELECT * FROM dbo.tblObrJedinice WHERE ObrJedID=@ObrJedID", AppGetDB)
        cmdLV.CommandType = CommandType.Text
        cmdLV.Parameters.AddWithValue("@ObrJedID", LV.SelectedItems(0).Text)
        dr = cmdLV.ExecuteReader
        cmdLV.Dispose()
        Do While dr.Read
            ' lblCode gets the existing ID, so Save takes the modify branch rather than the
            ' insert.
            lblCode.Text = CStr(dr("ObrJedID"))
            txtObrJedID.Text = NullToPrazno(dr("ObrJedID"))
            txtNazivEng.Text = NullToPrazno(dr("ObrJedEng"))
            txtNazivLoc.Text = NullToPrazno(dr("ObrJedLoc"))
            
        Loop
        dr.Close()
    End Sub


   
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Delete()

    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' A visible PN means edit mode, so Exit drops the edit without saving and returns to the
        ' list.
        If PN.Visible = True Then
            Lock(False)
            Exit Sub
        Else
            Sviraj("IZLAZ")
            Close()
        End If
    End Sub
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ClearFields()
        Lock(True)
        ' "-1" tells Save to call ObrJediniceNew and read back the new ID.
        lblCode.Text = "-1"
        txtNazivEng.Focus()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        If PN.Visible = True Then
            Save()
        Else
            Print()
        End If
    End Sub
    
    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Modify()
    End Sub
    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        If LV.SelectedItems.Count = 0 Then Exit Sub
        ' Enter edits the selected item and Delete removes it.
        If e.KeyCode = Keys.Enter Then Modify()
        If e.KeyCode = Keys.Delete Then Delete()
    End Sub
    Private Sub Delete()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly = True Then Exit Sub
        Dim cmdstring As String, cmd As SqlCommand

        Dim sPor As String = ""



        ' A False result for dbo.tblGkMaster adds that table's name to sPor, and the deletion is
        ' then refused with a warning.
        If ProvjeraBrisanja("dbo.tblGkMaster", "ObrJedID", LV.SelectedItems(0).Text) = False Then sPor &= " - tblGkMaster" & vbNewLine

        If sPor <> "" Then sPor = LoadRes(263) & ":" & vbNewLine & sPor & vbNewLine & LoadRes(264)
        If sPor <> "" Then
            WarningMessage(sPor)
            Exit Sub
        End If

        ShowYesNo(LoadRes(58), LV.SelectedItems(0).SubItems(1).Text, LoadRes(17))
        ' A gYesNo of 0 is the No answer, which leaves the row untouched.
        If gYesNo = 0 Then Exit Sub 'NO

        cmdstring = "DELETE FROM dbo.tblObrJedinice WHERE ObrJedID=@ObrJedID"
        cmd = New SqlCommand(cmdstring, AppGetDB)
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@ObrJedID", LV.SelectedItems(0).Text)
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        Log("Delete Cost Center:" & LV.SelectedItems(0).Text & "-" & LV.SelectedItems(0).SubItems(1).Text)
        ' After the refill, selection goes back to the first item.
        PopulateLV()
    End Sub
    Private Sub Modify()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly = True Then Exit Sub
        Lock(True)
        ' LoadFields still reads LV's selection while LV is hidden.
        LoadFields()
        txtNazivEng.Focus()
    End Sub
    Private Sub Print()
        Dim cmd As SqlClient.SqlCommand

        Dim sSQL As String
        Dim dsIzvjestaj As New DataSet

        ' The stored procedure takes no parameters, and its result sets fill dsIzvjestaj for
        ' OpenReport.
        sSQL = "ObrJediniceReport"

        cmd = New SqlCommand(sSQL, AppGetDB)
        cmd.CommandType = CommandType.StoredProcedure
        Dim ra As New SqlDataAdapter(cmd)
        ra.Fill(dsIzvjestaj)
        ra.Dispose()

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        OpenReport("ObrJediniceReport", dsIzvjestaj, "", "", "", "", "", "", "", "", "", "", "")
        dsIzvjestaj.Dispose()
    End Sub
    Private Sub Save()
        Dim cmdstring As String
        Dim cmd As SqlCommand
        Dim par As SqlParameter
        Dim sMSG As String = ""
        Dim currid As Integer = 0

        If MyReadOnly = True Then Exit Sub
        ' Each empty name adds a part for its label, so two empty fields give one box listing
        ' both.
        If txtNazivEng.Text = "" Then sMSG &= MM(lblNazivEng.Text)
        If txtNazivLoc.Text = "" Then sMSG &= MM(lblNazivLoc.Text)

        If sMSG <> "" Then
            MsgBox(MME(sMSG))
            Exit Sub
        End If

        If lblCode.Text = "-1" Then
            cmdstring = "ObrJediniceNew"
        Else
            cmdstring = "ObrJediniceModify"
        End If

        cmd = New SqlCommand(cmdstring, AppGetDB)
        cmd.CommandType = CommandType.StoredProcedure

        par = New SqlParameter("@ObrJedID", SqlDbType.Int)
        If lblCode.Text = "-1" Then
            ' For a new row, @ObrJedID is an output that the procedure fills. For a modify, it is
            ' an input taken from txtObrJedID.
            par.Direction = ParameterDirection.Output
        Else
            par.Value = txtObrJedID.Text
        End If
        cmd.Parameters.Add(par)

        ' Both name parameters are sized NVarChar 64.
        par = New SqlParameter("@ObrJedEng", SqlDbType.NVarChar, 64)
        par.Value = txtNazivEng.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@ObrJedLoc", SqlDbType.NVarChar, 64)
        par.Value = txtNazivLoc.Text
        cmd.Parameters.Add(par)

        cmd.ExecuteNonQuery()
        If lblCode.Text = "-1" Then
            ' The output is read only after ExecuteNonQuery. For example, a returned 7 puts "7" in
            ' txtObrJedID and sets currid to 7.
            currid = CInt(cmd.Parameters.Item("@ObrJedID").Value)
            txtObrJedID.Text = CStr(currid)
        Else
            currid = CInt(lblCode.Text)
        End If
        cmd.Dispose()
        ' For a new row lblCode still reads "-1" here, so the log shows "-1" followed by the new
        ' ID.
        Log("Save Cost Center:" & lblCode.Text & "-" & txtObrJedID.Text)
        PopulateLV()
        Dim i As Integer
        ' After the refill the saved row is found by comparing each item's numeric text to currid,
        ' for example "7" against 7, then selected and scrolled into view.
        For i = 0 To LV.Items.Count - 1
            If CDbl(LV.Items(i).Text) = currid Then
                LV.Items(i).Selected = True
                LV.Items(i).Focused = True
                LV.Items(i).EnsureVisible()
                Exit For
            End If
        Next

        'kreiraj strukturu
        DYNAMIC_OBRJED_IZVORI()

        Sviraj("STAVKA")
        ' Browse mode returns only after a successful save. A validation failure exits earlier and
        ' leaves PN open.
        Lock(False)
    End Sub
End Class
