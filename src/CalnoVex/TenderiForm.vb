Imports System.Data.SqlClient

''' <summary>
''' The list of tenders (contracts with suppliers, tblTenderi) with filters above the columns.
''' New, Modify and a double click open TenderSingleForm for one tender; Delete removes a tender
''' that no ledger row points to.
''' </summary>
Public Class TenderiForm

    ''' <summary>
    ''' Set only by UserRights. cmdNew_Click and Delete check it, so the Delete key on the list is
    ''' also blocked for read-only users, not just the hidden buttons.
    ''' </summary>
    Private MyReadOnly As Boolean = False
    ''' <summary>
    ''' Starts True so that change events raised while Load fills the filter combos are ignored by
    ''' PopulateLV. It is cleared only after all three combos are filled, just before the single
    ''' explicit PopulateLV call in Load.
    ''' </summary>
    Private MyLoading As Boolean = True
    ''' <summary>
    ''' Detached by PopulateLV while rows are added and reattached afterwards, so the list is sorted
    ''' once by the column and order last chosen in LV_ColumnClick.
    ''' </summary>
    Private lvwColumnSorter As ListViewColumnSorter

    Private Sub TenderiForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions and rights are set before the combos fill. The list is filled last, once every
        ' filter control holds its starting value.
        MyLoading = True
        Resursi()
        UserRights()
        PopulateCBOProject()
        PopulateCBOGrad()
        PopulateCBOPartner()
        MyLoading = False
        ' At this first fill the sorter does not exist yet, so PopulateLV reattaches Nothing.
        ' Sorting starts only with the assignment two lines below.
        PopulateLV()
        lvwColumnSorter = New ListViewColumnSorter
        LV.ListViewItemSorter = lvwColumnSorter
    End Sub

    Sub New()
        InitializeComponent()
        PostaviVelicinuForme()
    End Sub

    ''' <summary>
    ''' Widens the form to the screen, gives the notes column what the others leave and sets each
    ''' filter box over its column.
    ''' </summary>
    Private Sub PostaviVelicinuForme()
        ' The form follows the primary screen's working area. For example, a working area 1920 ×
        ' 1040 gives a form 1880 × 940, centred.
        Me.Width = Screen.PrimaryScreen.WorkingArea.Width - 40
        Me.Height = Screen.PrimaryScreen.WorkingArea.Height - 100
        Me.StartPosition = FormStartPosition.CenterScreen

        ' The notes column gets the list width less 940 pixels, but never less than 100. An LV
        ' 1500 wide gives 560. An LV 1000 wide gives 60, which is raised to 100.
        Dim Dummy As Integer = LV.Width - 900 - 40
        If Dummy < 100 Then Dummy = 100
        ColumnHeader8.Width = Dummy

        ' The filter boxes form one row at y 12, each starting at the right edge of the previous
        ' one and as wide as its column. The row is shifted by the ID column width plus 12, so no
        ' filter sits over the ID column. For example, an ID column 60 wide puts cboProject at x
        ' 72.
        cboProject.Location = New Point(ColumnHeader1.Width + 12, 12)
        cboProject.Size = New Size(ColumnHeader2.Width, 21)
        txtCode.Location = New Point(cboProject.Right, 12)
        txtCode.Size = New Size(ColumnHeader3.Width, 21)
        txtNazivEng.Location = New Point(txtCode.Right, 12)
        txtNazivEng.Size = New Size(ColumnHeader4.Width, 21)
        txtNazivLoc.Location = New Point(txtNazivEng.Right, 12)
        txtNazivLoc.Size = New Size(ColumnHeader5.Width, 21)
        cboGrad.Location = New Point(txtNazivLoc.Right, 12)
        cboGrad.Size = New Size(ColumnHeader6.Width, 21)
        cboPartner.Location = New Point(cboGrad.Right, 12)
        cboPartner.Size = New Size(ColumnHeader7.Width, 21)
    End Sub

    Private Sub OvaForma_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            CallHelp(319, Me)
        End If
    End Sub

    Private Sub Resursi()
        Me.Text = LoadRes(120, -1)
        Me.CancelButton = cmdExit

        cmdNew.Text = LoadRes(41, 0)
        cmdModify.Text = LoadRes(42, 0)
        cmdDelete.Text = LoadRes(43, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)

        ColumnHeader1.Text = LoadRes(118, -1)
        ColumnHeader2.Text = LoadRes(53, -1)
        ColumnHeader3.Text = "WB Code"
        ColumnHeader4.Text = LoadRes(71, -1) & " (English)"
        ColumnHeader5.Text = LoadRes(71, -1) & " (Local)"
        ColumnHeader6.Text = LoadRes(73, -1)
        ColumnHeader7.Text = LoadRes(147, -1)
        ColumnHeader8.Text = LoadRes(161, -1)
    End Sub

    Private Sub UserRights()
        ' TE = 1 is read only: the list and print stay, the rest goes.
        If CurrentUser.TE = 1 Then
            cmdNew.Visible = False
            cmdDelete.Visible = False
            MyReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' An empty filter sends "%". Combos send their display text for an exact match; the text boxes
    ''' match anywhere in the field.
    ''' </summary>
    Friend Sub PopulateLV()
        ' Keeps Load's own combo filling and the initial control values from running the query
        ' early.
        If MyLoading Then Exit Sub

        Cursor.Current = Cursors.WaitCursor
        ' BeginUpdate and the detached sorter let the whole result be added without a repaint or a
        ' re-sort on every Add.
        LV.BeginUpdate()
        LV.Items.Clear()
        LV.ListViewItemSorter = Nothing

        Dim MyCmd As New SqlCommand("UgovoriLV", AppGetDB)
        MyCmd.CommandType = CommandType.StoredProcedure
        ' The combos send their Text, so the blank first item (Naziv "") and an empty box both
        ' become "%". Text boxes are wrapped: typing "A1" sends "%A1%".
        MyCmd.Parameters.Add("@Project", SqlDbType.NVarChar, 64).Value = If(cboProject.Text = "", "%", cboProject.Text)
        MyCmd.Parameters.Add("@Grad", SqlDbType.NVarChar, 64).Value = If(cboGrad.Text = "", "%", cboGrad.Text)
        MyCmd.Parameters.Add("@Partner", SqlDbType.NVarChar, 64).Value = If(cboPartner.Text = "", "%", cboPartner.Text)
        MyCmd.Parameters.Add("@Code", SqlDbType.NVarChar, 64).Value = If(txtCode.Text = "", "%", "%" & txtCode.Text & "%")
        MyCmd.Parameters.Add("@NazivEng", SqlDbType.NVarChar, 64).Value = If(txtNazivEng.Text = "", "%", "%" & txtNazivEng.Text & "%")
        MyCmd.Parameters.Add("@NazivLoc", SqlDbType.NVarChar, 64).Value = If(txtNazivLoc.Text = "", "%", "%" & txtNazivLoc.Text & "%")

        ' The reader runs on the connection from AppGetDB and is closed before any other command
        ' is issued on it.
        Dim DR As SqlDataReader = MyCmd.ExecuteReader
        MyCmd.Dispose()
        Dim MyLVI As ListViewItem
        Do While DR.Read
            MyLVI = New ListViewItem
            ' The item text is the TenderID. Modify and Delete convert it back with CInt.
            MyLVI.Text = CStr(DR.Item("TenderID"))
            ' Sub-item order follows the columns. SubItems(0) is the item text, so Delete's
            ' SubItems(4) is NazivLoc. No Tag is set on these sub-items, and LV_ColumnClick reads
            ' that Tag.
            MyLVI.SubItems.Add(NullToPrazno(DR.Item("ProjectShortName")))
            MyLVI.SubItems.Add(NullToPrazno(DR.Item("WBCode")))
            MyLVI.SubItems.Add(NullToPrazno(DR.Item("NazivEng")))
            MyLVI.SubItems.Add(NullToPrazno(DR.Item("NazivLoc")))
            MyLVI.SubItems.Add(NullToPrazno(DR.Item("GradNaziv")))
            MyLVI.SubItems.Add(NullToPrazno(DR.Item("PartnerName")))
            MyLVI.SubItems.Add(NullToPrazno(DR.Item("Zabiljeske")))
            LV.Items.Add(MyLVI)
        Loop
        DR.Close()

        ' Selecting the first row after every refilter gives Enter, Delete and Modify a target
        ' without a click.
        If LV.Items.Count > 0 Then LV.Items.Item(0).Selected = True
        LV.EndUpdate()
        ' Reattaching the sorter re-sorts the new rows by the current column and order.
        LV.ListViewItemSorter = lvwColumnSorter
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub PopulateCBOProject()
        ' Each filter combo starts with a blank item whose ID is "%". PopulateLV reads only the
        ' combo Text, so choosing this item clears the filter.
        cboProject.Items.Clear()
        Dim MyCBOItem As New clsComboHolder
        MyCBOItem.ID = "%"
        MyCBOItem.Naziv = ""
        cboProject.Items.Add(MyCBOItem)

        Dim MyCmd As New SqlCommand("SELECT * FROM dbo.tblProjects ORDER BY ProjectShortName", AppGetDB)
        MyCmd.CommandType = CommandType.Text
        Dim DR As SqlDataReader = MyCmd.ExecuteReader
        MyCmd.Dispose()
        Do While DR.Read()
            MyCBOItem = New clsComboHolder
            ' The ID is kept on the item, but the filter sends the display name, not this ID.
            MyCBOItem.ID = CStr(DR.Item("ProjectID"))
            MyCBOItem.Naziv = NullToPrazno(DR.Item("ProjectShortName"))
            cboProject.Items.Add(MyCBOItem)
        Loop
        DR.Close()
    End Sub

    Private Sub PopulateCBOGrad()
        cboGrad.Items.Clear()
        Dim MyCBOItem As New clsComboHolder
        MyCBOItem.ID = "%"
        MyCBOItem.Naziv = ""
        cboGrad.Items.Add(MyCBOItem)

        Dim MyCmd As New SqlCommand("SELECT * FROM dbo.tblGradovi ORDER BY GradNaziv", AppGetDB)
        MyCmd.CommandType = CommandType.Text
        Dim DR As SqlDataReader = MyCmd.ExecuteReader
        MyCmd.Dispose()
        Do While DR.Read()
            MyCBOItem = New clsComboHolder
            ' Same pattern as the project combo: a blank "%" item first, then the cities ordered
            ' by name.
            MyCBOItem.ID = CStr(DR.Item("GradID"))
            MyCBOItem.Naziv = NullToPrazno(DR.Item("GradNaziv"))
            cboGrad.Items.Add(MyCBOItem)
        Loop
        DR.Close()
    End Sub

    Private Sub PopulateCBOPartner()
        cboPartner.Items.Clear()
        Dim MyCBOItem As New clsComboHolder
        MyCBOItem.ID = "%"
        MyCBOItem.Naziv = ""
        cboPartner.Items.Add(MyCBOItem)

        Dim MyCmd As New SqlCommand("SELECT * FROM dbo.tblPartners ORDER BY PartnerName", AppGetDB)
        MyCmd.CommandType = CommandType.Text
        Dim DR As SqlDataReader = MyCmd.ExecuteReader
        MyCmd.Dispose()
        Do While DR.Read()
            MyCBOItem = New clsComboHolder
            ' Same pattern for partners. The selected partner name, not PartnerID, is what
            ' PopulateLV sends.
            MyCBOItem.ID = CStr(DR.Item("PartnerID"))
            MyCBOItem.Naziv = NullToPrazno(DR.Item("PartnerName"))
            cboPartner.Items.Add(MyCBOItem)
        Loop
        DR.Close()
    End Sub

    ''' <summary>
    ''' Every filter change queries the database again. In the text boxes this happens on each
    ''' keystroke.
    ''' </summary>
    Private Sub cboProject_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboProject.SelectedIndexChanged
        PopulateLV()
    End Sub

    Private Sub cboGrad_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboGrad.SelectedIndexChanged
        PopulateLV()
    End Sub

    Private Sub cboPartner_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboPartner.SelectedIndexChanged
        PopulateLV()
    End Sub

    Private Sub txtCode_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtCode.TextChanged
        PopulateLV()
    End Sub

    Private Sub txtNazivEng_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtNazivEng.TextChanged
        PopulateLV()
    End Sub

    Private Sub txtNazivLoc_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtNazivLoc.TextChanged
        PopulateLV()
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        If MyReadOnly Then Exit Sub
        Try
            ' Any open instance of the default TenderSingleForm is closed first, so the next
            ' access creates a fresh form for the new ID. A failure to close is ignored.
            TenderSingleForm.Close()
        Catch ex As Exception
        End Try
        ' ID 0 is a tender not yet saved.
        TenderSingleForm.Owner = Me
        TenderSingleForm.SetID(0)
        TenderSingleForm.SetPosiljalac("Tenderi")
        TenderSingleForm.Show()
        TenderSingleForm.BringToFront()
    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Delete()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Printaj()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        ' A double click on empty space, with no row selected, does nothing.
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Modify()
    End Sub

    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        ' Enter opens the selected tender and Delete removes it. Both need a selected row.
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Modify()
        ElseIf e.KeyCode = Keys.Delete Then
            Delete()
        End If
    End Sub

    Private Sub LV_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LV.ColumnClick
        ' The ID column always sorts as "Broj". Other columns take their type from the Tag of that
        ' column in the first row, and when the list is empty the previous type is kept.
        If e.Column = 0 Then
            lvwColumnSorter.SetType = "Broj"
        ElseIf LV.Items.Count > 0 Then
            lvwColumnSorter.SetType = CStr(LV.Items(0).SubItems(e.Column).Tag)
        End If
        ' Clicking the same column flips the order. A new column starts ascending. For example,
        ' two clicks on the partner column give A to Z, then Z to A.
        If e.Column = lvwColumnSorter.SortColumn Then
            If (lvwColumnSorter.Order = Windows.Forms.SortOrder.Descending) Then
                lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending
            Else
                lvwColumnSorter.Order = Windows.Forms.SortOrder.Descending
            End If
        Else
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending
        End If
        LV.Sort()
        ' After sorting, the first row is selected and scrolled into view.
        If LV.Items.Count > 0 Then
            LV.Items(0).Selected = True
            LV.Items(0).EnsureVisible()
        End If
    End Sub

    ''' <summary>
    ''' TenderSingleForm opens read-only by itself for TE = 1, so Modify is open to every user.
    ''' </summary>
    Private Sub Modify()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Try
            TenderSingleForm.Close()
        Catch ex As Exception
        End Try
        TenderSingleForm.Owner = Me
        ' The selected item's text is the TenderID, passed on so the single form loads that
        ' tender.
        TenderSingleForm.SetID(CInt(LV.SelectedItems(0).Text))
        TenderSingleForm.SetPosiljalac("Tenderi")
        TenderSingleForm.Show()
        TenderSingleForm.BringToFront()
    End Sub

    ''' <summary>
    ''' Deletion is refused while ledger rows point to the tender; otherwise the user confirms.
    ''' </summary>
    Private Sub Delete()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        ' The selection check comes first, so with nothing selected a read-only user also just
        ' returns.
        If MyReadOnly Then Exit Sub

        Dim s As String = ""
        ' ProvjeraBrisanja returns False when tblGkMaster has a row whose UgovorID equals this
        ' TenderID. Each blocking table adds a line to s, which then lists the reasons in the
        ' warning.
        If ProvjeraBrisanja("dbo.tblGkMaster", "UgovorID", LV.SelectedItems(0).Text) = False Then s = s & " - tblGkMaster" & vbCrLf
        If s <> "" Then
            WarningMessage(LoadRes(263) & ":" & vbCrLf & s & vbCrLf & LoadRes(264))
            Exit Sub
        End If

        ' The confirmation shows the TenderID and the local name (SubItems(4)). The delete below
        ' runs only when ShowYesNo leaves gYesNo non-zero.
        ShowYesNo(LoadRes(58), LV.SelectedItems(0).Text & " " & LV.SelectedItems(0).SubItems(4).Text, LoadRes(17))
        If gYesNo = 0 Then Exit Sub

        ' The delete is keyed only by TenderID, read from the selection that is still in place.
        Dim cm As New SqlCommand("DELETE FROM dbo.tblTenderi WHERE TenderID=@TenderID", AppGetDB)
        cm.CommandType = CommandType.Text
        cm.Parameters.Add("@TenderID", SqlDbType.Int).Value = CInt(LV.SelectedItems(0).Text)
        cm.ExecuteNonQuery()
        cm.Dispose()
        ' The log entry reads the selection before PopulateLV clears and refills the list.
        Log("Delete Tender:" & LV.SelectedItems(0).Text)
        PopulateLV()
    End Sub

    Private Sub Printaj()
        Dim MyReport As rptx_LVPrint
        Dim printTool As DevExpress.XtraReports.UI.ReportPrintTool

        ' The report takes the list as shown, so it prints the current filter and sort order under
        ' the form's title.
        MyReport = New rptx_LVPrint(Me.Text, LV)
        printTool = New DevExpress.XtraReports.UI.ReportPrintTool(MyReport, False)
        printTool.ShowRibbonPreview()
    End Sub
End Class
