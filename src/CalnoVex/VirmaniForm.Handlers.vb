' Event handlers and helpers for a form that shows rows of dbo.tblVirmani in several tabbed
' ListViews and edits one row at a time in the panel PN. Each Populate method fills one list with
' the rows of a single Vrsta value. It raises MyStillLoading while it adds items, so the
' ItemChecked handlers do not write check states back during loading. Checking an item, or
' clicking column 0 to invert every item, writes the row's Ide column by ID; clicking any other
' column sorts that list through its own sorter object. Lock switches between list mode and the
' edit panel, and in edit mode cmdPrint saves and cmdExit returns to the lists instead of closing.
' LoadFields copies the row selected on the active tab into the text boxes, and Modify, Delete,
' Save and the print routines are shared by all the lists.
Imports System.Data.SqlClient
Imports DevExpress.XtraPrinting

Partial Public Class VirmaniForm
    Inherits Form

#Region "Form"
    Private Sub PopulateLVUgovoriOD()
        Dim MyCommand As SqlCommand
        Dim rs As SqlDataReader
        Dim Izlaz As String
        Dim LI As ListViewItem

        Cursor.Current = Cursors.WaitCursor
        ' Must be set before any item is added or checked: LVUgovoriOD_ItemChecked returns early
        ' while this flag is True, so building the list does not fire one UPDATE per row.
        MyStillLoading = True
        ' ORDER BY ID gives the list its starting order until a column header click re-sorts it.
        Izlaz = "SELECT * FROM dbo.tblVirmani WHERE Vrsta=3 ORDER BY ID"
        MyCommand = New SqlCommand(Izlaz, AppGetDB())
        MyCommand.CommandType = CommandType.Text
        rs = MyCommand.ExecuteReader()
        ' Only the command is disposed here; rows are still read from rs, which is closed only
        ' after the loop.
        MyCommand.Dispose()

        ' Clearing first makes repeated calls rebuild the list instead of appending duplicates.
        LVUgovoriOD.Items.Clear()
        Do While rs.Read
            LI = New ListViewItem
            LI.Text = rs.Item("ID")
            LI.SubItems.Add(NullToPrazno(rs.Item("Uplatio")))
            LI.SubItems.Add(NullToPrazno(rs.Item("Svrha")))
            LI.SubItems.Add(NullToPrazno(rs.Item("Primalac")))
            ' The amount is shown with two decimals, so a value of 1234.5 is displayed as 1,234.50
            ' under a culture that groups thousands with commas.
            LI.SubItems.Add(FormatNumber(NullToNula(rs.Item("Iznos")), 2))
            ' Zero in IDE leaves the box unchecked and any other value checks it, so a stored 2
            ' also displays as checked.
            If rs.Item("IDE") = 0 Then LI.Checked = False Else LI.Checked = True
            LVUgovoriOD.Items.Add(LI)
        Loop
        rs.Close()

        ' Preselecting the first row gives LoadFields a selection to read when this tab is active;
        ' an empty result leaves nothing selected.
        If LVUgovoriOD.Items.Count > 0 Then LVUgovoriOD.Items(0).Selected = True

        ' Cleared only after the list is complete and selected, so from here on every user check
        ' change is persisted.
        MyStillLoading = False
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Same rebuild as PopulateLVUgovoriOD, but for LVOstalo2 and the rows whose Vrsta is 4. The
    ''' same column layout and the same MyStillLoading guard apply, so LVOstalo2_ItemChecked stays
    ''' silent while items are added.
    ''' </summary>
    Private Sub PopulateLVOstalo2()
        Dim MyCommand As SqlCommand
        Dim rs As SqlDataReader
        Dim Izlaz As String
        Dim LI As ListViewItem

        Cursor.Current = Cursors.WaitCursor
        MyStillLoading = True
        ' Only Vrsta 4 rows belong to this tab; ordering by ID gives the initial order.
        Izlaz = "SELECT * FROM dbo.tblVirmani WHERE Vrsta=4 ORDER BY ID"
        MyCommand = New SqlCommand(Izlaz, AppGetDB())
        MyCommand.CommandType = CommandType.Text
        rs = MyCommand.ExecuteReader()
        MyCommand.Dispose()

        LVOstalo2.Items.Clear()
        Do While rs.Read
            LI = New ListViewItem
            LI.Text = rs.Item("ID")
            LI.SubItems.Add(NullToPrazno(rs.Item("Uplatio")))
            LI.SubItems.Add(NullToPrazno(rs.Item("Svrha")))
            LI.SubItems.Add(NullToPrazno(rs.Item("Primalac")))
            LI.SubItems.Add(FormatNumber(NullToNula(rs.Item("Iznos")), 2))
            ' IDE of 0 unchecks the item and any other value checks it.
            If rs.Item("IDE") = 0 Then LI.Checked = False Else LI.Checked = True
            LVOstalo2.Items.Add(LI)
        Loop
        rs.Close()

        If LVOstalo2.Items.Count > 0 Then LVOstalo2.Items(0).Selected = True

        MyStillLoading = False
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same rebuild for LVOstalo3, filtered to Vrsta 5, with the same column layout, loading flag
    ''' and first-row preselection.
    ''' </summary>
    Private Sub PopulateLVOstalo3()
        Dim MyCommand As SqlCommand
        Dim rs As SqlDataReader
        Dim Izlaz As String
        Dim LI As ListViewItem

        Cursor.Current = Cursors.WaitCursor
        MyStillLoading = True
        ' Only Vrsta 5 rows belong to this tab.
        Izlaz = "SELECT * FROM dbo.tblVirmani WHERE Vrsta=5 ORDER BY ID"
        MyCommand = New SqlCommand(Izlaz, AppGetDB())
        MyCommand.CommandType = CommandType.Text
        rs = MyCommand.ExecuteReader()
        MyCommand.Dispose()

        LVOstalo3.Items.Clear()
        Do While rs.Read
            LI = New ListViewItem
            LI.Text = rs.Item("ID")
            LI.SubItems.Add(NullToPrazno(rs.Item("Uplatio")))
            LI.SubItems.Add(NullToPrazno(rs.Item("Svrha")))
            LI.SubItems.Add(NullToPrazno(rs.Item("Primalac")))
            LI.SubItems.Add(FormatNumber(NullToNula(rs.Item("Iznos")), 2))
            If rs.Item("IDE") = 0 Then LI.Checked = False Else LI.Checked = True
            LVOstalo3.Items.Add(LI)
        Loop
        rs.Close()

        If LVOstalo3.Items.Count > 0 Then LVOstalo3.Items(0).Selected = True

        MyStillLoading = False
        Cursor.Current = Cursors.Default
    End Sub
#End Region
#Region "Pomocne"
    ''' <summary>
    ''' Switches the form between list mode (Ulaz False) and edit mode (Ulaz True). Edit mode hides
    ''' the tabs and the New, Modify and Delete buttons and shows PN. It also relabels cmdPrint and
    ''' cmdExit, which cmdPrint_Click and cmdExit_Click rely on by testing PN.Visible to decide
    ''' whether to print or save, and whether to close or cancel.
    ''' </summary>
    Private Sub Lock(Ulaz As Boolean)
        If Ulaz = False Then
            TabControl1.Visible = True
            PN.Location = New Point(11, 11)
            PN.Visible = False
            cmdNew.Visible = True
            cmdModify.Visible = True
            cmdDelete.Visible = True
            ' Captions are taken from JeziciStuff.LoadRes, with a different resource number for
            ' each mode, so the same two buttons read differently in list and edit mode.
            cmdPrint.Text = JeziciStuff.LoadRes(44, 0)
            cmdExit.Text = JeziciStuff.LoadRes(22, 0)
        Else
            TabControl1.Visible = False
            ' PN is placed at (12,12) in edit mode and (11,11) in list mode.
            PN.Location = New Point(12, 12)
            PN.Visible = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
            cmdPrint.Text = JeziciStuff.LoadRes(55, 0)
            cmdExit.Text = JeziciStuff.LoadRes(45, 0)
        End If
    End Sub
    ''' <summary>
    ''' Resets every edit field before a new entry is typed or a row is loaded. Iznos is reset to a
    ''' formatted zero rather than an empty string, so it matches the two-decimal form that
    ''' LoadFields writes.
    ''' </summary>
    Private Sub ClearFields()
        txtUplatio.Text = ""
        txtSvrha.Text = ""
        txtPrimalac.Text = ""
        txtMjesto.Text = ""
        txtDatum.Text = ""
        txtRac1.Text = ""
        txtRac2.Text = ""
        txtIznos.Text = FormatNumber(0, 2)
        txtHitno.Text = ""
        txtBPO.Text = ""
        txtVrstaUplate.Text = ""
        txtVrstaPrihoda.Text = ""
        txtOpcina.Text = ""
        txtBO.Text = ""
        txtPNB.Text = ""
        txtOdDat.Text = ""
        txtDoDat.Text = ""
    End Sub
    ''' <summary>
    ''' Loads the row selected in the list on the active tab into the edit fields. The tab index
    ''' picks the list: 0 LV, 1 LVPlace, 2 LVOstalo, 3 LVUgovoriOD, 4 LVOstalo2, 5 LVOstalo3. The
    ''' selected item's Text is used as the ID parameter.
    ''' </summary>
    Private Sub LoadFields()
        Dim MyCommand As SqlCommand
        Dim rs As SqlDataReader
        Dim Izlaz As String
        Dim IDX As Integer
        Dim IDValue As String

        ' While MyReadOnly is True nothing happens at all, not even clearing, so the fields keep
        ' whatever they last showed.
        If MyReadOnly = False Then
            ' Clearing first means that an early exit for a missing selection leaves blank fields,
            ' not the previous row's data.
            ClearFields()

            IDX = TabControl1.SelectedIndex
            Izlaz = ""
            IDValue = ""

            If IDX = 0 Then
                ' With nothing selected on the active tab the method stops here, after the fields
                ' have already been cleared.
                If LV.SelectedItems.Count = 0 Then Exit Sub
                Izlaz = "SELECT * FROM dbo.tblVirmani WHERE ID=@ID"
                IDValue = LV.SelectedItems(0).Text
            ElseIf IDX = 1 Then
                If LVPlace.SelectedItems.Count = 0 Then Exit Sub
                Izlaz = "SELECT * FROM dbo.tblVirmani WHERE ID=@ID"
                IDValue = LVPlace.SelectedItems(0).Text
            ElseIf IDX = 2 Then
                If LVOstalo.SelectedItems.Count = 0 Then Exit Sub
                Izlaz = "SELECT * FROM dbo.tblVirmani WHERE ID=@ID"
                IDValue = LVOstalo.SelectedItems(0).Text
            ElseIf IDX = 3 Then
                If LVUgovoriOD.SelectedItems.Count = 0 Then Exit Sub
                Izlaz = "SELECT * FROM dbo.tblVirmani WHERE ID=@ID"
                IDValue = LVUgovoriOD.SelectedItems(0).Text
            ElseIf IDX = 4 Then
                If LVOstalo2.SelectedItems.Count = 0 Then Exit Sub
                Izlaz = "SELECT * FROM dbo.tblVirmani WHERE ID=@ID"
                IDValue = LVOstalo2.SelectedItems(0).Text
            ElseIf IDX = 5 Then
                If LVOstalo3.SelectedItems.Count = 0 Then Exit Sub
                Izlaz = "SELECT * FROM dbo.tblVirmani WHERE ID=@ID"
                IDValue = LVOstalo3.SelectedItems(0).Text
            End If

            MyCommand = New SqlCommand(Izlaz, AppGetDB())
            MyCommand.CommandType = CommandType.Text
            ' The ID is passed as the item's text through a parameter rather than concatenated
            ' into the SQL.
            MyCommand.Parameters.AddWithValue("@ID", IDValue)
            rs = MyCommand.ExecuteReader
            ' As in the Populate methods, only the command is disposed; rs stays open until the
            ' loop below has finished.
            MyCommand.Dispose()


            ' Every matching row is copied into the same fields, so if more than one row came back
            ' the last one read would be what stays on screen.
            Do While rs.Read
                ' lblCode receives the row's ID here; cmdNew_Click writes -1 in its place for a
                ' blank entry.
                lblCode.Text = rs.Item("ID")
                txtUplatio.Text = NullToPrazno(rs.Item("Uplatio"))
                txtSvrha.Text = NullToPrazno(rs.Item("Svrha"))
                txtPrimalac.Text = NullToPrazno(rs.Item("Primalac"))
                txtMjesto.Text = NullToPrazno(rs.Item("Mjesto"))
                txtDatum.Text = NullToPrazno(rs.Item("Datum"))
                txtRac1.Text = NullToPrazno(rs.Item("Rac1"))
                txtRac2.Text = NullToPrazno(rs.Item("Rac2"))
                ' The amount is formatted to two decimals, the same as in the list columns and in
                ' ClearFields.
                txtIznos.Text = FormatNumber(NullToNula(rs.Item("Iznos")), 2)
                txtHitno.Text = NullToPrazno(rs.Item("Hitno"))
                txtBPO.Text = NullToPrazno(rs.Item("BPO"))
                txtVrstaUplate.Text = NullToPrazno(rs.Item("VrstaUplate"))
                txtVrstaPrihoda.Text = NullToPrazno(rs.Item("VrstaPrihoda"))
                txtOpcina.Text = NullToPrazno(rs.Item("Opcina"))
                txtBO.Text = NullToPrazno(rs.Item("BudOrg"))
                txtPNB.Text = NullToPrazno(rs.Item("PNB"))
                txtOdDat.Text = NullToPrazno(rs.Item("OdDat"))
                txtDoDat.Text = NullToPrazno(rs.Item("DoDat"))
            Loop
            rs.Close()
        End If
    End Sub
#End Region
#Region "Button"
    ''' <summary>
    ''' Delete acts on whatever Delete itself reads; the same routine is reached from the Delete key
    ''' in every list.
    ''' </summary>
    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        Delete()
    End Sub
    ''' <summary>
    ''' Modify is shared with the double-click and Enter handlers of all lists.
    ''' </summary>
    Private Sub cmdModify_Click(sender As Object, e As EventArgs) Handles cmdModify.Click
        Modify()
    End Sub
    ''' <summary>
    ''' Doubles as Cancel: while the edit panel is visible it only returns to list mode, and the
    ''' form closes only from list mode.
    ''' </summary>
    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        If PN.Visible = True Then
            Lock(False)
            Exit Sub
        End If

        ' Sviraj is called with "IZLAZ" just before the form closes.
        Sviraj("IZLAZ")
        Me.Close()
    End Sub
    ''' <summary>
    ''' Starts a blank entry: clears the fields, presets the place from the company's city and the
    ''' date from today, then switches to edit mode.
    ''' </summary>
    Private Sub cmdNew_Click(sender As Object, e As EventArgs) Handles cmdNew.Click
        ClearFields()
        txtMjesto.Text = SinglesStuff.MojaFirma.City
        ' Today's date is written as a short date string in the current regional format.
        txtDatum.Text = FormatDateTime(Now, vbShortDate)

        Lock(True)
        ' -1 stands in lblCode where LoadFields would put a real row ID, so the panel's contents
        ' are not tied to any existing row.
        lblCode.Text = "-1"
        txtUplatio.Focus()
    End Sub
    ''' <summary>
    ''' In list mode this prints, choosing Print2 when MojaFirma.OnLineFirma equals "V2" and Print
    ''' otherwise; while the edit panel is shown the same button saves instead.
    ''' </summary>
    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        If PN.Visible = False Then
            If SinglesStuff.MojaFirma.OnLineFirma = "V2" Then
                Print2()
            Else
                Print()
            End If
        Else
            Save()
        End If
    End Sub
