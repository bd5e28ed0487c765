Imports System.Data.SqlClient

''' <summary>
''' Fixed asset register (tblStalnaSredstva): code, inventory number, names, project, purchase
''' date and nomenclature group. The code (Sifra) ties the asset to its postings in tblSSMaster;
''' StalnaNew gives a new asset the next free code.
''' </summary>
Public Class StalnaForm
    ''' <summary>
    ''' Set only by UserRights, and checked again by cmdNew_Click, Save, Delete and Modify, so the
    ''' Enter, Delete and double-click paths are blocked as well as the hidden buttons.
    ''' </summary>
    Dim MyReadOnly As Boolean = False
    Dim lvwColumnSorter As ListViewColumnSorter

    Private Sub StalnaForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lock(False) makes cmdNew, cmdModify and cmdDelete visible, so UserRights must run after
        ' it for its hiding to last.
        Lock(False)
        Resursi()
        UserRights()
        ' Both combos are filled before any record can be edited, because ClearFields and
        ' LoadFields select entries in them by index and by ID.
        PopulateCBOProjekat()
        PopulateCBONomGrupa()
        PopulateLV()

        lvwColumnSorter = New ListViewColumnSorter()
        LV.ListViewItemSorter = lvwColumnSorter
    End Sub

    Private Sub Resursi()
        Me.Text = LoadRes(150, -1)
        ' Escape runs cmdExit_Click, which returns from the edit panel to the list rather than
        ' closing the form while the panel is shown.
        Me.CancelButton = cmdExit

        cmdNew.Text = LoadRes(41, 0)
        cmdModify.Text = LoadRes(42, 0)
        cmdDelete.Text = LoadRes(43, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)

        ' The header order matches the order of the subitems that PopulateLV adds to each row.
        ColumnHeader1.Text = LoadRes(118, -1)
        ColumnHeader2.Text = LoadRes(113, -1)
        ColumnHeader3.Text = LoadRes(71, -1) & " (Local)"
        ColumnHeader4.Text = LoadRes(71, -1) & " (English)"
        ColumnHeader5.Text = LoadRes(53, -1)
        ColumnHeader6.Text = LoadRes(90, -1)
        ColumnHeader7.Text = LoadRes(151, -1)

        lblInvBroj.Text = LoadRes(113, -1) & ":"
        lblNazivLoc.Text = LoadRes(71, -1) & " (Local):"
        lblNazivEng.Text = LoadRes(71, -1) & " (English):"
        lblProjekat.Text = LoadRes(53, -1) & ":"
        lblDatNabavke.Text = LoadRes(90, -1) & ":"
        lblNomGrupa.Text = LoadRes(151, -1) & ":"
    End Sub

    Private Sub UserRights()
        ' In read-only mode the edit buttons never become visible again, because Lock(False) is
        ' reached only from Load, from Save or from leaving the edit panel, and the last two need
        ' an edit that MyReadOnly blocks.
        If CurrentUser.FA = 1 Then
            MyReadOnly = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
        End If
    End Sub

    Private Sub PopulateCBOProjekat()
        ' Only the projects returned for the current user are listed, so an asset whose ProjekatID
        ' is missing here loads with no project selected, and Save then asks for one.
        Dim cmd As New SqlCommand("ProjectsFilter", AppGetDB())
        cmd.CommandType = CommandType.StoredProcedure
        cmd.Parameters.AddWithValue("@UserID", CurrentUser.UserID)
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        Dim ch As clsComboHolder
        cboProjekat.Items.Clear()
        Do While dr.Read()
            ch = New clsComboHolder
            ch.ID = dr("ProjectID")
            ch.Naziv = NullToPrazno(dr("ProjectShortName"))
            cboProjekat.Items.Add(ch)
        Loop
        dr.Close()
    End Sub

    Private Sub PopulateCBONomGrupa()
        Dim cmd As New SqlCommand("SELECT * FROM dbo.tblNomGrupe ORDER BY NomenklaturaID", AppGetDB())
        cmd.CommandType = CommandType.Text
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        ' The leading entry with ID 0 and empty text is what ClearFields selects and what Save
        ' sends as @NomGrupaID when no group is chosen.
        Dim ch As New clsComboHolder
        ch.ID = 0
        ch.Naziv = ""
        cboNomGrupa.Items.Clear()
        cboNomGrupa.Items.Add(ch)
        Do While dr.Read()
            ch = New clsComboHolder
            ch.ID = dr("NomenklaturaID")
            ' The text joins id and name, so group 12 named "Oprema" is shown as "12 - Oprema".
            ch.Naziv = CStr(dr("NomenklaturaID")) & " - " & NullToPrazno(dr("Naziv"))
            cboNomGrupa.Items.Add(ch)
        Loop
        dr.Close()
    End Sub

    Private Sub PopulateLV()
        Dim sSQL As String
        sSQL = "SELECT dbo.tblStalnaSredstva.*, dbo.tblProjects.ProjectShortName "
        ' The LEFT OUTER JOIN keeps assets with no matching project; their ProjectShortName comes
        ' back NULL and is shown empty.
        sSQL &= "FROM dbo.tblStalnaSredstva LEFT OUTER JOIN dbo.tblProjects ON dbo.tblStalnaSredstva.ProjekatID = dbo.tblProjects.ProjectID "
        sSQL &= "ORDER BY dbo.tblStalnaSredstva.Sifra"
        Dim cmd As New SqlCommand(sSQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        LV.Items.Clear()
        Do While dr.Read()
            Dim LI As New ListViewItem
            ' The item text is the asset's code, which LoadFields, Delete and the reselection in
            ' Save use as the record key.
            LI.Text = CStr(dr("Sifra"))
            LI.SubItems.Add(NullToPrazno(dr("InvBroj")))
            LI.SubItems.Add(NullToPrazno(dr("NazivLoc")))
            LI.SubItems.Add(NullToPrazno(dr("NazivEng")))
            LI.SubItems.Add(NullToPrazno(dr("ProjectShortName")))
            If IsDBNull(dr("DatNabavke")) Then
                LI.SubItems.Add("")
            Else
                LI.SubItems.Add(FormatDateTime(dr("DatNabavke"), DateFormat.ShortDate))
            End If
            ' This column shows the raw group id, not the group name.
            LI.SubItems.Add(NullToPrazno(dr("NomGrupaID")))
            LV.Items.Add(LI)
        Loop
        dr.Close()

        ' Selecting the first row gives Enter, Delete and cmdModify a target right after the list
        ' is filled.
        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
    End Sub

    ''' <summary>
    ''' True swaps the list for the edit panel and turns cmdPrint into the save button and cmdExit
    ''' into the cancel button, and cmdPrint_Click and cmdExit_Click branch on PN.Visible to match.
    ''' </summary>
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
            ' The panel is moved to the top-left corner, where it takes the place of the hidden
            ' list.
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
        txtInvBroj.Text = ""
        txtNazivLoc.Text = ""
        txtNazivEng.Text = ""
        txtDatNabavke.Text = ""
        cboProjekat.SelectedIndex = -1
        ' Index 0 exists only once PopulateCBONomGrupa has added its blank entry; lblCode is not
        ' reset here and is set by the caller.
        cboNomGrupa.SelectedIndex = 0
    End Sub

    Private Sub LoadFields()
        Dim X As Integer
        ClearFields()
        If LV.SelectedItems.Count = 0 Then Exit Sub

        ' The record is read again by code rather than taken from the list row, so the fields show
        ' what is stored now.
        Dim cmd As New SqlCommand("SELECT * FROM dbo.tblStalnaSredstva WHERE Sifra=@Sifra", AppGetDB())
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@Sifra", LV.SelectedItems(0).Text)
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        Do While dr.Read()
            lblCode.Text = CStr(dr("Sifra"))
            txtInvBroj.Text = NullToPrazno(dr("InvBroj"))
            txtNazivLoc.Text = NullToPrazno(dr("NazivLoc"))
            txtNazivEng.Text = NullToPrazno(dr("NazivEng"))
            If Not IsDBNull(dr("DatNabavke")) Then txtDatNabavke.Text = FormatDateTime(dr("DatNabavke"), DateFormat.ShortDate)
            ' If no project or group matches the stored ID, the selection left by ClearFields
            ' stays, which is none for the project and the blank entry for the group.
            For X = 0 To cboProjekat.Items.Count - 1
                If cboProjekat.Items(X).ID = NullToNula(dr("ProjekatID")) Then
                    cboProjekat.SelectedIndex = X
                    Exit For
                End If
            Next
            For X = 0 To cboNomGrupa.Items.Count - 1
                If cboNomGrupa.Items(X).ID = NullToNula(dr("NomGrupaID")) Then
                    cboNomGrupa.SelectedIndex = X
                    Exit For
                End If
            Next
        Loop
        dr.Close()
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        If MyReadOnly Then Exit Sub
        ClearFields()
        Lock(True)
        ' The code "-1" marks a new asset: Save then calls StalnaNew and reads the new code back
        ' from the output parameter @Sifra.
        lblCode.Text = "-1"
        txtInvBroj.Focus()
    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Delete()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' The same button prints in list mode and saves in edit mode.
        If PN.Visible = False Then
            Print()
        Else
            Save()
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Leaving the edit panel discards the typed values without saving.
        If PN.Visible Then
            Lock(False)
            Exit Sub
        End If
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    Private Sub LV_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LV.ColumnClick
        ' Clicking the sorted column again flips its order, and clicking another column sorts it
        ' ascending; afterwards the first row is selected, so the earlier selection is lost.
        If e.Column = lvwColumnSorter.SortColumn Then
            If lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending Then
                lvwColumnSorter.Order = Windows.Forms.SortOrder.Descending
            Else
                lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending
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

    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Modify()
        ElseIf e.KeyCode = Keys.Delete Then
            Delete()
        End If
    End Sub

    Private Sub Save()
        Dim cmd As SqlCommand
        Dim par As SqlParameter
        Dim sMSG As String = ""
        Dim currid As Integer
        Dim i As Integer

        If MyReadOnly Then Exit Sub
        ' The missing fields are collected into one message, so a user who leaves all three empty
        ' sees them listed together and nothing is written.
        If txtNazivLoc.Text = "" Then sMSG &= MM(lblNazivLoc.Text)
        If cboProjekat.SelectedIndex = -1 Then sMSG &= MM(lblProjekat.Text)
        If txtDatNabavke.Text = "" Then sMSG &= MM(lblDatNabavke.Text)
        If sMSG <> "" Then
            MsgBox(MME(sMSG))
            Exit Sub
        End If

        If lblCode.Text = "-1" Then
            cmd = New SqlCommand("StalnaNew", AppGetDB())
        Else
            cmd = New SqlCommand("StalnaModify", AppGetDB())
        End If
        cmd.CommandType = CommandType.StoredProcedure

        par = New SqlParameter("@Sifra", SqlDbType.Int)
        If lblCode.Text = "-1" Then
            par.Direction = ParameterDirection.Output
        Else
            par.Value = lblCode.Text
        End If
        cmd.Parameters.Add(par)

        par = New SqlParameter("@NazivLoc", SqlDbType.NVarChar, 64)
        par.Value = txtNazivLoc.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@NazivEng", SqlDbType.NVarChar, 64)
        par.Value = txtNazivEng.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@InvBroj", SqlDbType.NVarChar, 255)
        par.Value = txtInvBroj.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@ProjekatID", SqlDbType.Int)
        par.Value = cboProjekat.SelectedItem.ID
        cmd.Parameters.Add(par)

        par = New SqlParameter("@DatNabavke", SqlDbType.SmallDateTime)
        ' CDate reads the text under the current regional settings and throws if it is not a date,
        ' in which case Save stops before the procedure runs.
        par.Value = CDate(txtDatNabavke.Text)
        cmd.Parameters.Add(par)

        par = New SqlParameter("@NomGrupaID", SqlDbType.Int)
        par.Value = cboNomGrupa.SelectedItem.ID
        cmd.Parameters.Add(par)

        cmd.ExecuteNonQuery()
        If lblCode.Text = "-1" Then
            ' The code for a new asset comes from the output parameter only after ExecuteNonQuery
            ' has run, and currid is then used to find the saved row in the reloaded list.
            currid = CInt(cmd.Parameters("@Sifra").Value)
        Else
            currid = CInt(lblCode.Text)
        End If
        cmd.Dispose()
        Log("Save Fixed Asset:" & lblCode.Text & "-" & txtNazivLoc.Text)

        ' Reloading the list rebuilds every item, so the saved row has to be searched for again by
        ' its code to be reselected.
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
        Lock(False)
    End Sub

    Private Sub Delete()
        Dim sPor As String = ""
        Dim cmd As SqlCommand

        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub

        ' The asset cannot be deleted while tblSSMaster still holds postings under its code; sPor
        ' collects the names of the blocking tables for the warning.
        If ProvjeraBrisanja("dbo.tblSSMaster", "Sifra", LV.SelectedItems(0).Text) = False Then sPor &= " - tblSSMaster" & vbNewLine

        If sPor <> "" Then
            WarningMessage(LoadRes(263) & ":" & vbNewLine & sPor & vbNewLine & LoadRes(264))
            Exit Sub
        End If

        ' The prompt shows the asset's local name from the third column, and a gYesNo of 0 cancels
        ' the delete.
        ShowYesNo(LoadRes(58), LV.SelectedItems(0).SubItems(2).Text, LoadRes(17))
        If gYesNo = 0 Then Exit Sub

        cmd = New SqlCommand("DELETE FROM dbo.tblStalnaSredstva WHERE Sifra=@Sifra", AppGetDB())
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@Sifra", LV.SelectedItems(0).Text)
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        ' The log reads the selected item before PopulateLV clears the list, so this order is
        ' needed.
        Log("Delete Fixed Asset:" & LV.SelectedItems(0).Text & "-" & LV.SelectedItems(0).SubItems(2).Text)

        PopulateLV()
    End Sub

    Private Sub Modify()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub
        ' Lock runs before LoadFields, so the panel is already shown when the fields are filled
        ' and focus is set.
        Lock(True)
        LoadFields()
        txtInvBroj.Focus()
    End Sub

    Private Sub Print()
        Dim MyReport As DevExpress.XtraReports.UI.XtraReport
        Dim printTool As DevExpress.XtraReports.UI.ReportPrintTool

        MyReport = New rptx_LVPrint(Me.Text, LV)
        printTool = New DevExpress.XtraReports.UI.ReportPrintTool(MyReport, False)
        ' ShowRibbonPreview opens a preview window, from which printing is started, rather than
        ' printing directly.
        printTool.ShowRibbonPreview()
    End Sub

End Class
