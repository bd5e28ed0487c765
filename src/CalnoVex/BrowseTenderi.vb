' Lists tenders returned by a stored procedure and hands the chosen tender back to the form that
' opened this one. On load, the three lookup combos are filled, each with a blank leading entry,
' and then the list is filled. Picking a combo entry or typing in either name box re-runs the
' query with the current filter values. The caller sets a sender key through SetPosiljalac, and
' Prenesi uses that key to decide which target form gets the tender ID and name. Exit clears the
' target fields for only two of those senders.
Imports System.Data.SqlClient

Public Class BrowseTenderi

    ''' <summary>
    ''' Created in Load only after the first PopulateLV, so the initial rows keep the order the
    ''' stored procedure returned; LV_ColumnClick changes its column and direction afterwards.
    ''' </summary>
    Private lvwColumnSorter As ListViewColumnSorter
    ''' <summary>
    ''' Key naming the calling form, set via SetPosiljalac; while it is empty, Prenesi and cmdExit
    ''' match no case, so they only close the form (Prenesi also plays its sound).
    ''' </summary>
    Private MyPosiljalac As String = ""

    Private Sub BrowseTenderi_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Captions are set first, then the combos are filled, and only then the list, so the first
        ' query runs with every filter box empty.
        Resursi()
        PopulateCBOProject()
        PopulateCBOGrad()
        PopulateCBOPartner()
        PopulateLV()

        'Create an instance of a ListView column sorter and assign it 
        'to the ListView control.
        lvwColumnSorter = New ListViewColumnSorter
        Me.LV.ListViewItemSorter = lvwColumnSorter

    End Sub

    Private Sub OvaForma_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            CallHelp(319, Me)
        End If
    End Sub

    Sub New()
        InitializeComponent()
        ' Runs right after InitializeComponent, because it reads and resizes LV, which must
        ' already exist.
        PostaviVelicinuForme()
    End Sub

    Private Sub PostaviVelicinuForme()

        ' The form takes the primary screen's working area minus a 40-pixel width and 100-pixel
        ' height margin, centred.
        Me.Width = Screen.PrimaryScreen.WorkingArea.Width - 40
        Me.Height = Screen.PrimaryScreen.WorkingArea.Height - 100
        Me.StartPosition = FormStartPosition.CenterScreen

        Dim Dummy As Integer
        ' The last column takes the width LV has left after subtracting the fixed 920 and a 40
        ' margin; e.g. LV width 1400 gives 440, while anything under 1060 is clamped to 100.
        Dummy = Me.LV.Width - 920 - 40
        If Dummy < 100 Then Dummy = 100
        Me.LV.Columns.Item(7).Width = Dummy

    End Sub

    Private Sub Resursi()


        ' Most captions come from LoadRes; the WB Code header and the English/Local suffixes are
        ' fixed strings.
        Me.Text = LoadRes(121, -1)

        Me.CancelButton = Me.cmdExit

        Me.cmdExit.Text = LoadRes(22, 0)
        Me.cmdPrenesi.Text = LoadRes(116, 0)

        Me.ColumnHeader1.Text = LoadRes(118, -1)
        Me.ColumnHeader2.Text = LoadRes(53, -1)
        Me.ColumnHeader3.Text = "WB Code"
        Me.ColumnHeader4.Text = LoadRes(71, -1) & " (English)"
        Me.ColumnHeader5.Text = LoadRes(71, -1) & " (Local)"
        Me.ColumnHeader6.Text = LoadRes(73, -1)
        Me.ColumnHeader7.Text = LoadRes(147, -1)
        Me.ColumnHeader8.Text = LoadRes(161, -1)

    End Sub

    ''' <summary>
    ''' Must be called before the user confirms a row, since Prenesi and cmdExit branch on this
    ''' value.
    ''' </summary>
    Friend Sub SetPosiljalac(ByVal Posiljalac As String)
        MyPosiljalac = Posiljalac
    End Sub

    Friend Sub PopulateLV()

        Cursor.Current = Cursors.WaitCursor
        Me.LV.Items.Clear()

        Dim MyCmd As SqlCommand
        Dim Klauzula As String = ""

        Klauzula = "UgovoriLV"

        ' Runs the UgovoriLV procedure with six NVarChar(64) filter parameters on the shared
        ' connection from AppGetDB.
        MyCmd = New SqlCommand(Klauzula, AppGetDB)
        MyCmd.CommandType = CommandType.StoredProcedure
        Dim Param As SqlParameter

        Param = New SqlParameter("@Project", SqlDbType.NVarChar, 64)
        ' An empty combo sends the wildcard "%" rather than an empty string; otherwise the combo's
        ' visible text is sent as-is, not the holder's ID.
        If Me.cboProject.Text = "" Then
            Param.Value = "%"
        Else
            Param.Value = Me.cboProject.Text
        End If
        MyCmd.Parameters.Add(Param)

        Param = New SqlParameter("@Grad", SqlDbType.NVarChar, 64)
        If Me.cboGrad.Text = "" Then
            Param.Value = "%"
        Else
            Param.Value = Me.cboGrad.Text
        End If
        MyCmd.Parameters.Add(Param)

        Param = New SqlParameter("@Partner", SqlDbType.NVarChar, 64)
        If Me.cboPartner.Text = "" Then
            Param.Value = "%"
        Else
            Param.Value = Me.cboPartner.Text
        End If
        MyCmd.Parameters.Add(Param)

        Param = New SqlParameter("@Code", SqlDbType.NVarChar, 64)
        If Me.txtCode.Text = "" Then
            Param.Value = "%"
        Else
            ' Text boxes are wrapped in "%" on both sides, so typing "abc" sends "%abc%", whereas
            ' combo values are passed without wildcards.
            Param.Value = "%" & Me.txtCode.Text & "%"
        End If
        MyCmd.Parameters.Add(Param)

        Param = New SqlParameter("@NazivEng", SqlDbType.NVarChar, 64)
        If Me.txtNazivEng.Text = "" Then
            Param.Value = "%"
        Else
            Param.Value = "%" & Me.txtNazivEng.Text & "%"
        End If
        MyCmd.Parameters.Add(Param)

        Param = New SqlParameter("@NazivLoc", SqlDbType.NVarChar, 64)
        If Me.txtNazivLoc.Text = "" Then
            Param.Value = "%"
        Else
            Param.Value = "%" & Me.txtNazivLoc.Text & "%"
        End If
        MyCmd.Parameters.Add(Param)

        Dim AccessDR As SqlDataReader = MyCmd.ExecuteReader
        ' The command object is disposed once the reader exists; reading continues through
        ' AccessDR until it is closed below.
        MyCmd.Dispose()
        Dim MyLVI As ListViewItem
        Do While AccessDR.Read

            MyLVI = New ListViewItem
            ' TenderID becomes the item text, which Prenesi copies as the tender ID; the subitems
            ' follow the header order, so index 3 is the English name and 4 the local name.
            MyLVI.Text = CType(AccessDR.Item("TenderID"), String)
            MyLVI.SubItems.Add(NullToPrazno(AccessDR.Item("ProjectShortName")))
            MyLVI.SubItems.Add(NullToPrazno(AccessDR.Item("WBCode")))
            MyLVI.SubItems.Add(NullToPrazno(AccessDR.Item("NazivEng")))
            MyLVI.SubItems.Add(NullToPrazno(AccessDR.Item("NazivLoc")))
            MyLVI.SubItems.Add(NullToPrazno(AccessDR.Item("GradNaziv")))
            MyLVI.SubItems.Add(NullToPrazno(AccessDR.Item("PartnerName")))
            MyLVI.SubItems.Add(NullToPrazno(AccessDR.Item("Zabiljeske")))
            Me.LV.Items.Add(MyLVI)

        Loop

        AccessDR.Close()

        ' Preselects the first row so double-click or Enter has something to transfer without an
        ' extra click.
        If LV.Items.Count > 0 Then LV.Items.Item(0).Selected = True

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub PopulateCBOProject()

        Me.cboProject.Items.Clear()

        ' Leading blank entry with ID "%" lets the user return to the unfiltered list.
        Dim MyCBOItem As New clsComboHolder
        MyCBOItem.ID = "%"
        MyCBOItem.Naziv = ""
        Me.cboProject.Items.Add(MyCBOItem)

        Dim MyCmdOEJ As SqlCommand = New SqlCommand("SELECT * FROM dbo.tblProjects ORDER BY ProjectShortName", AppGetDB)
        MyCmdOEJ.CommandType = CommandType.Text
        Dim OEJDR As SqlDataReader = MyCmdOEJ.ExecuteReader
        MyCmdOEJ.Dispose()
        Do While OEJDR.Read()
            MyCBOItem = New clsComboHolder
            MyCBOItem.ID = CStr(OEJDR.Item("ProjectID"))
            MyCBOItem.Naziv = NullToPrazno(OEJDR.Item("ProjectShortName"))
            Me.cboProject.Items.Add(MyCBOItem)
        Loop
        OEJDR.Close()

    End Sub

    Private Sub PopulateCBOGrad()

        Me.cboGrad.Items.Clear()

        Dim MyCBOItem As New clsComboHolder
        MyCBOItem.ID = "%"
        MyCBOItem.Naziv = ""
        Me.cboGrad.Items.Add(MyCBOItem)

        Dim MyCmdOEJ As SqlCommand = New SqlCommand("SELECT * FROM dbo.tblGradovi ORDER BY GradNaziv", AppGetDB)
        MyCmdOEJ.CommandType = CommandType.Text
        Dim OEJDR As SqlDataReader = MyCmdOEJ.ExecuteReader
        MyCmdOEJ.Dispose()
        Do While OEJDR.Read()
            MyCBOItem = New clsComboHolder
            MyCBOItem.ID = CStr(OEJDR.Item("GradID"))
            MyCBOItem.Naziv = NullToPrazno(OEJDR.Item("GradNaziv"))
            Me.cboGrad.Items.Add(MyCBOItem)
        Loop
        OEJDR.Close()

    End Sub

    Private Sub PopulateCBOPartner()

        Me.cboPartner.Items.Clear()

        Dim MyCBOItem As New clsComboHolder
        MyCBOItem.ID = "%"
        MyCBOItem.Naziv = ""
        Me.cboPartner.Items.Add(MyCBOItem)

        Dim MyCmdOEJ As SqlCommand = New SqlCommand("SELECT * FROM dbo.tblPartners ORDER BY PartnerName", AppGetDB)
        MyCmdOEJ.CommandType = CommandType.Text
        Dim OEJDR As SqlDataReader = MyCmdOEJ.ExecuteReader
        MyCmdOEJ.Dispose()
        Do While OEJDR.Read()
            MyCBOItem = New clsComboHolder
            MyCBOItem.ID = CStr(OEJDR.Item("PartnerID"))
            MyCBOItem.Naziv = NullToPrazno(OEJDR.Item("PartnerName"))
            Me.cboPartner.Items.Add(MyCBOItem)
        Loop
        OEJDR.Close()

    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        ' Close does not leave the method, so the caller's fields are still cleared below after
        ' the form is closed.
        Me.Close()

        ' Only the GK and GK_BEEP senders get their tender fields emptied; the other senders keep
        ' whatever they already had.
        Select Case MyPosiljalac

            Case "GK"

                My.Forms.GKSingleForm.txtUgovor.Text = ""
                My.Forms.GKSingleForm.lbnUgovor.Text = ""
                My.Forms.GKSingleForm.txtUgovor.Focus()

            Case "GK_BEEP"

                My.Forms.GKSingleBEEP.txtUgovor.Text = ""
                My.Forms.GKSingleBEEP.lbnUgovor.Text = ""
                My.Forms.GKSingleBEEP.txtUgovor.Focus()

        End Select

    End Sub

    Private Sub cmdPrenesi_Click(sender As Object, e As EventArgs) Handles cmdPrenesi.Click
        Prenesi(False)
    End Sub

    Private Sub cboProject_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboProject.SelectedIndexChanged
        PopulateLV()
    End Sub

    Private Sub cboGrad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboGrad.SelectedIndexChanged
        PopulateLV()
    End Sub

    Private Sub cboPartner_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPartner.SelectedIndexChanged
        PopulateLV()
    End Sub

    Private Sub LV_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LV.ColumnClick
        ' Column 0 sorts as "Broj"; other columns take the sort type from the first row's subitem
        ' Tag, and PopulateLV sets no Tag, so CStr yields an empty string. With an empty list, the
        ' previous type stays.
        If e.Column = 0 Then
            lvwColumnSorter.SetType = "Broj"
        ElseIf LV.Items.Count > 0 Then
            lvwColumnSorter.SetType = CStr(LV.Items(0).SubItems(e.Column).Tag)
        End If
        ' Clicking the same column again switches between Ascending and Descending. A newly clicked
        ' column always starts at Ascending.
        If e.Column = lvwColumnSorter.SortColumn Then
            ' Switch the sort order for this column.
            If (lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending) Then
                lvwColumnSorter.Order = Windows.Forms.SortOrder.Descending
            Else
                lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending
            End If
        Else
            ' Set the column number that is to be sorted.
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending
        End If

        ' Perform the sort with these new sort options.
        Me.LV.Sort()
        ' After sorting, the new top row is selected and scrolled into view.
        If LV.Items.Count > 0 Then
            Me.LV.Items.Item(0).Selected = True
            Me.LV.Items.Item(0).EnsureVisible()
        End If

    End Sub

    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        ' A double-click on empty space, with no row selected, transfers nothing.
        If Me.LV.SelectedItems.Count = 0 Then Exit Sub
        Prenesi(False)
    End Sub

    Private Sub LV_KeyDown(sender As Object, e As KeyEventArgs) Handles LV.KeyDown
        If Me.LV.SelectedItems.Count = 0 Then Exit Sub
        If (e.KeyCode = Keys.Enter) Then Prenesi(False)
    End Sub

    ''' <summary>
    ''' Only the two name boxes reload while typing; txtCode has no handler here, so its value takes
    ''' effect on the next reload triggered elsewhere.
    ''' </summary>
    Private Sub txtNazivi_TextChanged(sender As Object, e As EventArgs) Handles txtNazivEng.TextChanged, txtNazivLoc.TextChanged
        PopulateLV()
    End Sub

    ''' <summary>
    ''' The cancel path empties the target fields instead of filling them, but every call in this
    ''' class passes False.
    ''' </summary>
    Private Sub Prenesi(Optional ByVal MyCancel As Boolean = False)

        If LV.SelectedItems.Count = 0 Then Exit Sub

        Select Case MyPosiljalac

            Case "GK"

                If Not MyCancel Then
                    ' Copies the tender ID, then the name in the user's language: English takes
                    ' subitem 3, anything else takes subitem 4.
                    My.Forms.GKSingleForm.txtUgovor.Text = Me.LV.SelectedItems(0).Text
                    If CurrentUser.Language = "English" Then
                        My.Forms.GKSingleForm.lbnUgovor.Text = Me.LV.SelectedItems(0).SubItems(3).Text
                    Else
                        My.Forms.GKSingleForm.lbnUgovor.Text = Me.LV.SelectedItems(0).SubItems(4).Text
                    End If
                Else
                    My.Forms.GKSingleForm.txtUgovor.Text = ""
                    My.Forms.GKSingleForm.lbnUgovor.Text = ""
                End If
                My.Forms.GKSingleForm.txtUgovor.Focus()

            Case "GK_BEEP"

                If Not MyCancel Then
                    My.Forms.GKSingleBEEP.txtUgovor.Text = Me.LV.SelectedItems(0).Text
                    If CurrentUser.Language = "English" Then
                        My.Forms.GKSingleBEEP.lbnUgovor.Text = Me.LV.SelectedItems(0).SubItems(3).Text
                    Else
                        My.Forms.GKSingleBEEP.lbnUgovor.Text = Me.LV.SelectedItems(0).SubItems(4).Text
                    End If
                Else
                    My.Forms.GKSingleBEEP.txtUgovor.Text = ""
                    My.Forms.GKSingleBEEP.lbnUgovor.Text = ""
                End If
                ' Unlike GK, this sender moves focus on to txtDok rather than back to the tender
                ' field.
                My.Forms.GKSingleBEEP.txtDok.Focus()

            ' The remaining senders have no cancel branch and always receive the selected row.
            Case "UgovoriFMR"

                My.Forms.FMRTroskoviForm.txtUgovor.Text = Me.LV.SelectedItems(0).Text
                If CurrentUser.Language = "English" Then
                    My.Forms.FMRTroskoviForm.lbnUgovor.Text = Me.LV.SelectedItems(0).SubItems(3).Text
                Else
                    My.Forms.FMRTroskoviForm.lbnUgovor.Text = Me.LV.SelectedItems(0).SubItems(4).Text
                End If
                My.Forms.FMRTroskoviForm.txtUgovor.Focus()

            Case "POMN_Ugovor"

                My.Forms.PaymentOrders_MN.txtUgovor.Text = Me.LV.SelectedItems(0).Text
                If CurrentUser.Language = "English" Then
                    My.Forms.PaymentOrders_MN.lbnUgovor.Text = Me.LV.SelectedItems(0).SubItems(3).Text
                Else
                    My.Forms.PaymentOrders_MN.lbnUgovor.Text = Me.LV.SelectedItems(0).SubItems(4).Text
                End If
                My.Forms.PaymentOrders_MN.txtUgovor.Focus()

            Case "UOD"

                My.Forms.UgovoriODForm.txtUgovor.Text = Me.LV.SelectedItems(0).Text
                If CurrentUser.Language = "English" Then
                    My.Forms.UgovoriODForm.lbnUgovor.Text = Me.LV.SelectedItems(0).SubItems(3).Text
                Else
                    My.Forms.UgovoriODForm.lbnUgovor.Text = Me.LV.SelectedItems(0).SubItems(4).Text
                End If
                My.Forms.UgovoriODForm.txtUgovor.Focus()

        End Select

        ' The sound plays and the form closes for every sender once a row is selected, including
        ' senders that matched no case.
        Sviraj("STAVKA")
        Me.Close()

    End Sub

End Class