#End Region
#Region "LV"
    ''' <summary>
    ''' Header click for LV. Column 0 inverts every item's check box and writes each new state to
    ''' Ide; any other column sorts the list through lvwColumnSorter.
    ''' </summary>
    Private Sub LV_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LV.ColumnClick
        Dim LL As Integer
        Dim I As Integer
        Dim monkey As Integer

        LL = e.Column
        ' Inversion example: boxes checked, unchecked, checked become unchecked, checked,
        ' unchecked, and Ide is written as 0, 1, 0 for those row IDs.
        If LL = 0 Then
            Dim IDE As Integer = 0
            For I = 0 To LV.Items.Count - 1
                Dim Izlaz As String
                Dim MyCommand As SqlCommand
                If LV.Items(I).Checked = True Then
                    ' MyStillLoading is not raised here, so each Checked change also fires
                    ' LV_ItemChecked, which sends its own UPDATE with the same value before the
                    ' explicit one below.
                    LV.Items(I).Checked = False : IDE = 0
                Else : LV.Items(I).Checked = True : IDE = 1
                End If
                Izlaz = "UPDATE dbo.tblVirmani SET Ide=@Ide WHERE ID=@ID"
                MyCommand = New SqlCommand(Izlaz, AppGetDB())
                MyCommand.CommandType = CommandType.Text
                MyCommand.Parameters.AddWithValue("@Ide", IDE)
                MyCommand.Parameters.AddWithValue("@ID", LV.Items(I).Text)
                monkey = MyCommand.ExecuteNonQuery
                MyCommand.Dispose()
            Next I
            Exit Sub
        Else
            If LV.Items.Count = 0 Then Exit Sub
            ' The Tag of the clicked column's subitem in the first row decides how lvwColumnSorter
            ' compares that column for all rows; an empty list has already exited above.
            lvwColumnSorter.SetType = LV.Items(0).SubItems(e.Column).Tag

            ' Toggle example: clicking column 2 once sorts it ascending, clicking it again
            ' switches it to descending, and then clicking column 3 starts that column ascending.
            If e.Column = lvwColumnSorter.SortColumn Then
                ' Reverse the current sort direction for this column.
                If lvwColumnSorter.Order = Windows.Forms.SortOrder.Descending Then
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

            ' After sorting, the new first row is selected and scrolled into view.
            If LV.Items.Count > 0 Then
                LV.Items(0).Selected = True
                LV.Items(0).EnsureVisible()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Double-click opens the selected row for editing; without a selection it does nothing.
    ''' </summary>
    Private Sub LV_DoubleClick(sender As Object, e As EventArgs) Handles LV.DoubleClick
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Modify()
    End Sub
    ''' <summary>
    ''' Persists one item's check state to the Ide column of the row whose ID is the item's text:
    ''' unchecked writes 0 and checked writes 1.
    ''' </summary>
    Private Sub LV_ItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles LV.ItemChecked
        Dim Izlaz As String
        Dim monkey As Integer
        Dim MyCommand As SqlCommand

        ' Skips the write while a Populate method is filling the list, since those check states
        ' came from the database in the first place.
        If MyStillLoading = True Then Exit Sub
        Dim IDE As Integer
        If e.Item.Checked = False Then IDE = 0 Else IDE = 1

        Izlaz = "UPDATE dbo.tblVirmani SET Ide=@Ide WHERE ID=@ID"
        MyCommand = New SqlCommand(Izlaz, AppGetDB())
        MyCommand.CommandType = CommandType.Text
        MyCommand.Parameters.AddWithValue("@Ide", IDE)
        MyCommand.Parameters.AddWithValue("@ID", e.Item.Text)
        monkey = MyCommand.ExecuteNonQuery
        MyCommand.Dispose()

    End Sub
    ''' <summary>
    ''' Enter edits and Delete removes the selected row; both require a selection, and other keys
    ''' are ignored.
    ''' </summary>
    Private Sub LV_KeyDown(sender As Object, e As KeyEventArgs) Handles LV.KeyDown
        If LV.SelectedItems.Count = 0 Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            Modify()
        ElseIf e.KeyCode = Keys.Delete Then
            Delete()
        End If
    End Sub
#End Region
#Region "LVPlace"
    ''' <summary>
    ''' Same header behaviour as LV_ColumnClick, applied to LVPlace with lvwColumnSorter2: column 0
    ''' inverts and writes every check box, and other columns sort.
    ''' </summary>
    Private Sub LVPlace_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LVPlace.ColumnClick
        Dim LL As Integer
        Dim I As Integer
        Dim monkey As Integer

        LL = e.Column
        If LL = 0 Then
            Dim IDE As Integer = 0
            For I = 0 To LVPlace.Items.Count - 1
                Dim Izlaz As String
                Dim MyCommand As SqlCommand
                If LVPlace.Items(I).Checked = True Then
                    ' Each assignment here also raises LVPlace_ItemChecked, because MyStillLoading
                    ' is not set during the inversion.
                    LVPlace.Items(I).Checked = False : IDE = 0
                Else : LVPlace.Items(I).Checked = True : IDE = 1
                End If
                Izlaz = "UPDATE dbo.tblVirmani SET Ide=@Ide WHERE ID=@ID"
                MyCommand = New SqlCommand(Izlaz, AppGetDB())
                MyCommand.CommandType = CommandType.Text
                MyCommand.Parameters.AddWithValue("@Ide", IDE)
                MyCommand.Parameters.AddWithValue("@ID", LVPlace.Items(I).Text)
                monkey = MyCommand.ExecuteNonQuery
                MyCommand.Dispose()
            Next I
            Exit Sub
        Else
            If LVPlace.Items.Count = 0 Then Exit Sub
            ' The first row's subitem Tag sets the comparison type for the clicked column.
            lvwColumnSorter2.SetType = LVPlace.Items(0).SubItems(e.Column).Tag

            ' Clicking the current sort column again reverses the order; any other column starts
            ' ascending.
            If e.Column = lvwColumnSorter2.SortColumn Then
                ' Reverse the current sort direction for this column.
                If lvwColumnSorter2.Order = Windows.Forms.SortOrder.Descending Then
                    lvwColumnSorter2.Order = Windows.Forms.SortOrder.Ascending
                Else
                    lvwColumnSorter2.Order = Windows.Forms.SortOrder.Descending
                End If
            Else
                ' Set the column number that is to be sorted; default to ascending.
                lvwColumnSorter2.SortColumn = e.Column
                lvwColumnSorter2.Order = Windows.Forms.SortOrder.Ascending
            End If

            ' Perform the sort with these new sort options.
            LVPlace.Sort()

            If LVPlace.Items.Count > 0 Then
                LVPlace.Items(0).Selected = True
                LVPlace.Items(0).EnsureVisible()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the selected LVPlace row through Modify.
    ''' </summary>
    Private Sub LVPlace_DoubleClick(sender As Object, e As EventArgs) Handles LVPlace.DoubleClick
        If LVPlace.SelectedItems.Count = 0 Then Exit Sub
        Modify()
    End Sub
    ''' <summary>
    ''' Writes LVPlace check changes to Ide by row ID, 1 for checked and 0 for unchecked, except
    ''' while MyStillLoading is True.
    ''' </summary>
    Private Sub LVPlace_ItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles LVPlace.ItemChecked
        Dim Izlaz As String
        Dim monkey As Integer
        Dim MyCommand As SqlCommand

        If MyStillLoading = True Then Exit Sub
        Dim IDE As Integer
        If e.Item.Checked = False Then IDE = 0 Else IDE = 1

        Izlaz = "UPDATE dbo.tblVirmani SET Ide=@Ide WHERE ID=@ID"
        MyCommand = New SqlCommand(Izlaz, AppGetDB())
        MyCommand.CommandType = CommandType.Text
        MyCommand.Parameters.AddWithValue("@Ide", IDE)
        MyCommand.Parameters.AddWithValue("@ID", e.Item.Text)
        monkey = MyCommand.ExecuteNonQuery
        MyCommand.Dispose()
    End Sub
    ''' <summary>
    ''' Enter calls Modify and Delete calls Delete, only when a row is selected.
    ''' </summary>
    Private Sub LVPlace_KeyDown(sender As Object, e As KeyEventArgs) Handles LVPlace.KeyDown
        If LVPlace.SelectedItems.Count = 0 Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            Modify()
        ElseIf e.KeyCode = Keys.Delete Then
            Delete()
        End If
    End Sub
#End Region
#Region "LVOstalo"
    ''' <summary>
    ''' Header click for LVOstalo, using lvwColumnSorter3: column 0 inverts and persists every check
    ''' box, and other columns sort ascending first and then flip on repeat clicks.
    ''' </summary>
    Private Sub LVOstalo_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LVOstalo.ColumnClick
        Dim LL As Integer
        Dim I As Integer
        Dim monkey As Integer

        LL = e.Column
        If LL = 0 Then
            Dim IDE As Integer = 0
            For I = 0 To LVOstalo.Items.Count - 1
                Dim Izlaz As String
                Dim MyCommand As SqlCommand
                If LVOstalo.Items(I).Checked = True Then
                    ' LVOstalo_ItemChecked also fires for each of these changes and writes the
                    ' same Ide value.
                    LVOstalo.Items(I).Checked = False : IDE = 0
                Else : LVOstalo.Items(I).Checked = True : IDE = 1
                End If
                Izlaz = "UPDATE dbo.tblVirmani SET Ide=@Ide WHERE ID=@ID"
                MyCommand = New SqlCommand(Izlaz, AppGetDB())
                MyCommand.CommandType = CommandType.Text
                MyCommand.Parameters.AddWithValue("@Ide", IDE)
                MyCommand.Parameters.AddWithValue("@ID", LVOstalo.Items(I).Text)
                monkey = MyCommand.ExecuteNonQuery
                MyCommand.Dispose()
            Next I
            Exit Sub
        Else
            If LVOstalo.Items.Count = 0 Then Exit Sub
            ' The comparison type for the clicked column comes from the first row's subitem Tag.
            lvwColumnSorter3.SetType = LVOstalo.Items(0).SubItems(e.Column).Tag

            If e.Column = lvwColumnSorter3.SortColumn Then
                ' Reverse the current sort direction for this column.
                If lvwColumnSorter3.Order = Windows.Forms.SortOrder.Descending Then
                    lvwColumnSorter3.Order = Windows.Forms.SortOrder.Ascending
                Else
                    lvwColumnSorter3.Order = Windows.Forms.SortOrder.Descending
                End If
            Else
                ' Set the column number that is to be sorted; default to ascending.
                lvwColumnSorter3.SortColumn = e.Column
                lvwColumnSorter3.Order = Windows.Forms.SortOrder.Ascending
            End If

            ' Perform the sort with these new sort options.
            LVOstalo.Sort()

            If LVOstalo.Items.Count > 0 Then
                LVOstalo.Items(0).Selected = True
                LVOstalo.Items(0).EnsureVisible()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Double-click edits the selected LVOstalo row.
    ''' </summary>
    Private Sub LVOstalo_DoubleClick(sender As Object, e As EventArgs) Handles LVOstalo.DoubleClick
        If LVOstalo.SelectedItems.Count = 0 Then Exit Sub
        Modify()
    End Sub
    ''' <summary>
    ''' Persists an LVOstalo check change as Ide 0 or 1 for the item's ID; the MyStillLoading guard
    ''' keeps loading from writing back.
    ''' </summary>
    Private Sub LVOstalo_ItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles LVOstalo.ItemChecked
        Dim Izlaz As String
        Dim monkey As Integer
        Dim MyCommand As SqlCommand

        If MyStillLoading = True Then Exit Sub
        Dim IDE As Integer
        If e.Item.Checked = False Then IDE = 0 Else IDE = 1

        Izlaz = "UPDATE dbo.tblVirmani SET Ide=@Ide WHERE ID=@ID"
        MyCommand = New SqlCommand(Izlaz, AppGetDB())
        MyCommand.CommandType = CommandType.Text
        MyCommand.Parameters.AddWithValue("@Ide", IDE)
        MyCommand.Parameters.AddWithValue("@ID", e.Item.Text)
        monkey = MyCommand.ExecuteNonQuery
        MyCommand.Dispose()
    End Sub
    ''' <summary>
    ''' Keyboard shortcuts for LVOstalo: Enter edits and Delete removes, only when a row is
    ''' selected.
    ''' </summary>
    Private Sub LVOstalo_KeyDown(sender As Object, e As KeyEventArgs) Handles LVOstalo.KeyDown
        If LVOstalo.SelectedItems.Count = 0 Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            Modify()
        ElseIf e.KeyCode = Keys.Delete Then
            Delete()
        End If
    End Sub
