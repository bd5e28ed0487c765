' Lets the user pick an account from a filterable list and copies the chosen code, and usually its
' description, into the calling form named in advance. A caller sets that target key and optional
' type and project filters through SetPosiljalac before the form loads. Load then fills the type
' and project combos and runs the first query. Any edit of the three text boxes or either combo
' runs the parameterized query again, with LIKE patterns on the code and both descriptions.
' Accepting by button, double-click or Enter goes through Prenesi, which dispatches on the target
' key, fills that form's fields, moves focus there and closes this form.
Imports System.Data.SqlClient

Public Class BrowseKonta
    ''' <summary>
    ''' Target key set by the caller and matched against string literals in Prenesi and
    ''' cmdExit_Click; an empty or unmatched value makes accept and cancel only play the sound and
    ''' close.
    ''' </summary>
    Private MyPosiljalac As String = ""
    ''' <summary>
    ''' Type filter as a string, where "%" means none; any other value is passed through CInt and
    ''' used directly as the cboTip index, so it must be "0" through "4".
    ''' </summary>
    Private MyDodFilter As String = "%"
    ''' <summary>
    ''' Project ID to preselect once, where "%" means none; PopulateLV resets it to "%" after the
    ''' first use so later refreshes keep the user's own combo choice.
    ''' </summary>
    Private MyDodFilterProject As String = "%"
    ''' <summary>
    ''' Guard that makes PopulateLV return at once, because setting SelectedIndex while the combos
    ''' are filled raises their SelectedIndexChanged handlers, which call PopulateLV.
    ''' </summary>
    Private MyNemojRepopulate As Boolean = True
    Private lvwColumnSorter As ListViewColumnSorter

    Private Sub BrowseKonta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Raised before the combos are filled: PopulateCBOTip sets cboTip.SelectedIndex while
        ' cboProjekat still has nothing selected, and PopulateLV reads cboProjekat.SelectedItem.
        MyNemojRepopulate = True

        Resursi()
        PopulateCBOTip()
        PopulateCBOProjekat()
        ' Cleared only once both combos hold their entries, so this explicit call does the first
        ' load and applies the project preselection.
        MyNemojRepopulate = False
        PopulateLV()

        lvwColumnSorter = New ListViewColumnSorter()

        ' Assign the ListViewColumnSorter to the ListView.
        Me.LV.ListViewItemSorter = lvwColumnSorter
    End Sub
    Private Sub Resursi()
        Me.Text = LoadRes(117, -1) & " - " & LoadRes(40, -1)
        ' Makes Escape run cmdExit_Click, which clears the caller's fields for the two
        ' GKSingleForm targets.
        CancelButton = Me.cmdExit
        Me.cmdExit.Text = LoadRes(22, 0)
        Me.cmdPrihvati.Text = LoadRes(116, 0)
        Me.ColumnHeader1.Text = LoadRes(118, -1)
        ' Columns 2 and 3 share one caption with a suffix to tell them apart; Prenesi reads them
        ' as SubItems(1) for local and SubItems(2) for English.
        Me.ColumnHeader2.Text = LoadRes(71, -1) & " (Local)"
        Me.ColumnHeader3.Text = LoadRes(71, -1) & " (English)"
        Me.ColumnHeader4.Text = LoadRes(109, -1)
        Me.ColumnHeader5.Text = LoadRes(53, -1)
    End Sub
    ''' <summary>
    ''' Must run before the form loads, because Load reads both filters; for example
    ''' SetPosiljalac("Protu", "2") opens with cboTip at index 2, which filters on KontoTypeID=2.
    ''' </summary>
    Friend Sub SetPosiljalac(ByVal Posiljalac As String, Optional ByVal DodFilter As String = "%", Optional ByVal DodFilterProject As String = "%")
        MyPosiljalac = Posiljalac
        MyDodFilter = DodFilter
        MyDodFilterProject = DodFilterProject
    End Sub

    Private Sub PopulateLV()
        If MyNemojRepopulate Then Return

        Me.LV.Items.Clear()

        Dim sbSQL As String = ""
        Dim i As Integer
        Dim cmd As SqlCommand
        Dim prm As SqlParameter
        Dim rdr As SqlDataReader
        Dim lvi As ListViewItem

        ' Setting SelectedIndex raises cboProjekat_SelectedIndexChanged, so a nested PopulateLV
        ' fills the list first; this outer call then queries again with the same filters. If no ID
        ' matches, the blank entry stays selected.
        If MyDodFilterProject <> "%" Then
            For i = 0 To Me.cboProjekat.Items.Count - 1
                If Me.cboProjekat.Items(i).ID = MyDodFilterProject Then
                    Me.cboProjekat.SelectedIndex = i
                    Exit For
                End If
            Next
            MyDodFilterProject = "%"
        End If

        ' The LEFT OUTER JOIN keeps accounts without a project; their ProjectShortName is NULL and
        ' shows as empty through NullToPrazno.
        sbSQL = "SELECT     dbo.tblKonta.Konto, dbo.tblKonta.KontoEng, dbo.tblKonta.KontoLoc, dbo.tblKonta.KontoTypeID, dbo.tblKonta.ProjectID,  "
        sbSQL &= "                      dbo.tblProjects.ProjectShortName "
        sbSQL &= "FROM         dbo.tblKonta LEFT OUTER JOIN "
        sbSQL &= "                      dbo.tblProjects ON dbo.tblKonta.ProjectID = dbo.tblProjects.ProjectID "
        ' ISNULL turns a NULL description into an empty string so that the pattern '%' still
        ' matches it; NULL LIKE '%' is not true, and such rows would drop out.
        sbSQL &= "WHERE     (dbo.tblKonta.Konto LIKE @Konto) AND (ISNULL(dbo.tblKonta.KontoEng,N'') LIKE @KontoEng) AND (ISNULL(dbo.tblKonta.KontoLoc,N'') LIKE @KontoLoc) "

        ' The blank entry (ID 0) adds no condition; IDs 1 to 4 come from the fixed combo entries
        ' and are written into the SQL as literals.
        Select Case Me.cboTip.SelectedItem.ID
            Case 1
                sbSQL &= " AND dbo.tblKonta.KontoTypeID=1 "
            Case 2
                sbSQL &= " AND dbo.tblKonta.KontoTypeID=2 "
            Case 3
                sbSQL &= " AND dbo.tblKonta.KontoTypeID=3 "
            Case 4
                sbSQL &= " AND dbo.tblKonta.KontoTypeID=4 "
        End Select

        If Me.cboProjekat.SelectedItem.ID <> 0 Then
            ' Accounts with no project (NULL or 0) stay visible under any chosen project; with
            ' project 7 the list shows accounts of project 7 plus unassigned ones.
            sbSQL &= " AND (dbo.tblKonta.ProjectID=@ProjectID OR ISNULL(dbo.tblKonta.ProjectID,0)=0) "
        End If

        cmd = New SqlCommand(sbSQL, AppGetDB())
        cmd.CommandType = CommandType.Text

        ' The parameter is added only when the clause above references it, so the two ID <> 0
        ' tests must stay the same.
        If Me.cboProjekat.SelectedItem.ID <> 0 Then
            prm = New SqlParameter("@ProjectID", SqlDbType.NVarChar, 64)
            prm.Value = Me.cboProjekat.SelectedItem.ID
            cmd.Parameters.Add(prm)
        End If

        ' The code is matched as a prefix and the descriptions as substrings: typing "20" gives
        ' "20%", which matches 200 and 2010, while "ban" in a description box gives "%ban%". A
        ' typed % or _ acts as a wildcard.
        prm = New SqlParameter("@KONTO", SqlDbType.NVarChar, 64)
        If Me.txtKonto.Text = "" Then
            prm.Value = "%"
        Else
            prm.Value = Me.txtKonto.Text & "%"
        End If
        cmd.Parameters.Add(prm)

        prm = New SqlParameter("@KontoLoc", SqlDbType.NVarChar, 64)
        If Me.txtOpisLoc.Text = "" Then
            prm.Value = "%"
        Else
            prm.Value = "%" & Me.txtOpisLoc.Text & "%"
        End If
        cmd.Parameters.Add(prm)

        prm = New SqlParameter("@KontoEng", SqlDbType.NVarChar, 64)
        If Me.txtOpisEng.Text = "" Then
            prm.Value = "%"
        Else
            prm.Value = "%" & Me.txtOpisEng.Text & "%"
        End If
        cmd.Parameters.Add(prm)

        rdr = cmd.ExecuteReader()
        ' Disposing the command leaves the reader usable; the reader is read to the end and closed
        ' after the loop.
        cmd.Dispose()

        Me.LV.Items.Clear()
        Do While rdr.Read
            lvi = New ListViewItem()
            lvi.Text = rdr("KONTO")
            lvi.SubItems.Add(NullToPrazno(rdr("KontoLoc")))
            lvi.SubItems.Add(NullToPrazno(rdr("KontoEng")))
            ' Type labels use the same resource IDs as PopulateCBOTip, so the grid and the combo
            ' agree; NullToNula turns a NULL type into 0, which shows as blank.
            Select Case NullToNula(rdr("KontoTypeID"))
                Case Is = 1
                    lvi.SubItems.Add(LoadRes(36, -1))
                Case Is = 2
                    lvi.SubItems.Add(LoadRes(37, -1))
                Case Is = 3
                    lvi.SubItems.Add(LoadRes(110, -1))
                Case Is = 4
                    lvi.SubItems.Add(LoadRes(111, -1))
                Case Else
                    lvi.SubItems.Add("")
            End Select
            lvi.SubItems.Add(NullToPrazno(rdr("ProjectShortName")))
            Me.LV.Items.Add(lvi)
        Loop
        rdr.Close()

        ' Selecting the first row lets Enter accept it at once, since LV_KeyDown and Prenesi do
        ' nothing without a selection.
        If Me.LV.Items.Count > 0 Then
            Me.LV.Items(0).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Five fixed entries whose ID equals their list index, which lets MyDodFilter serve directly
    ''' as SelectedIndex and lets PopulateLV switch on ID.
    ''' </summary>
    Private Sub PopulateCBOTip()
        Dim ch As clsComboHolder

        Me.cboTip.Items.Clear()

        ch = New clsComboHolder
        ch.ID = 0
        ch.Naziv = ""
        Me.cboTip.Items.Add(ch)
        ch = Nothing

        ch = New clsComboHolder
        ch.ID = 1
        ch.Naziv = LoadRes(36, -1)
        Me.cboTip.Items.Add(ch)
        ch = Nothing

        ch = New clsComboHolder
        ch.ID = 2
        ch.Naziv = LoadRes(37, -1)
        Me.cboTip.Items.Add(ch)
        ch = Nothing

        ch = New clsComboHolder
        ch.ID = 3
        ch.Naziv = LoadRes(110, -1)
        Me.cboTip.Items.Add(ch)
        ch = Nothing

        ch = New clsComboHolder
        ch.ID = 4
        ch.Naziv = LoadRes(111, -1)
        Me.cboTip.Items.Add(ch)
        ch = Nothing

        If MyDodFilter <> "%" Then
            ' A non-numeric value makes CInt throw, and a value outside 0 to 4 is rejected by
            ' SelectedIndex.
            Me.cboTip.SelectedIndex = CInt(MyDodFilter)
        Else
            Me.cboTip.SelectedIndex = 0
        End If
    End Sub

    Private Sub PopulateCBOProjekat()
        Dim cmd As SqlCommand
        Dim rdr As SqlDataReader
        Dim ch As clsComboHolder

        cmd = New SqlCommand("SELECT * FROM tblProjects ORDER BY ProjectShortName", AppGetDB())
        cmd.CommandType = CommandType.Text

        rdr = cmd.ExecuteReader()
        cmd.Dispose()

        Me.cboProjekat.Items.Clear()

        ' The leading blank entry with ID 0 means all projects; PopulateLV adds the project clause
        ' only when ID <> 0.
        ch = New clsComboHolder()
        ch.ID = 0
        ch.Naziv = ""
        Me.cboProjekat.Items.Add(ch)

        Do While rdr.Read
            ch = New clsComboHolder()
            ch.ID = rdr("ProjectID")
            ch.Naziv = NullToPrazno(rdr("ProjectShortName"))
            Me.cboProjekat.Items.Add(ch)
        Loop
        rdr.Close()

        ' This raises SelectedIndexChanged, but the Load guard is still set, so no query runs yet.
        Me.cboProjekat.SelectedIndex = 0
    End Sub

    Private Sub cmdPrihvati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrihvati.Click
        Prenesi()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Only the two GKSingleForm targets get their code and label cleared on cancel; every
        ' other caller keeps its current values.
        Select Case MyPosiljalac
            Case Is = "Konta"
                GKSingleForm.txtKonto.Text = ""
                GKSingleForm.lbnKonto.Text = ""
                GKSingleForm.txtKonto.Focus()
            Case Is = "Protu"
                GKSingleForm.txtProtu.Text = ""
                GKSingleForm.lbnProtu.Text = ""
                GKSingleForm.txtProtu.Focus()
        End Select
        Sviraj("OTKAZ")
        Me.Close()
    End Sub

    Private Sub LV_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LV.ColumnClick
        ' Determine whether the clicked column is already the column that is being sorted.
        If (e.Column = lvwColumnSorter.SortColumn) Then
            ' Reverse the current sort direction for this column.
            If (lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending) Then
                ' Clicking the same column alternates between Descending and Ascending; the first
                ' click on a new column sets Ascending.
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
        ' The top row after sorting becomes the selection, so Enter or accept takes the first
        ' visible row.
        If Me.LV.Items.Count > 0 Then
            Me.LV.Items(0).Selected = True
            Me.LV.Items(0).EnsureVisible()
        End If
    End Sub

    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        ' A double-click on empty space leaves nothing selected, so nothing is transferred.
        If Me.LV.SelectedItems.Count = 0 Then Return
        Prenesi()
    End Sub

    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        If Me.LV.SelectedItems.Count = 0 Then Return
        If e.KeyCode = Keys.Enter Then Prenesi()
    End Sub

    ''' <summary>
    ''' Each keystroke in any of the three boxes runs the full query again.
    ''' </summary>
    Private Sub txtAll_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKonto.TextChanged, txtOpisEng.TextChanged, txtOpisLoc.TextChanged
        PopulateLV()
    End Sub

    Private Sub cboTip_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTip.SelectedIndexChanged
        PopulateLV()
    End Sub

    Private Sub cboProjekat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProjekat.SelectedIndexChanged
        PopulateLV()
    End Sub

    ''' <summary>
    ''' Writes the selected row's code (item Text) and, for most targets, the description in the
    ''' user's language (SubItems(2) for English, SubItems(1) otherwise), then moves focus to the
    ''' next field on the calling form.
    ''' </summary>
    Private Sub Prenesi()
        If Me.LV.SelectedItems.Count = 0 Then Return
        Select Case MyPosiljalac
            Case Is = "Konta"
                GKSingleForm.txtKonto.Text = Me.LV.SelectedItems(0).Text
                If UserStuff.CurrentUser.Language = "English" Then
                    GKSingleForm.lbnKonto.Text = Me.LV.SelectedItems(0).SubItems(2).Text
                Else
                    GKSingleForm.lbnKonto.Text = Me.LV.SelectedItems(0).SubItems(1).Text
                End If
                ' The company's VrstaUnosa setting decides which field gets focus after the
                ' account: txtObrJed when it is 1, txtProject otherwise.
                If MojaFirma.VrstaUnosa = 1 Then
                    GKSingleForm.txtObrJed.Focus()
                Else
                    GKSingleForm.txtProject.Focus()
                End If
            Case Is = "Protu"
                GKSingleForm.txtProtu.Text = Me.LV.SelectedItems(0).Text
                If UserStuff.CurrentUser.Language = "English" Then
                    GKSingleForm.lbnProtu.Text = Me.LV.SelectedItems(0).SubItems(2).Text
                Else
                    GKSingleForm.lbnProtu.Text = Me.LV.SelectedItems(0).SubItems(1).Text
                End If
                GKSingleForm.txtProtu.Focus()
            Case Is = "BrzaKonta"
                BrzaForm.txtSifra.Text = Me.LV.SelectedItems(0).Text
                If UserStuff.CurrentUser.Language = "English" Then
                    BrzaForm.lblNaziv.Text = Me.LV.SelectedItems(0).SubItems(2).Text
                Else
                    BrzaForm.lblNaziv.Text = Me.LV.SelectedItems(0).SubItems(1).Text
                End If
                BrzaForm.cmdPrint.Focus()
            Case Is = "SSProtu"
                SSSingleForm.txtProtu.Text = Me.LV.SelectedItems(0).Text
                If UserStuff.CurrentUser.Language = "English" Then
                    SSSingleForm.lbnProtu.Text = Me.LV.SelectedItems(0).SubItems(2).Text
                Else
                    SSSingleForm.lbnProtu.Text = Me.LV.SelectedItems(0).SubItems(1).Text
                End If
                SSSingleForm.txtProtu.Focus()
            Case Is = "POMN_Konto"
                PaymentOrders_MN.txtKonto.Text = Me.LV.SelectedItems(0).Text
                If UserStuff.CurrentUser.Language = "English" Then
                    PaymentOrders_MN.lbnKonto.Text = Me.LV.SelectedItems(0).SubItems(2).Text
                Else
                    PaymentOrders_MN.lbnKonto.Text = Me.LV.SelectedItems(0).SubItems(1).Text
                End If
                PaymentOrders_MN.txtKonto.Focus()
            Case Is = "POMN_Protu"
                PaymentOrders_MN.txtProtu.Text = Me.LV.SelectedItems(0).Text
                If UserStuff.CurrentUser.Language = "English" Then
                    PaymentOrders_MN.lbnProtu.Text = Me.LV.SelectedItems(0).SubItems(2).Text
                Else
                    PaymentOrders_MN.lbnProtu.Text = Me.LV.SelectedItems(0).SubItems(1).Text
                End If
                PaymentOrders_MN.txtProtu.Focus()
            Case Is = "POMN_KontoTroska"
                PaymentOrders_MN.txtKontoTroska.Text = Me.LV.SelectedItems(0).Text
                If UserStuff.CurrentUser.Language = "English" Then
                    PaymentOrders_MN.lbnKontoTroska.Text = Me.LV.SelectedItems(0).SubItems(2).Text
                Else
                    PaymentOrders_MN.lbnKontoTroska.Text = Me.LV.SelectedItems(0).SubItems(1).Text
                End If
                PaymentOrders_MN.txtKontoTroska.Focus()
            Case Is = "PLMN_Konto"
                UgovoriODjelu_MN.txtKontoNaloga.Text = Me.LV.SelectedItems(0).Text
                If UserStuff.CurrentUser.Language = "English" Then
                    UgovoriODjelu_MN.lbnKontoNaloga.Text = Me.LV.SelectedItems(0).SubItems(2).Text
                Else
                    UgovoriODjelu_MN.lbnKontoNaloga.Text = Me.LV.SelectedItems(0).SubItems(1).Text
                End If
                UgovoriODjelu_MN.txtKontoNaloga.Focus()
            ' Searches the tree three levels deep for a node whose Tag equals the chosen code. If
            ' one exists, the user is asked whether to add it again, and answer 0 jumps past the
            ' close and keeps this form open.
            Case Is = "ReportCreator"
                Dim i As Integer
                Dim i1 As Integer
                Dim i2 As Integer
                Dim bPostoji As Boolean = False
                For i = 0 To ReportCreatorForm.TV.Nodes.Count - 1
                    For i1 = 0 To ReportCreatorForm.TV.Nodes(i).Nodes.Count - 1
                        For i2 = 0 To ReportCreatorForm.TV.Nodes(i).Nodes(i1).Nodes.Count - 1
                            If Me.LV.SelectedItems(0).Text = ReportCreatorForm.TV.Nodes(i).Nodes(i1).Nodes(i2).Tag Then
                                bPostoji = True
                                Exit For
                            End If
                        Next
                    Next
                Next
                If bPostoji Then
                    ShowYesNo(LoadRes(694, -1), LoadRes(572, -1), "FMS.Sys")
                    If gYesNo = 0 Then GoTo Izbaci
                End If

                ' The node shows "code - description" and keeps the bare code in Tag, which the
                ' duplicate check above compares against.
                Dim NewNode As New TreeNode
                If UserStuff.CurrentUser.Language = "English" Then
                    NewNode.Text = Me.LV.SelectedItems(0).Text & " - " & Me.LV.SelectedItems(0).SubItems(2).Text
                Else
                    NewNode.Text = Me.LV.SelectedItems(0).Text & " - " & Me.LV.SelectedItems(0).SubItems(1).Text
                End If
                NewNode.Tag = Me.LV.SelectedItems(0).Text
                NewNode.NodeFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
                ' Appends under whichever node is selected in the report tree, so that tree needs
                ' a selected node at this point.
                ReportCreatorForm.TV.SelectedNode.Nodes.Add(NewNode)
                ReportCreatorForm.TV.SelectedNode.ExpandAll()
            ' The MojaFirma targets copy only the code and pass focus along a fixed chain:
            ' ODKonto, Trosak, ZDRO, ZDRT, PIOO, PIOT, PorezO, PorezT. The last one keeps focus.
            Case Is = "MojaFirma_txtODKonto"
                MojaFirmaForm.txtODKonto.Text = Me.LV.SelectedItems(0).Text
                MojaFirmaForm.txtODKontoTrosak.Focus()
            Case Is = "MojaFirma_txtODKontoTrosak"
                MojaFirmaForm.txtODKontoTrosak.Text = Me.LV.SelectedItems(0).Text
                MojaFirmaForm.txtODKontoZDRO.Focus()
            Case Is = "MojaFirma_txtODKontoZDRO"
                MojaFirmaForm.txtODKontoZDRO.Text = Me.LV.SelectedItems(0).Text
                MojaFirmaForm.txtODKontoZDRT.Focus()
            Case Is = "MojaFirma_txtODKontoZDRT"
                MojaFirmaForm.txtODKontoZDRT.Text = Me.LV.SelectedItems(0).Text
                MojaFirmaForm.txtODKontoPIOO.Focus()
            Case Is = "MojaFirma_txtODKontoPIOO"
                MojaFirmaForm.txtODKontoPIOO.Text = Me.LV.SelectedItems(0).Text
                MojaFirmaForm.txtODKontoPIOT.Focus()
            Case Is = "MojaFirma_txtODKontoPIOT"
                MojaFirmaForm.txtODKontoPIOT.Text = Me.LV.SelectedItems(0).Text
                MojaFirmaForm.txtODKontoPorezO.Focus()
            Case Is = "MojaFirma_txtODKontoPorezO"
                MojaFirmaForm.txtODKontoPorezO.Text = Me.LV.SelectedItems(0).Text
                MojaFirmaForm.txtODKontoPorezT.Focus()
            Case Is = "MojaFirma_txtODKontoPorezT"
                MojaFirmaForm.txtODKontoPorezT.Text = Me.LV.SelectedItems(0).Text
                MojaFirmaForm.txtODKontoPorezT.Focus()
        End Select
        ' Reached for every target key, including unmatched ones, so accept always plays the exit
        ' sound and closes unless the ReportCreator branch jumped away.
        Sviraj("IZLAZ")
        Me.Close()

' Reached only by the GoTo in the ReportCreator branch; it leaves the form open so another account
' can be picked.
Izbaci:
    End Sub

End Class
