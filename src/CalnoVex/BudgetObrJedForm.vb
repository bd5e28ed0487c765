Imports System.Data.SqlClient

''' <summary>
''' Budget by cost centre (tblBudgetObrJed): for the selected project one row per cost centre and
''' funding source, with the amount in KM and in the source's currency. The rows themselves are
''' made by DYNAMIC_OBRJED_IZVORI when cost centres or sources are saved, so here they are only
''' changed.
''' </summary>
Public Class BudgetObrJedForm
    ''' <summary>
    ''' True when the user may only look. UserRights sets it, and Lock, Modify and Save read it, so
    ''' the edit button stays hidden and editing stops even through double-click or Enter.
    ''' </summary>
    Dim MyReadOnly As Boolean = False

    Private Sub BudgetObrJedForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lock(False) runs before UserRights, while MyReadOnly is still False, so it shows
        ' cmdModify. UserRights then hides it for a read-only user, and later Lock(False) calls
        ' keep it hidden.
        Lock(False)
        Resursi()
        UserRights()
        PopulateLB()
        PopulateLV()
    End Sub

    Private Sub Resursi()
        Me.Text = LoadRes(176, -1) & " - " & LoadRes(540, -1)
        Me.CancelButton = cmdExit

        cmdModify.Text = LoadRes(42, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)

        ColumnHeader1.Text = " "
        ColumnHeader2.Text = LoadRes(53, -1)
        ColumnHeader3.Text = " "
        ColumnHeader4.Text = LoadRes(540, -1)
        ColumnHeader5.Text = LoadRes(93, -1)
        ColumnHeader6.Text = LoadRes(240, -1)
        ColumnHeader7.Text = LoadRes(295, -1) & " KM"
        ColumnHeader8.Text = LoadRes(295, -1) & " (" & LoadRes(946, -1) & ")"

        lblProject.Text = LoadRes(53, -1) & ":"
        lblObrJed.Text = LoadRes(540, -1) & ":"
        lblIzvor.Text = LoadRes(93, -1) & ":"
        lblValuta.Text = LoadRes(240, -1) & ":"
        lblIznosKM.Text = LoadRes(295, -1) & " KM:"
        lblIznosVal.Text = LoadRes(295, -1) & " (" & LoadRes(946, -1) & "):"
    End Sub

    Private Sub UserRights()
        ' CurrentUser.FI equal to 1 makes the form read-only; any other value leaves editing on.
        If CurrentUser.FI = 1 Then
            MyReadOnly = True
            cmdModify.Visible = False
        End If
    End Sub

    Private Sub PopulateLB()
        ' ProjectsFilter returns the projects for the current user. LB holds the project ID as
        ' item text and the short name in its first subitem, which LoadFields reads back.
        Dim cmd As New SqlCommand("ProjectsFilter", AppGetDB())
        cmd.CommandType = CommandType.StoredProcedure
        cmd.Parameters.Add("@UserID", SqlDbType.Int).Value = CurrentUser.UserID
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        LB.Items.Clear()
        Do While dr.Read()
            Dim LI As New ListViewItem
            LI.Text = CStr(dr("ProjectID"))
            LI.SubItems.Add(NullToPrazno(dr("ProjectShortName")))
            LB.Items.Add(LI)
        Loop
        dr.Close()

        ' The selection fires LB_SelectedIndexChanged, which fills LV; the PopulateLV call in Load
        ' then fills it again. With no projects LV is cleared.
        If LB.Items.Count > 0 Then LB.Items(0).Selected = True
    End Sub

    Private Sub PopulateLV()
        Dim sSQL As String
        ' Without a selected project the list is emptied. This also happens while LB moves its
        ' selection, because the old item is deselected before the new one is selected.
        If LB.SelectedItems.Count = 0 Then
            LV.Items.Clear()
            Exit Sub
        End If

        ' The inner joins keep only rows whose cost centre and funding source exist. Ordering by
        ' their IDs keeps the rows of one cost centre together.
        sSQL = "SELECT dbo.tblBudgetObrJed.ID, dbo.tblObrJedinice.ObrJedEng, dbo.tblObrJedinice.ObrJedLoc, dbo.tblIzvori.IzvorNazivEng, dbo.tblIzvori.IzvorNazivLoc, "
        sSQL &= "dbo.tblBudgetObrJed.Valuta, dbo.tblBudgetObrJed.IznosKM, dbo.tblBudgetObrJed.IznosVal "
        sSQL &= "FROM dbo.tblBudgetObrJed INNER JOIN dbo.tblObrJedinice ON dbo.tblBudgetObrJed.ObrJedID = dbo.tblObrJedinice.ObrJedID "
        sSQL &= "INNER JOIN dbo.tblIzvori ON dbo.tblBudgetObrJed.IzvorID = dbo.tblIzvori.IzvorID "
        sSQL &= "WHERE dbo.tblBudgetObrJed.ProjectID=@ProjectID "
        sSQL &= "ORDER BY dbo.tblBudgetObrJed.ObrJedID, dbo.tblBudgetObrJed.IzvorID"
        Dim cmd As New SqlCommand(sSQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        ' The project ID is the selected LB item's text.
        cmd.Parameters.Add("@ProjectID", SqlDbType.Int).Value = CInt(LB.SelectedItems(0).Text)
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        LV.Items.Clear()
        Do While dr.Read()
            Dim LI As New ListViewItem
            ' LV rows keep the budget row ID as item text, and Save finds the edited row again by
            ' it. Subitems 1 and 2 are the cost centre and source names, which LoadFields copies
            ' to the edit panel.
            LI.Text = CStr(dr("ID"))
            If CurrentUser.Language = "English" Then
                LI.SubItems.Add(NullToPrazno(dr("ObrJedEng")))
                LI.SubItems.Add(NullToPrazno(dr("IzvorNazivEng")))
            Else
                LI.SubItems.Add(NullToPrazno(dr("ObrJedLoc")))
                LI.SubItems.Add(NullToPrazno(dr("IzvorNazivLoc")))
            End If
            LI.SubItems.Add(NullToPrazno(dr("Valuta")))
            LI.SubItems.Add(FormatNumber(NullToNula(dr("IznosKM")), 2))
            LI.SubItems.Add(FormatNumber(NullToNula(dr("IznosVal")), 2))
            LV.Items.Add(LI)
        Loop
        dr.Close()

        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
    End Sub

    Private Sub LB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB.SelectedIndexChanged
        PopulateLV()
    End Sub

    Private Sub LV_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Modify()
    End Sub

    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Enter Then Modify()
    End Sub

    ''' <summary>
    ''' Ulaz False shows the project and budget lists. True hides them and shows the edit panel PN
    ''' at the top left, and renames cmdPrint and cmdExit, because in that state cmdPrint_Click
    ''' saves and cmdExit_Click returns to the lists.
    ''' </summary>
    Private Sub Lock(ByVal Ulaz As Boolean)
        If Ulaz = False Then
            PN.Visible = False
            LB.Visible = True : LV.Visible = True
            cmdModify.Visible = Not MyReadOnly
            cmdPrint.Text = LoadRes(44, 0)
            cmdExit.Text = LoadRes(22, 0)
        Else
            LB.Visible = False : LV.Visible = False
            PN.Location = New System.Drawing.Point(12, 12)
            PN.Visible = True
            cmdModify.Visible = False
            cmdPrint.Text = LoadRes(55, 0)
            cmdExit.Text = LoadRes(45, 0)
        End If
    End Sub

    Private Sub ClearFields()
        lbnProject.Text = ""
        lbnObrJed.Text = ""
        lbnIzvor.Text = ""
        lbnValuta.Text = ""
        txtIznosKM.Text = ""
        txtIznosVal.Text = ""
    End Sub

    ''' <summary>
    ''' The fields are cleared first, so with no selection or no matching row the panel stays empty.
    ''' </summary>
    Private Sub LoadFields()
        ClearFields()
        If LV.SelectedItems.Count = 0 Then Exit Sub

        ' The amounts and currency are read fresh from the table. The project, cost centre and
        ' source names come from the list rows, because tblBudgetObrJed holds them only as IDs.
        Dim cmd As New SqlCommand("SELECT * FROM dbo.tblBudgetObrJed WHERE ID=@ID", AppGetDB())
        cmd.CommandType = CommandType.Text
        cmd.Parameters.Add("@ID", SqlDbType.Int).Value = CInt(LV.SelectedItems(0).Text)
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        Do While dr.Read()
            lblCode.Text = CStr(dr("ID"))
            lbnValuta.Text = NullToPrazno(dr("Valuta"))
            txtIznosKM.Text = FormatNumber(NullToNula(dr("IznosKM")), 2)
            txtIznosVal.Text = FormatNumber(NullToNula(dr("IznosVal")), 2)
        Loop
        dr.Close()

        lbnProject.Text = LB.SelectedItems(0).SubItems(1).Text
        lbnObrJed.Text = LV.SelectedItems(0).SubItems(1).Text
        lbnIzvor.Text = LV.SelectedItems(0).SubItems(2).Text
    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' One button serves two states: with PN hidden it prints the list, and with PN shown it
        ' saves.
        If PN.Visible = False Then
            Print()
        Else
            Save()
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' While editing, Exit leaves the panel without saving and keeps the form open.
        If PN.Visible Then
            Lock(False)
            Exit Sub
        End If
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    Private Sub Save()
        Dim cmd As SqlCommand
        Dim par As SqlParameter
        Dim sMSG As String = ""
        Dim currid As Integer
        Dim i As Integer

        ' The read-only check is repeated here because Save is reached through cmdPrint_Click
        ' whenever PN is visible.
        If MyReadOnly Then Exit Sub
        ' Each empty amount adds its label to the message, and any missing field shows the message
        ' and stops the save.
        If txtIznosKM.Text = "" Then sMSG &= MM(lblIznosKM.Text)
        If txtIznosVal.Text = "" Then sMSG &= MM(lblIznosVal.Text)
        If sMSG <> "" Then
            MsgBox(MME(sMSG))
            Exit Sub
        End If

        ' BudgetObrJedModify gets only the row ID, taken from lblCode as set by LoadFields, and
        ' the two amounts. CDbl parses the amount text in the current culture.
        cmd = New SqlCommand("BudgetObrJedModify", AppGetDB())
        cmd.CommandType = CommandType.StoredProcedure

        par = New SqlParameter("@ID", SqlDbType.Int)
        par.Value = lblCode.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@IznosKM", SqlDbType.Float)
        par.Value = CDbl(txtIznosKM.Text)
        cmd.Parameters.Add(par)

        par = New SqlParameter("@IznosVal", SqlDbType.Float)
        par.Value = CDbl(txtIznosVal.Text)
        cmd.Parameters.Add(par)

        cmd.ExecuteNonQuery()
        cmd.Dispose()
        ' The ID is kept before PopulateLV, which rebuilds the rows and selects the first one. The
        ' loop then selects, focuses and scrolls to the edited row.
        currid = CInt(lblCode.Text)
        Log("Save Cost Centre Budget:" & lblCode.Text & "-" & txtIznosKM.Text)

        PopulateLV()
        For i = 0 To LV.Items.Count - 1
            If CInt(LV.Items(i).Text) = currid Then
                LV.Items(i).Selected = True
                LV.Items(i).Focused = True
                LV.Items(i).EnsureVisible()
                Exit For
            End If
        Next

        Sviraj("STAVKA")
        ' Lock(False) comes last and brings back the lists with the edited row in view.
        Lock(False)
    End Sub

    ''' <summary>
    ''' Modify refuses a read-only user or an empty selection, then switches to the panel, loads the
    ''' row and puts the cursor on the KM amount.
    ''' </summary>
    Private Sub Modify()
        If MyReadOnly Then Exit Sub
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Lock(True)
        LoadFields()
        txtIznosKM.Focus()
    End Sub

    Private Sub Print()
        Dim MyReport As DevExpress.XtraReports.UI.XtraReport
        Dim printTool As DevExpress.XtraReports.UI.ReportPrintTool

        ' The report prints LV as shown, titled with the form caption.
        MyReport = New rptx_LVPrint(Me.Text, LV)
        printTool = New DevExpress.XtraReports.UI.ReportPrintTool(MyReport, False)
        printTool.ShowRibbonPreview()
    End Sub

End Class
