' Lists the work-type records from tblEvidencijaVrstaRada in a list view and lets the user edit
' the local name of the selected record. The form has two modes, switched by Lock: list mode shows
' LV, and edit mode shows panel PN. The same two buttons change role by checking PN.Visible. In
' list mode cmdPrint prints and cmdExit closes the form; in edit mode they save and cancel. The
' MyReadOnly flag, set once at load, stops both Modify and Save, so a read-only user can never
' enter or commit an edit.
Imports System.Data.SqlClient

Public Class VrsteRadovaForm

#Region " Forms Code "

    ''' <summary>
    ''' Set only by UserRights. When True, Modify and Save both return at once.
    ''' </summary>
    Private MyReadOnly As Boolean

    Private Sub VrsteRadovaForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Resursi()
        UserRights()
        PopulateLV()
    End Sub

    Private Sub OvaForma_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F1 Then CallHelp(0, Me)
    End Sub

#End Region

#Region " Local Code "

    Private Sub Resursi()
        Me.Text = LoadRes(458, -1)
        Me.CancelButton = cmdExit
        Me.ColumnHeader1.Text = LoadRes(118, -1)
        Me.ColumnHeader2.Text = LoadRes(71, -1) & " (Local)"
        Me.ColumnHeader3.Text = LoadRes(71, -1) & " (English)"
        cmdModify.Text = LoadRes(42, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)
        lblNazivLoc.Text = LoadRes(71, -1) & " (Local):"
        lblNazivEng.Text = LoadRes(71, -1) & " (English):"
    End Sub
    Private Sub UserRights()
        ' When PL is 1, only the button is hidden. Double-click and Enter still call Modify, which
        ' stops there because of MyReadOnly.
        If CurrentUser.PL = 1 Then
            MyReadOnly = True
            cmdModify.Visible = False
        End If
    End Sub
    Private Sub PopulateLV()
        ' Every row is loaded in ID order. The item text holds the ID, subitem 1 the local name
        ' and subitem 2 the English name; LoadFields reads these same positions back.
        Dim Command As New SqlCommand("SELECT * FROM dbo.tblEvidencijaVrstaRada ORDER BY VrstaRadaID", AppGetDB)
        Command.CommandType = CommandType.Text
        Dim Dr As SqlDataReader
        Dr = Command.ExecuteReader
        Command.Dispose()
        LV.Items.Clear()
        Dim LI As ListViewItem
        Do While Dr.Read
            LI = New ListViewItem
            LI.Text = Dr("VrstaRadaID")
            LI.SubItems.Add(NullToPrazno(Dr("VrstaLoc")))
            LI.SubItems.Add(NullToPrazno(Dr("VrstaEng")))
            LV.Items.Add(LI)
        Loop
        Dr.Close()
        ' The first row is preselected so Enter or Modify has a target. An empty table leaves
        ' nothing selected, and Modify then exits.
        If LV.Items.Count > 0 Then
            LV.Items(0).Selected = True
        End If
    End Sub
    ''' <summary>
    ''' Lock(False) is reached only from edit mode, which a read-only user cannot enter. So showing
    ''' cmdModify here never reveals it to them.
    ''' </summary>
    Private Sub Lock(ByVal Ulaz As Boolean)
        If Ulaz = False Then
            PN.Visible = False
            LV.Visible = True
            cmdModify.Visible = True
            cmdPrint.Text = LoadRes(44, 0)
            cmdExit.Text = LoadRes(22, 0)
        Else
            LV.Visible = False
            ' Puts the panel at (12,12), in the space the hidden list view occupied.
            PN.Location = New Point(12, 12)
            PN.Visible = True
            cmdModify.Visible = False
            cmdPrint.Text = LoadRes(55, 0)
            cmdExit.Text = LoadRes(45, 0)
        End If
    End Sub
    Private Sub ClearFields()
        txtNazivEng.Text = ""
        txtNazivLoc.Text = ""
    End Sub
    ''' <summary>
    ''' lblCode keeps the selected ID. Save sends it to the stored procedure and also uses it to
    ''' find the row again after the reload.
    ''' </summary>
    Private Sub LoadFields()
        ClearFields()
        If LV.SelectedItems.Count = 0 Then

        Else
            lblCode.Text = LV.SelectedItems(0).Text
            txtNazivLoc.Text = LV.SelectedItems(0).SubItems(1).Text
            txtNazivEng.Text = LV.SelectedItems(0).SubItems(2).Text
        End If
    End Sub

    Private Sub cmdModify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' In edit mode, Exit goes back to the list and discards the typed changes without saving.
        If PN.Visible = True Then
            Lock(False)
        Else
            Sviraj("IZLAZ")
            Me.Close()
        End If
    End Sub
    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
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
        If e.KeyCode = Keys.Enter Then Modify()
    End Sub

    Private Sub Modify()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly = True Then Exit Sub
        Lock(True)
        LoadFields()
        txtNazivLoc.Focus()
    End Sub
    Private Sub Print()
        ' The report data comes from the VrsteRadovaReport stored procedure. The dataset is passed
        ' to OpenReport with all the remaining arguments empty.
        Dim ds As New DataSet
        Dim SQL As String
        SQL = "VrsteRadovaReport"
        Dim sqlDA As New SqlDataAdapter(SQL, AppGetDB)
        sqlDA.SelectCommand.CommandType = CommandType.StoredProcedure
        sqlDA.Fill(ds)
        sqlDA.Dispose()

        Cursor.Current = Cursors.WaitCursor

        OpenReport("VrsteRadovaReport", ds, "", "", "", "", "", "", "", "", "", "", "")
        ds.Dispose()
    End Sub
    Private Sub Save()
        If MyReadOnly = True Then Exit Sub
        Dim I As Integer
        Dim SQL As String
        Dim Cm As SqlCommand
        Dim Pm As SqlParameter
        Dim Poruka As String = ""
        ' Only the local name is required. A blank local name builds a message from the label
        ' caption, shows it, and stays in edit mode.
        If txtNazivLoc.Text = "" Then
            Poruka = Poruka & MM(lblNazivLoc.Text)
        End If
        If Not Poruka = "" Then MsgBox(MME(Poruka)) : Exit Sub

        SQL = "VrsteRadovaModify"

        Cm = New SqlCommand(SQL, AppGetDB)
        Cm.CommandType = CommandType.StoredProcedure

        ' The ID is taken as text from lblCode and goes into an Int parameter. Only the ID and the
        ' local name are passed to VrsteRadovaModify.
        Pm = New SqlParameter("@VrstaRadaID", SqlDbType.Int)
        Pm.Value = lblCode.Text
        Cm.Parameters.Add(Pm)

        Pm = New SqlParameter("@VrstaLoc", SqlDbType.NVarChar, 64)
        Pm.Value = txtNazivLoc.Text
        Cm.Parameters.Add(Pm)

        Cm.ExecuteNonQuery()
        Cm.Dispose()

        Log("Modify Works Type:" & lblCode.Text & "-" & txtNazivEng.Text)

        ' After the reload, the loop finds the row whose ID text equals lblCode and then selects,
        ' focuses and scrolls to it. For example, after saving ID 7, the row "7" is highlighted
        ' again.
        PopulateLV()
        For I = 0 To LV.Items.Count - 1
            If LV.Items(I).Text = lblCode.Text Then
                LV.Items(I).Selected = True
                LV.Items(I).Focused = True
                LV.Items(I).EnsureVisible()
                Exit For
            End If
        Next I
        Sviraj("STAVKA")
        ' Goes back to list mode only after a successful save. A failed validation returns earlier
        ' and keeps the panel open.
        Lock(False)
    End Sub

#End Region

End Class
