' Lists the rows of tblEvaluacija2 with their project, partner and city in a sortable, checkable
' list, under a row of filter boxes placed over the columns. Load checks rights, sets captions and
' fills the project combo while MyLoading holds off PopulateLV, then loads the list once. After
' that, every filter box, the project combo and cbPreseseni rebuild the parameterised query and
' reload the list. Rows with a nonzero TenderID are drawn bold, and Delete refuses them. Adding
' and editing go through the EvaluacijaSingle2 form, and printing goes through OptionsForm, keyed
' by the EvID held in each row's Text.
Imports System.Data
Imports System.Data.SqlClient
Public Class Evaluacija2

    ''' <summary>
    ''' Starts True so that events raised during setup do not query early. These include the
    ''' SelectedIndexChanged raised when PopulateCBOProject sets SelectedIndex = 0. Load clears it
    ''' before its own PopulateLV call.
    ''' </summary>
    Dim MyLoading As Boolean = True
    ''' <summary>
    ''' Set by UserRights. Modify and Delete exit at once while it is True, but printing is still
    ''' allowed.
    ''' </summary>
    Friend MyReadOnly As Boolean = False

    ''' <summary>
    ''' Created in Load only after the first PopulateLV, so that call reattaches Nothing at its end;
    ''' Load then assigns the real sorter.
    ''' </summary>
    Private lvwColumnSorter As ListViewColumnSorter
    ''' <summary>
    ''' Every row shares these two fonts, and the form disposes them in Evaluacija2_Disposed. Delete
    ''' reads Font.Bold to tell whether a row has a nonzero TenderID.
    ''' </summary>
    Private ReadOnly FontBold As New Font("Tahoma", 8, FontStyle.Bold)
    Private ReadOnly FontRegular As New Font("Tahoma", 8, FontStyle.Regular)

    ''' <summary>
    ''' The order matters: the project combo must hold its placeholder at index 0 before PopulateLV
    ''' reads cboProject.SelectedIndex.
    ''' </summary>
    Private Sub EvaluacijaForm2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MyLoading = True
        UserRights()
        Resursi()
        PopulateCBOProject()
        MyLoading = False
        ' Called directly because the combo's change event fired while MyLoading was still True
        ' and was ignored.
        PopulateLV()
        ' Create an instance of a ColumnHeader sorter and assign it 
        ' to the ListView control.
        lvwColumnSorter = New ListViewColumnSorter()
        LV.ListViewItemSorter = lvwColumnSorter

    End Sub

    ''' <summary>
    ''' Sizing runs in the constructor, so the column widths and filter box positions are fixed
    ''' before Load fills the list.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        PostaviVelicinuForme()

    End Sub
    ''' <summary>
    ''' Sizes the form to the screen's working area and shares any spare list width among the
    ''' columns. It then lines each filter box up above its column. Each box's x is 12 plus the
    ''' widths of all columns to its left, its width equals its column, and its y and height are 12
    ''' and 21. No box sits over ColumnHeader1 or ColumnHeader10. Reordering or resizing columns
    ''' means updating these sums together.
    ''' </summary>
    Private Sub PostaviVelicinuForme()
        Me.Width = Screen.PrimaryScreen.WorkingArea.Width - 40
        Me.Height = Screen.PrimaryScreen.WorkingArea.Height - 100
        Me.StartPosition = FormStartPosition.CenterScreen
        ' The spare width is whatever LV.Width has beyond 738 + 40 at this point.
        Dim Proshirenje As Integer = LV.Width - 738 - 40
        ' Gains of 100 pixels or less are left unspread.
        If Proshirenje > 100 Then
            ' "/" yields a Double that is rounded when stored back into the Integer. For example,
            ' a list 1200 wide gives 1200 - 778 = 422, and over 12 columns 422 / 12 = 35.17 stores
            ' as 35 per column.
            Proshirenje = Proshirenje / LV.Columns.Count
            For Kolona As Integer = 0 To LV.Columns.Count - 1
                LV.Columns(Kolona).Width = LV.Columns(Kolona).Width + Proshirenje
            Next
        End If
        cboProject.Location = New Point(ColumnHeader1.Width + 12, 12)
        cboProject.Size = New Size(ColumnHeader2.Width, 21)
        txtRBR.Location = New Point(ColumnHeader1.Width + ColumnHeader2.Width + 12, 12)
        txtRBR.Size = New Size(ColumnHeader3.Width, 21)
        txtProtokol.Location = New Point(ColumnHeader1.Width + ColumnHeader2.Width + ColumnHeader3.Width + 12, 12)
        txtProtokol.Size = New Size(ColumnHeader4.Width, 21)
        txtNaziv.Location = New Point(ColumnHeader1.Width + ColumnHeader2.Width + ColumnHeader3.Width + ColumnHeader4.Width + 12, 12)
        txtNaziv.Size = New Size(ColumnHeader5.Width, 21)
        txtPartner.Location = New Point(ColumnHeader1.Width + ColumnHeader2.Width + ColumnHeader3.Width + ColumnHeader4.Width + ColumnHeader5.Width + 12, 12)
        txtPartner.Size = New Size(ColumnHeader6.Width, 21)
        txtGrad.Location = New Point(ColumnHeader1.Width + ColumnHeader2.Width + ColumnHeader3.Width + ColumnHeader4.Width + ColumnHeader5.Width + ColumnHeader6.Width + 12, 12)
        txtGrad.Size = New Size(ColumnHeader7.Width, 21)
        txtTip.Location = New Point(ColumnHeader1.Width + ColumnHeader2.Width + ColumnHeader3.Width + ColumnHeader4.Width + ColumnHeader5.Width + ColumnHeader6.Width + ColumnHeader7.Width + 12, 12)
        txtTip.Size = New Size(ColumnHeader8.Width, 21)
        txtKategorija.Location = New Point(ColumnHeader1.Width + ColumnHeader2.Width + ColumnHeader3.Width + ColumnHeader4.Width + ColumnHeader5.Width + ColumnHeader6.Width + ColumnHeader7.Width + ColumnHeader8.Width + 12, 12)
        txtKategorija.Size = New Size(ColumnHeader9.Width, 21)
        txtStatus.Location = New Point(ColumnHeader1.Width + ColumnHeader2.Width + ColumnHeader3.Width + ColumnHeader4.Width + ColumnHeader5.Width + ColumnHeader6.Width + ColumnHeader7.Width + ColumnHeader8.Width + ColumnHeader9.Width + 12, 12)
        txtStatus.Size = New Size(ColumnHeader9A.Width, 21)
        txtRegija.Location = New Point(ColumnHeader1.Width + ColumnHeader2.Width + ColumnHeader3.Width + ColumnHeader4.Width + ColumnHeader5.Width + ColumnHeader6.Width + ColumnHeader7.Width + ColumnHeader8.Width + ColumnHeader9.Width + ColumnHeader9A.Width + 12, 12)
        txtRegija.Size = New Size(ColumnHeader9B.Width, 21)


    End Sub
    ''' <summary>
    ''' Some captions come from LoadRes with the numbers shown, and the rest are fixed text.
    ''' </summary>
    Private Sub Resursi()
        Me.Text = "Evaluacije II"
        ' Esc on the form now acts as a click on cmdExit.
        Me.CancelButton = cmdExit
        cmdNew.Text = LoadRes(41, 0)
        cmdModify.Text = LoadRes(42, 0)
        cmdExit.Text = LoadRes(22, 0)
        cmdPrint.Text = LoadRes(44, 0)

        ColumnHeader1.Text = "ID"
        ColumnHeader2.Text = LoadRes(53, -1)
        ColumnHeader3.Text = "Broj Registra"
        ColumnHeader4.Text = "Broj Protokola"
        ColumnHeader5.Text = LoadRes(71, -1)
        ColumnHeader6.Text = "Aplikant"
        ColumnHeader7.Text = "Lokacija"
        ColumnHeader8.Text = "Tip Projekta"
        ColumnHeader9.Text = "Kategorija Korisnika"
        ColumnHeader9A.Text = "Status"
        ColumnHeader9B.Text = "Regija"
        ColumnHeader10.Text = "Rang"

        cbPreseseni.Text = "Prenešeni u tehničku bazu"
    End Sub

    ''' <summary>
    ''' Only the value 1 changes anything. cmdModify stays visible, but Modify and Delete check
    ''' MyReadOnly.
    ''' </summary>
    Private Sub UserRights()
        '0=FULL, 1=READ ONLY
        If GetBRITENEXRight(BRITENEXRight.BRITENEX_Evaluacija2) = 1 Then
            cmdNew.Visible = False
            MyReadOnly = True
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the whole list from the database using the current state of every filter control.
    ''' The INNER JOIN drops rows whose ProjectID has no match in tblProjects. The LEFT JOINs keep
    ''' rows without a city or partner, and those columns come back null.
    ''' </summary>
    Friend Sub PopulateLV()
        If MyLoading Then Exit Sub
        Cursor.Current = Cursors.WaitCursor
        LV.BeginUpdate()
        LV.Items.Clear()
        ' The sorter is detached while items are added and put back at the end.
        LV.ListViewItemSorter = Nothing
        Dim cmm As SqlCommand
        Dim dr As SqlDataReader
        Dim LvItem As ListViewItem
        Dim strSQL As String = ""
        strSQL = "SELECT dbo.tblEvaluacija2.EvID, dbo.tblEvaluacija2.TenderID, dbo.tblEvaluacija2.ProjectID, dbo.tblProjects.ProjectShortName, dbo.tblEvaluacija2.RedniBroj, dbo.tblEvaluacija2.BrojProtokola, dbo.tblEvaluacija2.Naziv,  "
        strSQL = strSQL & " dbo.tblPartners.PartnerName, dbo.tblGradovi.GradNaziv, dbo.tblEvaluacija2.Tip, dbo.tblEvaluacija2.Kategorija, "
        strSQL = strSQL & " dbo.tblEvaluacija2.TT, dbo.tblEvaluacija2.Status, dbo.tblGradovi.Regija "
        strSQL = strSQL & " FROM dbo.tblEvaluacija2 INNER JOIN "
        strSQL = strSQL & " dbo.tblProjects ON dbo.tblEvaluacija2.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN "
        strSQL = strSQL & " dbo.tblGradovi ON dbo.tblEvaluacija2.LokacijaID = dbo.tblGradovi.GradID LEFT OUTER JOIN "
        strSQL = strSQL & " dbo.tblPartners ON dbo.tblEvaluacija2.PartnerID = dbo.tblPartners.PartnerID "
        ' Index 0 is the placeholder item, meaning all projects. Each branch always writes a WHERE
        ' clause, so every later filter can start with AND. With no project chosen and the box
        ' unchecked, the -99999 test is the WHERE. ISNULL turns a null TenderID into 0, so such
        ' rows pass. With the box checked, only rows whose TenderID is neither null nor 0 remain.
        If cboProject.SelectedIndex = 0 Then
            If cbPreseseni.Checked Then
                strSQL = strSQL & " WHERE ISNULL(dbo.tblEvaluacija2.TenderID,0)<>0 "
            Else
                strSQL = strSQL & " WHERE ISNULL(dbo.tblEvaluacija2.TenderID,0)<>-99999 "
            End If
        Else
            strSQL = strSQL & " WHERE dbo.tblEvaluacija2.ProjectID=@ProjectID "
            If cbPreseseni.Checked Then
                strSQL = strSQL & " AND ISNULL(dbo.tblEvaluacija2.TenderID,0)<>0 "
            End If
        End If

        ' The register number matches as a prefix: "12" finds "123" but not "512". The other boxes
        ' match anywhere in the text. ISNULL turns null columns into an empty string, which never
        ' matches a non-empty pattern. Characters such as % or _ typed into a box act as LIKE
        ' wildcards, because the value becomes part of the pattern.
        If txtRBR.Text <> "" Then
            strSQL = strSQL & " AND ISNULL(dbo.tblEvaluacija2.RedniBroj,N'') LIKE @RBR + N'%' "
        End If
        If txtProtokol.Text <> "" Then
            strSQL = strSQL & " AND ISNULL(dbo.tblEvaluacija2.BrojProtokola,N'') LIKE N'%' + @Protokol + N'%' "
        End If
        If txtNaziv.Text <> "" Then
            strSQL = strSQL & " AND ISNULL(dbo.tblEvaluacija2.Naziv,N'') LIKE N'%' + @Naziv + N'%' "
        End If
        If txtPartner.Text <> "" Then
            strSQL = strSQL & " AND ISNULL(dbo.tblPartners.PartnerName,N'') LIKE N'%' + @Partner + N'%' "
        End If
        If txtGrad.Text <> "" Then
            strSQL = strSQL & " AND ISNULL(dbo.tblGradovi.GradNaziv,N'') LIKE N'%' + @Grad + N'%' "
        End If
        If txtTip.Text <> "" Then
            strSQL = strSQL & " AND ISNULL(dbo.tblEvaluacija2.Tip,N'') LIKE N'%' + @Tip + N'%' "
        End If

        If txtKategorija.Text <> "" Then
            strSQL = strSQL & " AND ISNULL(dbo.tblEvaluacija2.Kategorija,N'') LIKE N'%' + @Kategorija + N'%' "
        End If

        If txtStatus.Text <> "" Then
            strSQL = strSQL & " AND ISNULL(dbo.tblEvaluacija2.Status,N'') LIKE N'%' + @Status + N'%' "
        End If

        If txtRegija.Text <> "" Then
            strSQL = strSQL & " AND ISNULL(dbo.tblGradovi.Regija,N'') LIKE N'%' + @Regija + N'%' "
        End If


        cmm = New SqlCommand(strSQL, AppGetDB) With {.CommandType = CommandType.Text}
        ' @ProjectID is added only when the SQL uses it. The nine filter parameters are always
        ' added, and those whose clause was not appended go unreferenced.
        If cboProject.SelectedIndex <> 0 Then cmm.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
        cmm.Parameters.AddWithValue("@RBR", txtRBR.Text)
        cmm.Parameters.AddWithValue("@Protokol", txtProtokol.Text)
        cmm.Parameters.AddWithValue("@Naziv", txtNaziv.Text)
        cmm.Parameters.AddWithValue("@Partner", txtPartner.Text)
        cmm.Parameters.AddWithValue("@Grad", txtGrad.Text)
        cmm.Parameters.AddWithValue("@Tip", txtTip.Text)
        cmm.Parameters.AddWithValue("@Kategorija", txtKategorija.Text)
        cmm.Parameters.AddWithValue("@Status", txtStatus.Text)
        cmm.Parameters.AddWithValue("@Regija", txtRegija.Text)
        dr = cmm.ExecuteReader()
        cmm.Dispose()

        Do While dr.Read
            LvItem = New ListViewItem()
            ' The EvID kept in Text is what Modify, Delete and Printaj read back to identify the
            ' record.
            LvItem.Text = dr("EvID")
            LvItem.SubItems.Add(NullToPrazno(dr("ProjectShortName")))
            LvItem.SubItems.Add(NullToPrazno(dr("RedniBroj")))
            LvItem.SubItems.Add(NullToPrazno(dr("BrojProtokola")))
            LvItem.SubItems.Add(NullToPrazno(dr("Naziv")))
            LvItem.SubItems.Add(NullToPrazno(dr("PartnerName")))
            LvItem.SubItems.Add(NullToPrazno(dr("GradNaziv")))
            LvItem.SubItems.Add(NullToPrazno(dr("Tip")))
            LvItem.SubItems.Add(NullToPrazno(dr("Kategorija")))
            LvItem.SubItems.Add(NullToPrazno(dr("Status")))
            LvItem.SubItems.Add(NullToPrazno(dr("Regija")))
            ' TT lands in column 11, under ColumnHeader10, with two decimals. Its "Broj" Tag is
            ' the only subitem tag, and LV_ColumnClick passes it to the sorter's SetType.
            LvItem.SubItems.Add(FormatNumber(NullToNula(dr("TT")), 2)).Tag = "Broj"
            ' A null TenderID counts as 0 and gives a regular row.
            If NullToNula(dr("TenderID")) <> 0 Then
                LvItem.Font = FontBold
            Else
                LvItem.Font = FontRegular
            End If

            ' Rows reloaded while cbSelect is ticked arrive already checked, matching what
            ' cbSelect_CheckedChanged did to the earlier rows.
            If cbSelect.Checked Then LvItem.Checked = True
            LV.Items.Add(LvItem)
        Loop
        dr.Close()

        ' Selecting the top row gives Modify and Printaj a selection to work from right after a
        ' reload.
        If LV.Items.Count > 0 Then
            LV.Items(0).Selected = True
        End If
        Cursor.Current = Cursors.Default
        LV.EndUpdate()
        LV.ListViewItemSorter = lvwColumnSorter
    End Sub

    ''' <summary>
    ''' Index 0 is a placeholder with ID "%" and an empty name, and PopulateLV recognises it by its
    ''' index, not its ID. The remaining items come from the ProjectsFilter procedure for the
    ''' current user. Setting SelectedIndex at the end raises the change event, which MyLoading
    ''' suppresses during Load.
    ''' </summary>
    Private Sub PopulateCBOProject()
        Dim cmm As SqlCommand
        Dim dr As SqlDataReader
        Dim par1 As SqlParameter
        Dim objCBOItem As clsComboHolder

        cboProject.Items.Clear()
        objCBOItem = New clsComboHolder
        objCBOItem.ID = "%"
        objCBOItem.Naziv = ""
        cboProject.Items.Add(objCBOItem)

        cmm = New SqlCommand("ProjectsFilter", AppGetDB) With {.CommandType = CommandType.StoredProcedure}
        par1 = New SqlParameter("@UserID", SqlDbType.Int)
        par1.Value = CurrentUser.UserID
        cmm.Parameters.Add(par1)

        dr = cmm.ExecuteReader()
        cmm.Dispose()


        Do While dr.Read
            objCBOItem = New clsComboHolder
            objCBOItem.ID = dr("ProjectID")
            objCBOItem.Naziv = NullToPrazno(dr("ProjectShortName"))
            cboProject.Items.Add(objCBOItem)
        Loop
        dr.Close()
        cboProject.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Each keystroke in any filter box, and each combo change, reruns the full query.
    ''' </summary>
    Private Sub cboProject_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboProject.SelectedIndexChanged
        PopulateLV()
    End Sub

    Private Sub txtRBR_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtRBR.TextChanged
        PopulateLV()
    End Sub

    Private Sub txtProtokol_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtProtokol.TextChanged
        PopulateLV()
    End Sub

    Private Sub txtNaziv_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtNaziv.TextChanged
        PopulateLV()
    End Sub

    Private Sub txtPartner_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtPartner.TextChanged
        PopulateLV()
    End Sub
    Private Sub txtGrad_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtGrad.TextChanged
        PopulateLV()
    End Sub
    Private Sub txtTip_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtTip.TextChanged
        PopulateLV()
    End Sub
    Private Sub txtKategorija_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtKategorija.TextChanged
        PopulateLV()
    End Sub
    Private Sub txtStatus_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtStatus.TextChanged
        PopulateLV()
    End Sub
    Private Sub txtRegija_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtRegija.TextChanged
        PopulateLV()
    End Sub


    ''' <summary>
    ''' Closing any open EvaluacijaSingle2 first means the next reference creates a fresh default
    ''' instance, and any error from Close is ignored. MyID -1 is the value this form passes for a
    ''' new record.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click

        Try
            EvaluacijaSingle2.Close()
        Catch ex As Exception

        End Try
        EvaluacijaSingle2.Owner = Me
        EvaluacijaSingle2.MyID = -1 'nov record
        EvaluacijaSingle2.Show()
        EvaluacijaSingle2.BringToFront()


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
    ''' Column 0 holds the item Text, which has no Tag, so it is given "Broj" directly. Other
    ''' columns take the Tag of the first row's subitem, which is "Broj" for TT and Nothing
    ''' elsewhere. With an empty list, SetType keeps its previous value. Clicking the same column
    ''' again flips the order, and a new column starts ascending.
    ''' </summary>
    Private Sub LV_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles LV.ColumnClick

        If e.Column = 0 Then
            lvwColumnSorter.SetType = "Broj"
        ElseIf LV.Items.Count > 0 Then
            lvwColumnSorter.SetType = LV.Items(0).SubItems(e.Column).Tag
        End If
        ' Determine whether the column is the same as the last column clicked.
        If e.Column = lvwColumnSorter.SortColumn Then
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

    Private Sub LV_DoubleClick(sender As Object, e As System.EventArgs) Handles LV.DoubleClick
        ' A double-click with nothing selected does nothing.
        If LV.SelectedItems.Count = 0 Then Exit Sub

        Modify()
    End Sub

    Private Sub LV_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        ' Enter opens the selected row and Delete removes it, but only when a row is selected.
        If LV.SelectedItems.Count = 0 Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            Modify()
            Exit Sub
        End If
        If e.KeyCode = Keys.Delete Then
            Delete()
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Refused when nothing is selected or in read-only mode. Otherwise it recreates
    ''' EvaluacijaSingle2 exactly as cmdNew does, but passes the selected row's EvID string as MyID.
    ''' </summary>
    Private Sub Modify()
        If LV.SelectedItems.Count = 0 OrElse MyReadOnly Then Exit Sub
        Try
            EvaluacijaSingle2.Close()
        Catch ex As Exception

        End Try
        EvaluacijaSingle2.Owner = Me
        EvaluacijaSingle2.MyID = LV.SelectedItems(0).Text
        EvaluacijaSingle2.Show()
        EvaluacijaSingle2.BringToFront()


    End Sub
    ''' <summary>
    ''' Rows drawn bold, meaning a nonzero TenderID, are refused with a message. The confirmation
    ''' shows the selected row's SubItems(4), the Naziv column, and the delete runs only when gYesNo
    ''' is True afterwards. The rows in tblEvaluacijaListovi2 for that EvID are removed before the
    ''' tblEvaluacija2 row, and the list is then reloaded.
    ''' </summary>
    Private Sub Delete()
        If LV.SelectedItems.Count = 0 OrElse MyReadOnly Then Exit Sub
        If LV.SelectedItems(0).Font.Bold Then
            MsgBox("Ova Evaluacija II je već pridružena Tenderu")
            Exit Sub
        End If
        Dim strSQL As String
        Dim cmm As SqlCommand
        strSQL = ""
        ShowYesNo(LoadRes(58, -1), LV.SelectedItems(0).SubItems(4).Text, LoadRes(17, -1))

        If gYesNo Then
            strSQL = "DELETE FROM dbo.tblEvaluacijaListovi2 WHERE EVID=@EvID"
            cmm = New SqlCommand(strSQL, AppGetDB) With {.CommandType = CommandType.Text}
            cmm.Parameters.AddWithValue("@EvID", LV.SelectedItems(0).Text)
            cmm.ExecuteNonQuery()
            cmm.Dispose()

            strSQL = "DELETE FROM dbo.tblEvaluacija2 WHERE EVID=@EvID"
            cmm = New SqlCommand(strSQL, AppGetDB) With {.CommandType = CommandType.Text}
            cmm.Parameters.AddWithValue("@EvID", LV.SelectedItems(0).Text)
            cmm.ExecuteNonQuery()
            cmm.Dispose()
            PopulateLV()
        End If
    End Sub
    ''' <summary>
    ''' A selected row is required even when rows are checked, because its ID also goes to
    ''' SetPosiljalac. With no checked rows, the IDs are the selected row's EvID. With checked rows,
    ''' they are the checked EvIDs joined in CheckedItems order, for example "12,15,20". That string
    ''' is passed to OptionsForm through MyPrijenos.
    ''' </summary>
    Private Sub Printaj()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Try
            OptionsForm.Close()
        Catch ex As Exception

        End Try

        Dim MyReportIDs As String = ""
        If LV.CheckedItems.Count = 0 Then
            MyReportIDs = LV.SelectedItems(0).Text
        Else
            If LV.CheckedItems.Count = 1 Then
                MyReportIDs = LV.CheckedItems(0).Text
            Else
                For i As Integer = 0 To LV.CheckedItems.Count - 1
                    If MyReportIDs = "" Then
                        MyReportIDs = LV.CheckedItems(i).Text
                    Else
                        MyReportIDs = MyReportIDs & "," & LV.CheckedItems(i).Text
                    End If
                Next
            End If
        End If

        OptionsForm.Owner = Me
        OptionsForm.SetPosiljalac("EvaluacijaSingle2", LV.SelectedItems(0).Text)
        OptionsForm.MyPrijenos = MyReportIDs

        OptionsForm.Show()
        OptionsForm.BringToFront()


    End Sub

    Private Sub cbPreseseni_CheckedChanged(sender As Object, e As EventArgs) Handles cbPreseseni.CheckedChanged
        PopulateLV()
    End Sub

    ''' <summary>
    ''' Applies cbSelect to every row now loaded, and PopulateLV applies it again to rows loaded
    ''' later.
    ''' </summary>
    Private Sub cbSelect_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbSelect.CheckedChanged
        For i As Integer = 0 To LV.Items.Count - 1
            LV.Items(i).Checked = cbSelect.Checked
        Next

    End Sub

    ''' <summary>
    ''' Both fonts were created by this form and are shared by its rows, so they are released
    ''' together with it.
    ''' </summary>
    Private Sub Evaluacija2_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Disposed
        FontBold.Dispose()
        FontRegular.Dispose()
    End Sub
End Class