#End Region
#Region "LVUgovoriOD"
    ''' <summary>
    ''' Header click for LVUgovoriOD, using lvwColumnSorter4; the behaviour matches the other lists.
    ''' </summary>
    Private Sub LVUgovoriOD_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LVUgovoriOD.ColumnClick
        Dim LL As Integer
        Dim I As Integer
        Dim monkey As Integer

        LL = e.Column
        If LL = 0 Then
            Dim IDE As Integer = 0
            For I = 0 To LVUgovoriOD.Items.Count - 1
                Dim Izlaz As String
                Dim MyCommand As SqlCommand
                If LVUgovoriOD.Items(I).Checked = True Then
                    ' Because MyStillLoading is False here, LVUgovoriOD_ItemChecked runs for each
                    ' change as well.
                    LVUgovoriOD.Items(I).Checked = False : IDE = 0
                Else : LVUgovoriOD.Items(I).Checked = True : IDE = 1
                End If
                Izlaz = "UPDATE dbo.tblVirmani SET Ide=@Ide WHERE ID=@ID"
                MyCommand = New SqlCommand(Izlaz, AppGetDB())
                MyCommand.CommandType = CommandType.Text
                MyCommand.Parameters.AddWithValue("@Ide", IDE)
                MyCommand.Parameters.AddWithValue("@ID", LVUgovoriOD.Items(I).Text)
                monkey = MyCommand.ExecuteNonQuery
                MyCommand.Dispose()
            Next I
            Exit Sub
        Else
            If LVUgovoriOD.Items.Count = 0 Then Exit Sub
            ' The first row's subitem Tag drives how lvwColumnSorter4 compares the clicked column.
            lvwColumnSorter4.SetType = LVUgovoriOD.Items(0).SubItems(e.Column).Tag

            If e.Column = lvwColumnSorter4.SortColumn Then
                ' Reverse the current sort direction for this column.
                If lvwColumnSorter4.Order = Windows.Forms.SortOrder.Descending Then
                    lvwColumnSorter4.Order = Windows.Forms.SortOrder.Ascending
                Else
                    lvwColumnSorter4.Order = Windows.Forms.SortOrder.Descending
                End If
            Else
                ' Set the column number that is to be sorted; default to ascending.
                lvwColumnSorter4.SortColumn = e.Column
                lvwColumnSorter4.Order = Windows.Forms.SortOrder.Ascending
            End If

            ' Perform the sort with these new sort options.
            LVUgovoriOD.Sort()

            If LVUgovoriOD.Items.Count > 0 Then
                LVUgovoriOD.Items(0).Selected = True
                LVUgovoriOD.Items(0).EnsureVisible()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Double-click edits the selected LVUgovoriOD row.
    ''' </summary>
    Private Sub LVUgovoriOD_DoubleClick(sender As Object, e As EventArgs) Handles LVUgovoriOD.DoubleClick
        If LVUgovoriOD.SelectedItems.Count = 0 Then Exit Sub
        Modify()
    End Sub
    ''' <summary>
    ''' Saves an LVUgovoriOD check change to Ide; PopulateLVUgovoriOD sets MyStillLoading so the
    ''' rows it adds are not written back.
    ''' </summary>
    Private Sub LVUgovoriOD_ItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles LVUgovoriOD.ItemChecked
        Dim Izlaz As String
        Dim monkey As Integer
        Dim MyCommand As SqlCommand

        If MyStillLoading = True Then Exit Sub
        Dim IDE As Integer
        If e.Item.Checked = False Then IDE = 0 Else IDE = 1

        Izlaz = "UPDATE dbo.tblVirmani SET Ide=@Ide WHERE ID=@ID"
        MyCommand = New SqlCommand(Izlaz, AppGetDB())
        MyCommand.CommandType = CommandType.Text
        MyCommand.Parameters.AddWithValue("@Ide", IDE)
        MyCommand.Parameters.AddWithValue("@ID", e.Item.Text)
        monkey = MyCommand.ExecuteNonQuery
        MyCommand.Dispose()
    End Sub
    ''' <summary>
    ''' Enter edits and Delete removes the selected LVUgovoriOD row.
    ''' </summary>
    Private Sub LVUgovoriOD_KeyDown(sender As Object, e As KeyEventArgs) Handles LVUgovoriOD.KeyDown
        If LVUgovoriOD.SelectedItems.Count = 0 Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            Modify()
        ElseIf e.KeyCode = Keys.Delete Then
            Delete()
        End If
    End Sub
#End Region
#Region "LVOstalo2"
    ''' <summary>
    ''' Header click for LVOstalo2, using lvwColumnSorter5: column 0 inverts and persists every
    ''' check box, and other columns sort and flip direction on repeat clicks.
    ''' </summary>
    Private Sub LVOstalo2_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LVOstalo2.ColumnClick
        Dim LL As Integer
        Dim I As Integer
        Dim monkey As Integer

        LL = e.Column
        If LL = 0 Then
            Dim IDE As Integer = 0
            For I = 0 To LVOstalo2.Items.Count - 1
                Dim Izlaz As String
                Dim MyCommand As SqlCommand
                If LVOstalo2.Items(I).Checked = True Then
                    ' LVOstalo2_ItemChecked also fires for each of these changes.
                    LVOstalo2.Items(I).Checked = False : IDE = 0
                Else : LVOstalo2.Items(I).Checked = True : IDE = 1
                End If
                Izlaz = "UPDATE dbo.tblVirmani SET Ide=@Ide WHERE ID=@ID"
                MyCommand = New SqlCommand(Izlaz, AppGetDB())
                MyCommand.CommandType = CommandType.Text
                MyCommand.Parameters.AddWithValue("@Ide", IDE)
                MyCommand.Parameters.AddWithValue("@ID", LVOstalo2.Items(I).Text)
                monkey = MyCommand.ExecuteNonQuery
                MyCommand.Dispose()
            Next I
            Exit Sub
        Else
            If LVOstalo2.Items.Count = 0 Then Exit Sub
            ' The comparison type for the clicked column is taken from the first row's subitem
            ' Tag.
            lvwColumnSorter5.SetType = LVOstalo2.Items(0).SubItems(e.Column).Tag

            If e.Column = lvwColumnSorter5.SortColumn Then
                ' Reverse the current sort direction for this column.
                If lvwColumnSorter5.Order = Windows.Forms.SortOrder.Descending Then
                    lvwColumnSorter5.Order = Windows.Forms.SortOrder.Ascending
                Else
                    lvwColumnSorter5.Order = Windows.Forms.SortOrder.Descending
                End If
            Else
                ' Set the column number that is to be sorted; default to ascending.
                lvwColumnSorter5.SortColumn = e.Column
                lvwColumnSorter5.Order = Windows.Forms.SortOrder.Ascending
            End If

            ' Perform the sort with these new sort options.
            LVOstalo2.Sort()

            If LVOstalo2.Items.Count > 0 Then
                LVOstalo2.Items(0).Selected = True
                LVOstalo2.Items(0).EnsureVisible()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Double-click edits the selected LVOstalo2 row.
    ''' </summary>
    Private Sub LVOstalo2_DoubleClick(sender As Object, e As EventArgs) Handles LVOstalo2.DoubleClick
        If LVOstalo2.SelectedItems.Count = 0 Then Exit Sub
        Modify()
    End Sub
    ''' <summary>
    ''' Saves an LVOstalo2 check change to Ide as 0 or 1, skipped while PopulateLVOstalo2 is
    ''' loading.
    ''' </summary>
    Private Sub LVOstalo2_ItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles LVOstalo2.ItemChecked
        Dim Izlaz As String
        Dim monkey As Integer
        Dim MyCommand As SqlCommand

        If MyStillLoading = True Then Exit Sub
        Dim IDE As Integer
        If e.Item.Checked = False Then IDE = 0 Else IDE = 1

        Izlaz = "UPDATE dbo.tblVirmani SET Ide=@Ide WHERE ID=@ID"
        MyCommand = New SqlCommand(Izlaz, AppGetDB())
        MyCommand.CommandType = CommandType.Text
        MyCommand.Parameters.AddWithValue("@Ide", IDE)
        MyCommand.Parameters.AddWithValue("@ID", e.Item.Text)
        monkey = MyCommand.ExecuteNonQuery
        MyCommand.Dispose()
    End Sub
    ''' <summary>
    ''' Enter edits and Delete removes the selected LVOstalo2 row.
    ''' </summary>
    Private Sub LVOstalo2_KeyDown(sender As Object, e As KeyEventArgs) Handles LVOstalo2.KeyDown
        If LVOstalo2.SelectedItems.Count = 0 Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            Modify()
        ElseIf e.KeyCode = Keys.Delete Then
            Delete()
        End If
    End Sub
#End Region
End Class
