Imports System.Data
Imports System.Data.SqlClient

''' <summary>
''' The list of energy efficiency evaluations (tblEvaluacijaEfikasnost): non-residential buildings
''' (EF) and public lighting (JR). New, Modify and a double click open EvaluacijaEnergetskaSingle,
''' which refreshes this list and selects the saved row after a save.
''' </summary>
Public Class EvaluacijaEnergetska

    ''' <summary>
    ''' Stays True while the form loads so that PopulateLV exits early while the filters fill.
    ''' </summary>
    Dim MyLoading As Boolean = True
    ''' <summary>
    ''' Set only by UserRights. cmdNew_Click checks it as well, so a New request is refused even if
    ''' the hidden button were shown again.
    ''' </summary>
    Friend MyReadOnly As Boolean = False

    ''' <summary>
    ''' Stays Nothing during the first PopulateLV call from Load, so that call's last line leaves LV
    ''' with no sorter. Load installs the sorter right after, and every later refill restores it.
    ''' </summary>
    Private lvwColumnSorter As ListViewColumnSorter
    ''' <summary>
    ''' One shared pair of fonts for all rows. Delete tells a row linked to a tender by reading
    ''' Font.Bold, so bold must mean exactly that and nothing else.
    ''' </summary>
    Private ReadOnly FontBold As New Font("Tahoma", 8, FontStyle.Bold)
    Private ReadOnly FontRegular As New Font("Tahoma", 8, FontStyle.Regular)

    ''' <summary>
    ''' UserRights, Resursi and PopulateCBOProject all run while MyLoading is True, so the list
    ''' query runs only once, at the end, with all filters in their starting state.
    ''' </summary>
    Private Sub EvaluacijaEnergetska_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MyLoading = True
        UserRights()
        Resursi()
        PopulateCBOProject()
        MyLoading = False
        ' At this point lvwColumnSorter is still Nothing. PopulateLV's final line therefore
        ' assigns Nothing, and the next two lines install the real sorter.
        PopulateLV()
        lvwColumnSorter = New ListViewColumnSorter()
        LV.ListViewItemSorter = lvwColumnSorter
    End Sub

    ''' <summary>
    ''' Sizing runs in the constructor, before Load, so the filter boxes are placed from the widened
    ''' column widths before the first query fills the list.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        PostaviVelicinuForme()
    End Sub

    Private Sub PostaviVelicinuForme()
        Me.Width = Screen.PrimaryScreen.WorkingArea.Width - 40
        Me.Height = Screen.PrimaryScreen.WorkingArea.Height - 100
        Me.StartPosition = FormStartPosition.CenterScreen
        ' Extra width beyond the designer's 738 is shared among the columns when it exceeds 100.
        Dim Proshirenje As Integer = LV.Width - 738 - 40
        If Proshirenje > 100 Then
            Proshirenje = Proshirenje / LV.Columns.Count
            For Kolona As Integer = 0 To LV.Columns.Count - 1
                LV.Columns(Kolona).Width = LV.Columns(Kolona).Width + Proshirenje
            Next
        End If
        ' Each filter box sits above its column.
        cboProject.Location = New Point(ColumnHeader1.Width + 12, 12)
        cboProject.Size = New Size(ColumnHeader2.Width, 21)
        txtRBR.Location = New Point(cboProject.Right, 12)
        txtRBR.Size = New Size(ColumnHeader3.Width, 21)
        txtProtokol.Location = New Point(txtRBR.Right, 12)
        txtProtokol.Size = New Size(ColumnHeader4.Width, 21)
        txtNaziv.Location = New Point(txtProtokol.Right, 12)
        txtNaziv.Size = New Size(ColumnHeader5.Width, 21)
        txtPartner.Location = New Point(txtNaziv.Right, 12)
        txtPartner.Size = New Size(ColumnHeader6.Width, 21)
        txtGrad.Location = New Point(txtPartner.Right, 12)
        txtGrad.Size = New Size(ColumnHeader7.Width, 21)
        txtTip.Location = New Point(txtGrad.Right, 12)
        txtTip.Size = New Size(ColumnHeader8.Width, 21)
        txtRegija.Location = New Point(txtTip.Right, 12)
        txtRegija.Size = New Size(ColumnHeader9.Width, 21)
    End Sub

    ''' <summary>
    ''' The header order set here must match the order in which PopulateLV adds SubItems. Delete
    ''' reads SubItems(4) as the name, and Printaj reads SubItems(7) as the type.
    ''' </summary>
    Private Sub Resursi()
        Me.Text = "Energetska efikasnost"
        Me.CancelButton = cmdExit
        cmdNew.Text = LoadRes(41, 0)
        cmdModify.Text = LoadRes(42, 0)
        cmdExit.Text = LoadRes(22, 0)
        cmdPrint.Text = LoadRes(44, 0)

        ColumnHeader1.Text = "ID"
        ColumnHeader2.Text = LoadRes(53, -1)
        ColumnHeader3.Text = "Redni broj"
        ColumnHeader4.Text = "Broj Protokola"
        ColumnHeader5.Text = LoadRes(71, -1)
        ColumnHeader6.Text = "Aplikant"
        ColumnHeader7.Text = "Lokacija"
        ColumnHeader8.Text = "Tip"
        ColumnHeader9.Text = "Regija"
        ColumnHeader10.Text = "Bodovi"

        cbPreseseni.Text = "Prenešeni u tehničku bazu"
    End Sub

    ''' <summary>
    ''' Read-only hides New and sets MyReadOnly; Modify and Delete check MyReadOnly, Print stays.
    ''' </summary>
    Private Sub UserRights()
        '0=FULL, 1=READ ONLY
        If GetBRITENEXRight(BRITENEXRight.BRITENEX_Energetska) = BRITENEXAccess.Read_Only Then
            cmdNew.Visible = False
            MyReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' Friend so that EvaluacijaEnergetskaSingle can call it after a save. It also runs on every
    ''' filter change and after Delete, and each time it rebuilds the whole list from the database.
    ''' </summary>
    Friend Sub PopulateLV()
        If MyLoading Then Exit Sub
        Cursor.Current = Cursors.WaitCursor
        LV.BeginUpdate()
        LV.Items.Clear()
        ' The sorter is detached during the fill so rows are not re-sorted on each Add.
        ' Reattaching it at the end sorts the finished list by the current sort column.
        LV.ListViewItemSorter = Nothing
        Dim cmm As SqlCommand
        Dim dr As SqlDataReader
        Dim LvItem As ListViewItem
        Dim strSQL As String
        ' The score is the total of the part that fits the type: EF for buildings, JP for lighting.
        strSQL = "SELECT dbo.tblEvaluacijaEfikasnost.ID, dbo.tblEvaluacijaEfikasnost.TenderID, dbo.tblEvaluacijaEfikasnost.ProjectID, dbo.tblProjects.ProjectShortName, "
        strSQL &= " dbo.tblEvaluacijaEfikasnost.RedniBroj, dbo.tblEvaluacijaEfikasnost.Protokol, dbo.tblEvaluacijaEfikasnost.Naziv, "
        strSQL &= " dbo.tblPartners.PartnerName, dbo.tblGradovi.GradNaziv, dbo.tblEvaluacijaEfikasnost.TIP, dbo.tblGradovi.Regija, "
        ' The literal 'Nestambeni Objekti' must stay identical to the one Printaj compares against
        ' to pick the EF or JR report.
        strSQL &= " CASE WHEN dbo.tblEvaluacijaEfikasnost.TIP='Nestambeni Objekti' THEN dbo.tblEvaluacijaEfikasnost.EFU_BB ELSE dbo.tblEvaluacijaEfikasnost.JPU_BB END AS Bodovi "
        strSQL &= " FROM dbo.tblEvaluacijaEfikasnost INNER JOIN "
        strSQL &= " dbo.tblProjects ON dbo.tblEvaluacijaEfikasnost.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN "
        strSQL &= " dbo.tblGradovi ON dbo.tblEvaluacijaEfikasnost.LokacijaID = dbo.tblGradovi.GradID LEFT OUTER JOIN "
        strSQL &= " dbo.tblPartners ON dbo.tblEvaluacijaEfikasnost.PartnerID = dbo.tblPartners.PartnerID "
        ' Every branch writes a WHERE clause, so the filters below can always begin with AND.
        If cboProject.SelectedIndex <= 0 Then
            strSQL &= " WHERE 1=1 "
        Else
            strSQL &= " WHERE dbo.tblEvaluacijaEfikasnost.ProjectID=@ProjectID "
        End If
        If cbPreseseni.Checked Then
            ' A TenderID that is NULL or 0 counts as "not taken over", so this filter keeps only
            ' evaluations already moved into a tender.
            strSQL &= " AND ISNULL(dbo.tblEvaluacijaEfikasnost.TenderID,0)<>0 "
        End If
        If txtRBR.Text <> "" Then
            ' RedniBroj matches only as a prefix, while the other text filters match anywhere.
            ' Typing 12 finds 12 and 120 but not 312.
            strSQL &= " AND ISNULL(dbo.tblEvaluacijaEfikasnost.RedniBroj,N'') LIKE @RBR + N'%' "
        End If
        If txtProtokol.Text <> "" Then
            strSQL &= " AND ISNULL(dbo.tblEvaluacijaEfikasnost.Protokol,N'') LIKE N'%' + @Protokol + N'%' "
        End If
        If txtNaziv.Text <> "" Then
            strSQL &= " AND ISNULL(dbo.tblEvaluacijaEfikasnost.Naziv,N'') LIKE N'%' + @Naziv + N'%' "
        End If
        If txtPartner.Text <> "" Then
            strSQL &= " AND ISNULL(dbo.tblPartners.PartnerName,N'') LIKE N'%' + @Partner + N'%' "
        End If
        If txtGrad.Text <> "" Then
            strSQL &= " AND ISNULL(dbo.tblGradovi.GradNaziv,N'') LIKE N'%' + @Grad + N'%' "
        End If
        If txtTip.Text <> "" Then
            strSQL &= " AND ISNULL(dbo.tblEvaluacijaEfikasnost.TIP,N'') LIKE N'%' + @Tip + N'%' "
        End If
        If txtRegija.Text <> "" Then
            strSQL &= " AND ISNULL(dbo.tblGradovi.Regija,N'') LIKE N'%' + @Regija + N'%' "
        End If
        strSQL &= " ORDER BY dbo.tblEvaluacijaEfikasnost.ID "

        cmm = New SqlCommand(strSQL, AppGetDB) With {.CommandType = CommandType.Text}
        ' The condition mirrors the WHERE branch above, so @ProjectID exists exactly when the
        ' query refers to it.
        If cboProject.SelectedIndex > 0 Then cmm.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
        ' The text parameters are always added. The query text only references those whose boxes
        ' are non-empty.
        cmm.Parameters.AddWithValue("@RBR", txtRBR.Text)
        cmm.Parameters.AddWithValue("@Protokol", txtProtokol.Text)
        cmm.Parameters.AddWithValue("@Naziv", txtNaziv.Text)
        cmm.Parameters.AddWithValue("@Partner", txtPartner.Text)
        cmm.Parameters.AddWithValue("@Grad", txtGrad.Text)
        cmm.Parameters.AddWithValue("@Tip", txtTip.Text)
        cmm.Parameters.AddWithValue("@Regija", txtRegija.Text)
        dr = cmm.ExecuteReader()
        cmm.Dispose()

        Do While dr.Read
            LvItem = New ListViewItem()
            ' The ID text is the record key for Modify, Delete (through CInt) and Printaj. Column
            ' 0 is always sorted as a number.
            LvItem.Text = dr("ID")
            LvItem.SubItems.Add(NullToPrazno(dr("ProjectShortName")))
            LvItem.SubItems.Add(NullToPrazno(dr("RedniBroj")))
            LvItem.SubItems.Add(NullToPrazno(dr("Protokol")))
            LvItem.SubItems.Add(NullToPrazno(dr("Naziv")))
            LvItem.SubItems.Add(NullToPrazno(dr("PartnerName")))
            LvItem.SubItems.Add(NullToPrazno(dr("GradNaziv")))
            LvItem.SubItems.Add(NullToPrazno(dr("TIP")))
            LvItem.SubItems.Add(NullToPrazno(dr("Regija")))
            ' The "Broj" tag on the Bodovi cell tells the sorter to compare numerically. The other
            ' SubItems carry no tag.
            LvItem.SubItems.Add(FormatNumber(NullToNula(dr("Bodovi")), 2)).Tag = "Broj"
            ' Bold marks an evaluation taken over into a tender; Delete refuses those.
            If NullToNula(dr("TenderID")) <> 0 Then
                LvItem.Font = FontBold
            Else
                LvItem.Font = FontRegular
            End If
            ' A ticked cbSelect keeps every newly loaded row checked after each refill, so Printaj
            ' still sees all of them.
            If cbSelect.Checked Then LvItem.Checked = True
            LV.Items.Add(LvItem)
        Loop
        dr.Close()

        ' The first row is preselected so that Modify, Delete and Print have a target straight
        ' after a refill.
        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
        Cursor.Current = Cursors.Default
        LV.EndUpdate()
        LV.ListViewItemSorter = lvwColumnSorter
    End Sub

    Private Sub PopulateCBOProject()
        Dim cmm As SqlCommand
        Dim dr As SqlDataReader
        Dim objCBOItem As clsComboHolder

        cboProject.Items.Clear()
        ' Index 0 is the empty "all projects" entry.
        objCBOItem = New clsComboHolder
        objCBOItem.ID = "%"
        objCBOItem.Naziv = ""
        cboProject.Items.Add(objCBOItem)

        ' The project list comes from the ProjectsFilter procedure for the current user's ID.
        cmm = New SqlCommand("ProjectsFilter", AppGetDB) With {.CommandType = CommandType.StoredProcedure}
        cmm.Parameters.Add("@UserID", SqlDbType.Int).Value = CurrentUser.UserID
        dr = cmm.ExecuteReader()
        cmm.Dispose()
        Do While dr.Read
            objCBOItem = New clsComboHolder
            objCBOItem.ID = dr("ProjectID")
            objCBOItem.Naziv = NullToPrazno(dr("ProjectShortName"))
            cboProject.Items.Add(objCBOItem)
        Loop
        dr.Close()
        ' This fires SelectedIndexChanged and so Filter_Changed. During Load, PopulateLV returns
        ' at once because MyLoading is still True.
        cboProject.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Every keystroke in any filter box re-runs the database query.
    ''' </summary>
    Private Sub Filter_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles cboProject.SelectedIndexChanged, txtRBR.TextChanged, txtProtokol.TextChanged, txtNaziv.TextChanged, txtPartner.TextChanged, txtGrad.TextChanged, txtTip.TextChanged, txtRegija.TextChanged, cbPreseseni.CheckedChanged
        PopulateLV()
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        If MyReadOnly Then Exit Sub
        Try
            ' Closing the default instance first drops any record still open in it. Errors from
            ' the close are ignored so the new form always opens.
            EvaluacijaEnergetskaSingle.Close()
        Catch ex As Exception
        End Try
        ' Owner is set so that the single form can refresh this list after a save.
        EvaluacijaEnergetskaSingle.Owner = Me
        EvaluacijaEnergetskaSingle.MyID = -1 'nov record
        EvaluacijaEnergetskaSingle.Show()
        EvaluacijaEnergetskaSingle.BringToFront()
    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Printaj()
    End Sub

    ''' <summary>
    ''' The compare type is read from the first row's cell in the clicked column: "Broj" for Bodovi,
    ''' nothing for the text columns. On an empty list the previous type is kept.
    ''' </summary>
    Private Sub LV_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LV.ColumnClick
        If e.Column = 0 Then
            lvwColumnSorter.SetType = "Broj"
        ElseIf LV.Items.Count > 0 Then
            lvwColumnSorter.SetType = LV.Items(0).SubItems(e.Column).Tag
        End If
        ' Clicking the same column again reverses the order. Clicking a new column starts
        ' ascending, so two clicks on Bodovi give ascending, then descending.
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
        If LV.Items.Count > 0 Then
            LV.Items(0).Selected = True
            LV.Items(0).EnsureVisible()
        End If
    End Sub

    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Modify()
    End Sub

    ''' <summary>
    ''' Enter opens the selected row like a double click, and the Delete key deletes it.
    ''' </summary>
    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Modify()
        ElseIf e.KeyCode = Keys.Delete Then
            Delete()
        End If
    End Sub

    Private Sub Modify()
        If LV.SelectedItems.Count = 0 OrElse MyReadOnly Then Exit Sub
        Try
            EvaluacijaEnergetskaSingle.Close()
        Catch ex As Exception
        End Try
        EvaluacijaEnergetskaSingle.Owner = Me
        ' The selected row's ID text becomes the record the single form loads.
        EvaluacijaEnergetskaSingle.MyID = LV.SelectedItems(0).Text
        EvaluacijaEnergetskaSingle.Show()
        EvaluacijaEnergetskaSingle.BringToFront()
    End Sub

    Private Sub Delete()
        If LV.SelectedItems.Count = 0 OrElse MyReadOnly Then Exit Sub
        ' An evaluation taken over into a tender (bold) cannot be deleted.
        If LV.SelectedItems(0).Font.Bold Then
            MsgBox("Ova evaluacija je već pridružena Tenderu")
            Exit Sub
        End If
        ' ShowYesNo shows the row's name (SubItems(4)) and reports the answer through gYesNo,
        ' where 0 cancels.
        ShowYesNo(LoadRes(58, -1), LV.SelectedItems(0).SubItems(4).Text, LoadRes(17, -1))
        If gYesNo = 0 Then Exit Sub

        Dim cmm As New SqlCommand("DELETE FROM dbo.tblEvaluacijaEfikasnost WHERE ID=@ID", AppGetDB) With {.CommandType = CommandType.Text}
        cmm.Parameters.AddWithValue("@ID", CInt(LV.SelectedItems(0).Text))
        cmm.ExecuteNonQuery()
        cmm.Dispose()
        ' The selected item is read again after the DELETE but before the refill, while the row is
        ' still in the list.
        Log("Delete EvaluacijaEnergetska:" & LV.SelectedItems(0).Text)
        PopulateLV()
    End Sub

    ''' <summary>
    ''' Prints the checked rows, or the selected row when none is checked, through the evaluation
    ''' reports of OptionsForm: EF for non-residential buildings, JR for public lighting, chosen by
    ''' the type of the selected row.
    ''' </summary>
    Private Sub Printaj()
        ' A selected row is required even when rows are checked, because the sender ID and the
        ' report kind both come from it.
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Try
            OptionsForm.Close()
        Catch ex As Exception
        End Try

        Dim MyReportIDs As String = ""
        If LV.CheckedItems.Count = 0 Then
            MyReportIDs = LV.SelectedItems(0).Text
        Else
            ' Checked IDs are joined with commas. Checked rows 3, 7 and 12 give "3,7,12".
            For i As Integer = 0 To LV.CheckedItems.Count - 1
                If MyReportIDs = "" Then
                    MyReportIDs = LV.CheckedItems(i).Text
                Else
                    MyReportIDs = MyReportIDs & "," & LV.CheckedItems(i).Text
                End If
            Next
        End If

        OptionsForm.Owner = Me
        OptionsForm.SetPosiljalac("EvaluacijaEfikasnostSingle", LV.SelectedItems(0).Text)
        OptionsForm.MyPrijenos = MyReportIDs
        ' SubItems(7) is the TIP column. Anything other than Nestambeni Objekti, empty included,
        ' gets the JR report.
        If LV.SelectedItems(0).SubItems(7).Text = "Nestambeni Objekti" Then
            OptionsForm.MyVrsta = "EF"
        Else
            OptionsForm.MyVrsta = "JR"
        End If
        OptionsForm.Show()
        OptionsForm.BringToFront()
    End Sub

    ''' <summary>
    ''' Ticking or unticking sets every current row. PopulateLV applies the ticked state to rows it
    ''' loads later.
    ''' </summary>
    Private Sub cbSelect_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbSelect.CheckedChanged
        For i As Integer = 0 To LV.Items.Count - 1
            LV.Items(i).Checked = cbSelect.Checked
        Next
    End Sub

    ''' <summary>
    ''' The shared fonts live as long as the form, since every row refers to one of them until then.
    ''' </summary>
    Private Sub EvaluacijaEnergetska_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Disposed
        FontBold.Dispose()
        FontRegular.Dispose()
    End Sub
End Class
