Imports System.Data.SqlClient

''' <summary>
''' Chart of accounts (tblKonta): account code, names, account type (customers, suppliers,
''' expenses, revenues) and the project the account belongs to (none = every project). The code
''' is the key, so it is entered only for a new account. The budget rows of a new account are
''' made by the refresh of the budget chart of accounts (BudgetKontaForm).
''' </summary>
Public Class KontaForm
    ''' <summary>
    ''' UserRights sets this, and New, Save, Delete and Modify each check it before changing
    ''' anything.
    ''' </summary>
    Dim MyReadOnly As Boolean = False
    ''' <summary>
    ''' The sorter is set only after the first PopulateLV, so the list first appears in the SQL
    ''' order by account code.
    ''' </summary>
    Dim lvwColumnSorter As ListViewColumnSorter

    Private Sub KontaForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combos are filled before PopulateLV because PopulateLV reads type names out of
        ' cboTip by index.
        Lock(False)
        Resursi()
        UserRights()
        PopulateCBOTip()
        PopulateCBOProjekat()
        PopulateLV()

        lvwColumnSorter = New ListViewColumnSorter()
        LV.ListViewItemSorter = lvwColumnSorter
    End Sub

    Private Sub Resursi()
        ' Both name columns and both name labels reuse one resource text, with " (English)" or "
        ' (Local)" added to tell them apart.
        Me.Text = LoadRes(40, -1)
        Me.CancelButton = cmdExit

        cmdNew.Text = LoadRes(41, 0)
        cmdModify.Text = LoadRes(42, 0)
        cmdDelete.Text = LoadRes(43, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)

        ColumnHeader1.Text = LoadRes(85, -1)
        ColumnHeader2.Text = LoadRes(71, -1) & " (English)"
        ColumnHeader3.Text = LoadRes(71, -1) & " (Local)"
        ColumnHeader4.Text = LoadRes(109, -1)
        ColumnHeader5.Text = LoadRes(53, -1)

        lblKonto.Text = LoadRes(85, -1) & ":"
        lblKontoEng.Text = LoadRes(71, -1) & " (English):"
        lblKontoLoc.Text = LoadRes(71, -1) & " (Local):"
        lblTip.Text = LoadRes(109, -1) & ":"
        lblProjekat.Text = LoadRes(53, -1) & ":"
    End Sub

    Private Sub UserRights()
        ' When CurrentUser.SA equals 1, the form becomes view-only. The edit buttons are hidden,
        ' and only the list, Print and Exit stay.
        If CurrentUser.SA = 1 Then
            MyReadOnly = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The type IDs are those BrowseKonta filters on: 1 customers, 2 suppliers, 3 expenses,
    ''' 4 revenues, 0 none. The index of each item equals its ID.
    ''' </summary>
    Private Sub PopulateCBOTip()
        ' Each item's ID is set to its position, so PopulateLV can find a type name by using
        ' KontoTypeID as an index. LoadFields finds the item by matching ID.
        Dim ch As clsComboHolder
        Dim Nazivi() As String = {"", LoadRes(36, -1), LoadRes(37, -1), LoadRes(110, -1), LoadRes(111, -1)}
        Dim i As Integer

        cboTip.Items.Clear()
        For i = 0 To Nazivi.Length - 1
            ch = New clsComboHolder
            ch.ID = i
            ch.Naziv = Nazivi(i)
            cboTip.Items.Add(ch)
        Next
    End Sub

    Private Sub PopulateCBOProjekat()
        Dim cmd As New SqlCommand("SELECT * FROM dbo.tblProjects ORDER BY ProjectShortName", AppGetDB())
        cmd.CommandType = CommandType.Text
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        ' The first item has ID 0 and no name. It stands for an account tied to no project, and
        ' ClearFields selects it.
        Dim ch As New clsComboHolder
        ch.ID = 0
        ch.Naziv = ""
        cboProjekat.Items.Clear()
        cboProjekat.Items.Add(ch)
        Do While dr.Read()
            ch = New clsComboHolder
            ch.ID = dr("ProjectID")
            ch.Naziv = NullToPrazno(dr("ProjectShortName"))
            cboProjekat.Items.Add(ch)
        Loop
        dr.Close()
    End Sub

    Private Sub PopulateLV()
        Dim sSQL As String
        ' The LEFT OUTER JOIN keeps accounts that have no project; they show a blank project cell.
        sSQL = "SELECT dbo.tblKonta.Konto, dbo.tblKonta.KontoEng, dbo.tblKonta.KontoLoc, dbo.tblKonta.KontoTypeID, dbo.tblProjects.ProjectShortName "
        sSQL &= "FROM dbo.tblKonta LEFT OUTER JOIN dbo.tblProjects ON dbo.tblKonta.ProjectID = dbo.tblProjects.ProjectID "
        sSQL &= "ORDER BY dbo.tblKonta.Konto"
        Dim cmd As New SqlCommand(sSQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        LV.Items.Clear()
        Do While dr.Read()
            Dim LI As New ListViewItem
            ' A NULL type becomes 0, which is item 0 with an empty name.
            Dim Tip As Integer = CInt(NullToNula(dr("KontoTypeID")))
            LI.Text = NullToPrazno(dr("Konto"))
            LI.SubItems.Add(NullToPrazno(dr("KontoEng")))
            LI.SubItems.Add(NullToPrazno(dr("KontoLoc")))
            ' A type ID outside the combo's range gets a blank cell instead of an index error.
            If Tip >= 0 And Tip < cboTip.Items.Count Then
                LI.SubItems.Add(cboTip.Items(Tip).Naziv)
            Else
                LI.SubItems.Add("")
            End If
            LI.SubItems.Add(NullToPrazno(dr("ProjectShortName")))
            LV.Items.Add(LI)
        Loop
        dr.Close()

        ' Selecting the first row gives Modify, Delete and the keys a target right away.
        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
    End Sub

    ''' <summary>
    ''' True hides the list and shows the edit panel. Print's button then turns into Save and Exit
    ''' into Cancel, and cmdPrint_Click and cmdExit_Click act on whether PN is visible. False
    ''' returns to the list.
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
            ' The panel takes the list's place in the top-left corner.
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
        txtKonto.Text = ""
        txtKontoEng.Text = ""
        txtKontoLoc.Text = ""
        ' Index 0 in both combos is the blank entry with ID 0, so Save always finds a selected
        ' item.
        cboTip.SelectedIndex = 0
        cboProjekat.SelectedIndex = 0
    End Sub

    Private Sub LoadFields()
        Dim X As Integer
        ClearFields()
        ' If nothing is selected, the fields stay cleared.
        If LV.SelectedItems.Count = 0 Then Exit Sub

        Dim cmd As New SqlCommand("SELECT * FROM dbo.tblKonta WHERE Konto=@Konto", AppGetDB())
        cmd.CommandType = CommandType.Text
        ' The code in the selected row's first cell is the key read back from tblKonta.
        cmd.Parameters.AddWithValue("@Konto", LV.SelectedItems(0).Text)
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        cmd.Dispose()

        Do While dr.Read()
            ' lblCode gets the real code here, so Save sees something other than "-1" and calls
            ' KontaModify.
            lblCode.Text = NullToPrazno(dr("Konto"))
            txtKonto.Text = NullToPrazno(dr("Konto"))
            txtKontoEng.Text = NullToPrazno(dr("KontoEng"))
            txtKontoLoc.Text = NullToPrazno(dr("KontoLoc"))
            ' The combo is chosen by matching ID, not position. If no ID matches, index 0 stays
            ' selected from ClearFields.
            For X = 0 To cboTip.Items.Count - 1
                If cboTip.Items(X).ID = NullToNula(dr("KontoTypeID")) Then
                    cboTip.SelectedIndex = X
                    Exit For
                End If
            Next
            For X = 0 To cboProjekat.Items.Count - 1
                If cboProjekat.Items(X).ID = NullToNula(dr("ProjectID")) Then
                    cboProjekat.SelectedIndex = X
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
        ' "-1" marks a new account; only then may the code be typed.
        lblCode.Text = "-1"
        txtKonto.Enabled = True
        txtKonto.Focus()
    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Delete()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' While the edit panel is visible, this button saves; otherwise it prints the list.
        If PN.Visible = False Then
            Print()
        Else
            Save()
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' While editing, Exit drops the changes and returns to the list without closing the form.
        If PN.Visible Then
            Lock(False)
            Exit Sub
        End If
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    Private Sub LV_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LV.ColumnClick
        ' Clicking the same column again flips the sort direction. A new column starts in
        ' ascending order.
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
        ' After sorting, the top row is selected and scrolled into view, so the keys still have a
        ' target.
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
        ' Enter edits and Delete removes the selected account, which has the same effect as the
        ' buttons.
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
        Dim Konto As String
        Dim i As Integer

        If MyReadOnly Then Exit Sub
        ' The code and the English name are required; the local name, type and project may be left
        ' empty or blank.
        If txtKonto.Text = "" Then sMSG &= MM(lblKonto.Text)
        If txtKontoEng.Text = "" Then sMSG &= MM(lblKontoEng.Text)
        If sMSG <> "" Then
            MsgBox(MME(sMSG))
            Exit Sub
        End If

        If lblCode.Text = "-1" Then
            ' The code is the key: a second account with the same code is refused.
            If ProvjeraBrisanja("dbo.tblKonta", "Konto", txtKonto.Text) = False Then
                WarningMessage(LoadRes(694, -1) & vbNewLine & txtKonto.Text)
                Exit Sub
            End If
            ' KontaNew and KontaModify get the same five parameters; which one runs depends only
            ' on lblCode.
            cmd = New SqlCommand("KontaNew", AppGetDB())
        Else
            cmd = New SqlCommand("KontaModify", AppGetDB())
        End If
        cmd.CommandType = CommandType.StoredProcedure

        ' The 16-character code size matches the @Konto parameter KarticaPartner uses to read
        ' postings.
        par = New SqlParameter("@Konto", SqlDbType.NVarChar, 16)
        par.Value = txtKonto.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@KontoTypeID", SqlDbType.Int)
        par.Value = cboTip.SelectedItem.ID
        cmd.Parameters.Add(par)

        par = New SqlParameter("@ProjectID", SqlDbType.Int)
        par.Value = cboProjekat.SelectedItem.ID
        cmd.Parameters.Add(par)

        par = New SqlParameter("@KontoEng", SqlDbType.NVarChar, 64)
        par.Value = txtKontoEng.Text
        cmd.Parameters.Add(par)

        par = New SqlParameter("@KontoLoc", SqlDbType.NVarChar, 64)
        par.Value = txtKontoLoc.Text
        cmd.Parameters.Add(par)

        cmd.ExecuteNonQuery()
        cmd.Dispose()
        Konto = txtKonto.Text
        ' The log holds lblCode, so a new account shows as "-1" followed by its code.
        Log("Save Account:" & lblCode.Text & "-" & Konto)

        ' After the list reloads, the saved account is found again by code, then selected, focused
        ' and scrolled into view.
        PopulateLV()
        For i = 0 To LV.Items.Count - 1
            If LV.Items(i).Text = Konto Then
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

        ' The account cannot be deleted while its code is used as Konto in tblGkMaster or
        ' tblSheme, or as Protukonto in tblSSMaster. Each table in use is listed in the warning.
        If ProvjeraBrisanja("dbo.tblGkMaster", "Konto", LV.SelectedItems(0).Text) = False Then sPor &= " - tblGkMaster" & vbNewLine
        If ProvjeraBrisanja("dbo.tblSSMaster", "Protukonto", LV.SelectedItems(0).Text) = False Then sPor &= " - tblSSMaster" & vbNewLine
        If ProvjeraBrisanja("dbo.tblSheme", "Konto", LV.SelectedItems(0).Text) = False Then sPor &= " - tblSheme" & vbNewLine

        If sPor <> "" Then
            WarningMessage(LoadRes(263) & ":" & vbNewLine & sPor & vbNewLine & LoadRes(264))
            Exit Sub
        End If

        ' ShowYesNo stores the answer in gYesNo, and 0 means the user declined.
        ShowYesNo(LoadRes(58), LV.SelectedItems(0).Text & " " & LV.SelectedItems(0).SubItems(1).Text, LoadRes(17))
        If gYesNo = 0 Then Exit Sub

        cmd = New SqlCommand("DELETE FROM dbo.tblKonta WHERE Konto=@Konto", AppGetDB())
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@Konto", LV.SelectedItems(0).Text)
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        ' The log line is written before PopulateLV clears the list, while the deleted row is
        ' still selected.
        Log("Delete Account:" & LV.SelectedItems(0).Text & "-" & LV.SelectedItems(0).SubItems(1).Text)

        PopulateLV()
    End Sub

    Private Sub Modify()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub
        Lock(True)
        ' Lock runs before LoadFields so the panel is showing when the fields are filled. Focus
        ' then goes to the English name, the first box that can be edited.
        LoadFields()
        ' The code is the key of the account and of its postings; it stays as it is here.
        txtKonto.Enabled = False
        txtKontoEng.Focus()
    End Sub

    Private Sub Print()
        Dim MyReport As DevExpress.XtraReports.UI.XtraReport
        Dim printTool As DevExpress.XtraReports.UI.ReportPrintTool

        ' The report prints the list as shown, in its current sort order.
        MyReport = New rptx_LVPrint(Me.Text, LV)
        printTool = New DevExpress.XtraReports.UI.ReportPrintTool(MyReport, False)
        printTool.ShowRibbonPreview()
    End Sub

End Class
