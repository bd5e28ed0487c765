' Shows and edits one project's budget as a grid of expenditure categories by activities, and
' prints a budget-versus-actual report for it. On load, PopulateLB fills LB with the projects the
' stored procedure allows for the current user. PopulateLV rebuilds LV for the selected project
' each time the selection changes. Modify opens PNL with one generated text box per LV column, and
' Snimi writes those amounts back and reloads the grid. While PNL is visible, cmdPrint and cmdExit
' act as save and cancel rather than print and exit, so every button handler first checks
' PNL.Visible.
Imports System.Data.SqlClient

Public Class BudgetEUForm

    ''' <summary>
    ''' The order matters: captions first, then the project list, whose first-item selection lets
    ''' PopulateLV find a selected project.
    ''' </summary>
    Private Sub BudgetEUForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        PopulateLB()
        PopulateLV()
    End Sub

    Private Sub Resursi()
        'Forma

        Me.Text = LoadRes(176, -1) + " EU "

        ' Escape now runs cmdExit_Click, which closes the form when no edit is open and cancels
        ' the edit when PNL is showing.
        Me.CancelButton = Me.cmdExit

        cmdModify.Text = LoadRes(42, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)

        lblCurrency.Text = MojaFirma.Currency

        ColumnHeader1.Text = "ID"

        ColumnHeader2.Text = LoadRes(53, -1)

    End Sub

    Private Sub PopulateLB()
        Dim cmdData As SqlCommand
        Dim pParam As SqlParameter
        Dim rsData As SqlDataReader
        Dim lstData As ListViewItem

        Cursor.Current = Cursors.WaitCursor

        'Ovo se popunjava sa sp-om jer je uslovljeno korisnikom
        'Privilegije korisnika 
        '1. Svi aktivni na nivou projekta, kompomente i aktivnosti (tj sadrzaj tabele tblUserProjectRights
        '2. Samo prekoreni na nivou projekta (bez obzira sta se nalazi u tabeli tblUserProjectRights
        'Ono sto ovo razlikuje od trial balance-a jeste da se u stavku 2 uz svaki projekat vezani zaposleni

        cmdData = New SqlCommand("ProjectsFilter", AppGetDB)

        cmdData.CommandType = CommandType.StoredProcedure

        ' The stored procedure decides which projects this user may see, so the list differs per
        ' user.
        pParam = New SqlParameter("@UserID", SqlDbType.Int)
        pParam.Value = CurrentUser.UserID
        cmdData.Parameters.Add(pParam)

        rsData = cmdData.ExecuteReader()
        cmdData.Dispose()

        LB.Items.Clear()

        ' One ListViewItem per returned row; an empty result leaves LB empty, and PopulateLV then
        ' clears LV and stops.
        While rsData.Read()
            lstData = New ListViewItem
            lstData.Text = rsData("ProjectID")
            lstData.SubItems.Add(NullToPrazno(rsData("ProjectShortName")))
            LB.Items.Add(lstData)
        End While
        rsData.Close()

        ' Selecting the first project gives PopulateLV and Printaj the LB.SelectedItems(0) they
        ' read.
        If LB.Items.Count > 0 Then LB.Items(0).Selected = True

        Cursor.Current = Cursors.Default


    End Sub

    ''' <summary>
    ''' Builds a pivot for the selected project. Column 0 holds the category, there is one column
    ''' per activity (sorted by English name), and the last column is TOTAL. Each category becomes
    ''' one row, and a final TOTAL row sums every column. Example: activities A and B give columns
    ''' Expenditure, A, B, TOTAL (Count = 4), so the activity columns are indexes 1 to Count-2 = 2.
    ''' </summary>
    Private Sub PopulateLV()

        Dim sSQL As String = ""
        Dim cmdData As SqlCommand
        Dim daData As SqlDataAdapter
        Dim dtData As DataTable
        Dim objData As System.Windows.Forms.ColumnHeader
        Dim i, j As Integer
        Dim lstData As ListViewItem
        Dim dTotal As Double = 0


        Cursor.Current = Cursors.WaitCursor

        LV.Items.Clear()
        LV.Columns.Clear()

        ' With no project selected, the list stays empty and headerless.
        If LB.SelectedItems.Count = 0 Then
            Cursor.Current = Cursors.Default
            Exit Sub
        End If

        'Prva kolona u listvjewu je kategorija
        objData = New System.Windows.Forms.ColumnHeader
        objData.Text = "Expenditure"
        objData.Width = 120
        objData.TextAlign = HorizontalAlignment.Left

        LV.Columns.Add(objData)

        sSQL = "SELECT * FROM dbo.tblAktivnosti WHERE ProjectID=@ProjectID ORDER BY AktivnostNazivENG "

        cmdData = New SqlCommand(sSQL, AppGetDB)
        cmdData.CommandType = CommandType.Text
        cmdData.Parameters.AddWithValue("@ProjectID", LB.SelectedItems(0).Text)
        daData = New SqlDataAdapter(cmdData)
        dtData = New DataTable
        daData.Fill(dtData)
        daData.Dispose()
        cmdData.Dispose()

        Dim dArrColTot As Double()
        Dim sPrevKat As String


        ' These headers are later matched by text against each budget row's activity name, so the
        ' header text doubles as the column key.
        For i = 0 To dtData.Rows.Count - 1
            objData = New System.Windows.Forms.ColumnHeader

            objData.Text = dtData.Rows(i)("AktivnostNazivENG")
            objData.Width = 80
            objData.TextAlign = HorizontalAlignment.Right
            LV.Columns.Add(objData)
        Next

        dtData.Dispose()

        'Total kolona
        objData = New System.Windows.Forms.ColumnHeader
        ' TOTAL is always the last column; the loops below rely on it sitting at index Count-1.
        objData.Text = "TOTAL"
        objData.Width = 80
        objData.TextAlign = HorizontalAlignment.Right
        LV.Columns.Add(objData)


        ' Rows come sorted by category and then activity, which lets the loop below build each
        ' category row in one pass by watching for a change of category name.
        sSQL = "SELECT dbo.tblTroskoviGrupe.TrosakGrupaEng, dbo.tblAktivnosti.AktivnostNazivENG, dbo.tblBudgetEU.Iznos "
        sSQL += " FROM dbo.tblBudgetEU INNER JOIN "
        sSQL += " dbo.tblTroskoviGrupe ON dbo.tblBudgetEU.KatID = dbo.tblTroskoviGrupe.TrosakGrupaID INNER JOIN "
        sSQL += " dbo.tblAktivnosti ON dbo.tblBudgetEU.KompID = dbo.tblAktivnosti.AktivnostID "
        sSQL += " WHERE dbo.tblBudgetEU.ProjectID=@ProjectID "
        sSQL += " ORDER BY dbo.tblTroskoviGrupe.TrosakGrupaEng, dbo.tblAktivnosti.AktivnostNazivENG "

        cmdData = New SqlCommand(sSQL, AppGetDB)
        cmdData.CommandType = CommandType.Text
        cmdData.Parameters.AddWithValue("@ProjectID", LB.SelectedItems(0).Text)
        daData = New SqlDataAdapter(cmdData)
        dtData = New DataTable
        daData.Fill(dtData)
        daData.Dispose()
        cmdData.Dispose()

        ' Without budget rows no category rows or TOTAL row are added, so the list shows only
        ' headers.
        If dtData.Rows.Count = 0 Then
            Cursor.Current = Cursors.Default
            Exit Sub
        End If

        ' sPrevKat holds the category of the row being built. The empty start value marks that no
        ' row is pending yet.
        sPrevKat = ""
        For i = 0 To dtData.Rows.Count - 1
            If sPrevKat <> dtData.Rows(i)("TrosakGrupaEng") Then

                'Ako ne koristim stavljam total i kreiram novu i pocetak
                If sPrevKat <> "" Then
                    ' The category changed, so the pending row is closed with its running total in
                    ' the TOTAL column and added to LV.
                    lstData.SubItems.Add(FormatNumber(dTotal, 2))
                    LV.Items.Add(lstData)
                    dTotal = 0
                End If

                lstData = New ListViewItem
                lstData.Text = dtData.Rows(i)("TrosakGrupaEng")
                ' Every activity column starts at zero, and each budget row is placed in the
                ' column whose header equals its activity name.
                For j = 1 To LV.Columns.Count - 2
                    lstData.SubItems.Add(FormatNumber(0, 2))
                Next
                ' A budget row whose activity has no matching header is not shown in any cell, but
                ' its amount still goes into the row total.
                For j = 1 To LV.Columns.Count - 2
                    If LV.Columns(j).Text = dtData.Rows(i)("AktivnostNazivENG") Then lstData.SubItems(j).Text = FormatNumber(dtData.Rows(i)("IZNOS"), 2) : Exit For
                Next
                dTotal += dtData.Rows(i)("IZNOS")
            Else
                ' Same category as the previous record: fill its activity cell in the pending row
                ' and keep adding to the total. Example: records Staff/A 200, Travel/A 100,
                ' Travel/B 50 give rows Staff (200.00, 0.00, 200.00) and Travel (100.00, 50.00,
                ' 150.00).
                For j = 1 To LV.Columns.Count - 2
                    If LV.Columns(j).Text = dtData.Rows(i)("AktivnostNazivENG") Then lstData.SubItems(j).Text = FormatNumber(dtData.Rows(i)("IZNOS"), 2) : Exit For
                Next
                dTotal += dtData.Rows(i)("IZNOS")
            End If
            sPrevKat = dtData.Rows(i)("TrosakGrupaEng")
        Next

        ' The loop only closes a row when the category changes, so the last category row is
        ' finished here.
        lstData.SubItems.Add(FormatNumber(dTotal, 2))
        LV.Items.Add(lstData)
        dTotal = 0

        dtData.Dispose()

        ' Gives one slot per column, indexes 0 to Count-1. Slot j holds the sum of SubItems(j+1),
        ' so the last used slot (Count-2) is the TOTAL column.
        ReDim Preserve dArrColTot(LV.Columns.Count - 1)


        ' Sums the formatted cell texts back into numbers, including each row's TOTAL cell. With
        ' the example above, the TOTAL row reads 300.00, 50.00, 350.00.
        For i = 0 To LV.Items.Count - 1
            For j = 0 To LV.Columns.Count - 2
                dArrColTot(j) = dArrColTot(j) + LV.Items(i).SubItems(j + 1).Text
            Next
        Next

        ' This row is labelled "TOTAL", which is how Modify recognises it and refuses to edit it.
        lstData = New ListViewItem
        lstData.Text = "TOTAL"
        For j = 0 To LV.Columns.Count - 2
            lstData.SubItems.Add(FormatNumber(dArrColTot(j), 2))
        Next

        LV.Items.Add(lstData)

        ' A TOTAL row was just added, so LV always has at least one item at this point.
        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
        Cursor.Current = Cursors.Default

    End Sub

#Region "Unos i Izmjena"

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' cmdPrint prints while browsing and saves while PNL is open, matching the caption LockPNL
        ' gave it.
        If Not PNL.Visible Then
            Printaj()
        Else
            Snimi()
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' cmdExit closes the form while browsing; while PNL is open it only hides PNL and discards
        ' the typed values.
        If Not PNL.Visible Then
            Sviraj("IZLAZ")
            Me.Close()
        Else
            LockPNL(False)
        End If
    End Sub

    Private Sub cmdPrint_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdPrint.MouseDown
        ' A right click prints the same report with amounts divided into EUR; it does nothing
        ' while editing.
        If e.Button.ToString = "Right" Then
            If Not PNL.Visible Then Printaj(True)
        End If

    End Sub

    ''' <summary>
    ''' True enters edit mode: PNL is shown and LB and LV are disabled, so the project and category
    ''' cannot change under the open edit. False restores browsing mode and the original captions.
    ''' </summary>
    Private Sub LockPNL(ByVal ulaz As Boolean)

        'Lock panel
        If Not ulaz Then

            PNL.Visible = False
            LB.Enabled = True
            LV.Enabled = True
            cmdModify.Visible = True
            cmdPrint.Text = LoadRes(44, 0)
            cmdExit.Text = LoadRes(22, 0)
        Else
            PNL.Location = New System.Drawing.Point(102, 12)
            PNL.BringToFront()
            PNL.Visible = True
            LB.Enabled = False
            LV.Enabled = False
            cmdModify.Visible = False
            cmdPrint.Text = LoadRes(55, 0)
            cmdExit.Text = LoadRes(45, 0)
        End If

    End Sub

    ''' <summary>
    ''' Every change of project rebuilds the whole grid from the database.
    ''' </summary>
    Private Sub LB_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB.SelectedIndexChanged
        PopulateLV()
    End Sub

    ''' <summary>
    ''' Opens the editor for the selected category row. It removes the previously generated controls
    ''' (tagged "NEW"), then adds a label and text box for every column after the first, TOTAL
    ''' included, each pair 27 pixels below the last. Each text box gets the row's current cell
    ''' text. Because this text box is disabled, Totals treats it as the sum field.
    ''' </summary>
    Private Sub Modify()


        Dim lblCtrl As Label
        Dim txtCtrl As TextBox
        Dim iTop As Integer
        Dim iTopT As Integer
        Dim i As Integer = 0


        ' The summary row is built by PopulateLV, not stored, so it cannot be edited.
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If LV.SelectedItems(0).Text = "TOTAL" Then
            Exit Sub
        End If

        'Kategorija
        txtProject.Text = LB.SelectedItems(0).SubItems(1).Text

        txtExpenditure.Text = LV.SelectedItems(0).Text


        For Each ctrl As Control In PNL.Controls
            If ctrl.Tag = "NEW" Then
                PNL.Controls.Remove(ctrl)
                ctrl.Dispose()
            End If
        Next

        ' Walks backwards so that removing a control does not shift the index of controls not yet
        ' checked.
        i = PNL.Controls.Count - 1

        While i >= 0
            Dim ctrlR As Control = PNL.Controls(i)
            If ctrlR.Tag = "NEW" Then
                PNL.Controls.Remove(ctrlR)
                ctrlR.Dispose()
            End If
            i -= 1
        End While


        iTop = 78
        iTopT = 75

        'Dodje na sve iteme u listview-u
        For i = 1 To LV.Columns.Count - 1

            lblCtrl = New Label
            lblCtrl.Text = LV.Columns.Item(i).Text
            lblCtrl.Location = New System.Drawing.Point(43, iTop)
            lblCtrl.Size = New System.Drawing.Size(168, 13)

            iTop += 27
            lblCtrl.Name = "lbl_" & i
            lblCtrl.Tag = "NEW"

            AddHandler lblCtrl.Click, AddressOf onlblClick

            PNL.Controls.Add(lblCtrl)

            txtCtrl = New TextBox
            txtCtrl.Size = New System.Drawing.Size(306, 21)
            txtCtrl.Location = New System.Drawing.Point(217, iTopT)
            iTopT += 27

            ' Names carry the column index after a four-character prefix ("lbl_" or "txt_"), so
            ' Substring(4) gives the index back. For example, "txt_3" gives 3.
            txtCtrl.Name = "txt_" & CStr(i)

            txtCtrl.Tag = "NEW"

            ' The activity name stored here is what Snimi sends as @Komp to find the budget row,
            ' so it must equal the tblAktivnosti name.
            txtCtrl.AccessibleDescription = LV.Columns.Item(i).Text

            AddHandler txtCtrl.LostFocus, AddressOf ontxtLostFocus

            If LV.Columns.Item(i).Text = "TOTAL" Then
                txtCtrl.Enabled = False    'READ ONLY TOTAL
            End If

            PNL.Controls.Add(txtCtrl)

        Next

        ' Pairs each text box with the cell in the same column through the index parsed from its
        ' name.
        For i = 1 To LV.Columns.Count - 1
            For Each ctrl As Control In PNL.Controls
                If TypeOf ctrl Is TextBox And ctrl.Tag = "NEW" Then
                    If i = CInt(ctrl.Name.Substring(4)) Then
                        ctrl.Text = LV.SelectedItems(0).SubItems(i).Text

                    End If
                End If
            Next

        Next

        LockPNL(True)

    End Sub

    ''' <summary>
    ''' Normalises each edited amount: empty or non-numeric input becomes 0.00, and valid input is
    ''' reformatted to two decimals. The sum is then recomputed so the TOTAL box follows each edit.
    ''' </summary>
    Private Sub ontxtLostFocus(ByVal sender As Object, ByVal e As EventArgs)

        If CType(sender, TextBox).Text = "" Then CType(sender, TextBox).Text = FormatNumber(0, 2)
        If Not IsNumeric(CType(sender, TextBox).Text) Then CType(sender, TextBox).Text = FormatNumber(0, 2)

        CType(sender, TextBox).Text = FormatNumber(CType(sender, TextBox).Text, 2)

        Totals()

    End Sub

    ''' <summary>
    ''' Clicking an activity label multiplies its paired text box by 1.95583, the same factor
    ''' Printaj divides by when the EUR report is asked for. Example: 100.00 becomes 195.58.
    ''' </summary>
    Private Sub onlblClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim iId As Integer = CInt(CType(sender, Label).Name.Substring(4))
        For Each ctrl As Control In PNL.Controls
            If TypeOf ctrl Is TextBox And ctrl.Tag = "NEW" Then
                If CDbl(ctrl.Name.Substring(4)) = iId Then
                    ctrl.Text = FormatNumber(CDbl(ctrl.Text) * 1.95583, 2) 'Konverzija u domacu valutu
                    Exit Sub
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Sums every enabled generated text box and writes the sum into the disabled ones, which is
    ''' only the TOTAL box. CDbl relies on ontxtLostFocus having left each box numeric.
    ''' </summary>
    Private Sub Totals()
        Dim sngTotal As Double = 0

        For Each ctrl As Control In PNL.Controls
            If TypeOf ctrl Is TextBox And ctrl.Tag = "NEW" And ctrl.Enabled Then
                sngTotal += CDbl(ctrl.Text)
            End If

        Next

        For Each ctrl As Control In PNL.Controls
            If TypeOf ctrl Is TextBox And ctrl.Tag = "NEW" And Not ctrl.Enabled Then
                ctrl.Text = FormatNumber(sngTotal, 2)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Double-click and Enter both open the editor for the selected row.
    ''' </summary>
    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Modify()
    End Sub

    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Modify()
        End If

    End Sub

    ''' <summary>
    ''' Builds one report row for every pair of category and activity in the project, even where no
    ''' budget exists. It runs two scalar queries per pair, so 5 categories and 4 activities cost 40
    ''' round trips. Budget is the stored Iznos and Actual is the summed POTRAZUJE from the general
    ''' ledger. Variance is their difference.
    ''' </summary>
    Private Sub Printaj(Optional ByVal EUR As Boolean = False)

        Dim cmdData As SqlCommand
        Dim sSQL As String = ""
        Dim daData As SqlDataAdapter
        Dim dsData, dtKategorije, dtKomponente As DataTable
        Dim i, j As Integer
        Dim drData As DataRow
        Dim dBugdet As Double = 0
        Dim dActual As Double = 0
        Dim dVariance As Double = 0
        Dim sCurrency As String


        ' The report needs a selected project and a grid that has been loaded.
        If LB.SelectedItems.Count = 0 Then Exit Sub
        If LV.Items.Count = 0 Then Exit Sub


        Cursor.Current = Cursors.WaitCursor

        dsData = New DataTable
        dsData.Columns.Add("Expenditure", Type.GetType("System.String"))
        dsData.Columns.Add("WP", Type.GetType("System.String"))
        dsData.Columns.Add("Budget", Type.GetType("System.Double"))
        dsData.Columns.Add("Actual", Type.GetType("System.Double"))
        dsData.Columns.Add("Variance", Type.GetType("System.Double"))

        dtKomponente = New DataTable
        sSQL = "SELECT * FROM dbo.tblAktivnosti WHERE ProjectID=@ProjectID "
        sSQL += " ORDER BY AktivnostNazivEng "
        cmdData = New SqlCommand(sSQL, AppGetDB)
        cmdData.CommandType = CommandType.Text
        cmdData.Parameters.AddWithValue("@ProjectID", LB.SelectedItems(0).Text)
        daData = New SqlDataAdapter(cmdData)
        daData.Fill(dtKomponente)
        daData.Dispose()
        cmdData.Dispose()

        dtKategorije = New DataTable
        sSQL = "SELECT * FROM dbo.tblTroskoviGrupe WHERE ProjectID=@ProjectID "
        sSQL += " ORDER BY TrosakGrupaENG "
        cmdData = New SqlCommand(sSQL, AppGetDB)
        cmdData.CommandType = CommandType.Text
        cmdData.Parameters.AddWithValue("@ProjectID", LB.SelectedItems(0).Text)
        daData = New SqlDataAdapter(cmdData)
        daData.Fill(dtKategorije)
        daData.Dispose()
        cmdData.Dispose()

        ' Categories form the outer loop, so the report rows come grouped by category with
        ' activities in name order.
        For i = 0 To dtKategorije.Rows.Count - 1
            For j = 0 To dtKomponente.Rows.Count - 1
                'Transakcije

                'Budget
                sSQL = "SELECT Iznos FROM dbo.tblBudgetEU WHERE ProjectID=@ProjectID "
                sSQL = sSQL + " AND KatID=@KatID "
                sSQL = sSQL + " AND KompID=@KompID "

                cmdData = New SqlCommand(sSQL, AppGetDB)
                cmdData.CommandType = CommandType.Text
                cmdData.Parameters.AddWithValue("@ProjectID", LB.SelectedItems(0).Text)
                cmdData.Parameters.AddWithValue("@KatID", dtKategorije.Rows(i)("TrosakGrupaID"))
                cmdData.Parameters.AddWithValue("@KompID", dtKomponente.Rows(j)("AktivnostID"))
                ' A missing budget row or a NULL sum is read through NullToNula, and the result
                ' feeds the arithmetic below as a Double.
                dBugdet = NullToNula(cmdData.ExecuteScalar())
                cmdData.Dispose()

                ' The actual amount is limited to the selected project, this activity (reached
                ' through tblAktivnostiSub) and this category, under the account-type and TRANS
                ' filters fixed in the query.
                sSQL = "SELECT SUM(dbo.tblGkMaster.POTRAZUJE) AS IZNOS "
                sSQL += " FROM dbo.tblTroskovi INNER JOIN "
                sSQL += " dbo.tblGkMaster INNER JOIN "
                sSQL += " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto ON dbo.tblTroskovi.TrosakID = dbo.tblGkMaster.TrosakID INNER JOIN "
                sSQL += " dbo.tblAktivnostiSub ON dbo.tblGkMaster.AktivnostID = dbo.tblAktivnostiSub.SubActivnostID "
                sSQL += " WHERE (dbo.tblKonta.KontoTypeID = 3 OR dbo.tblKonta.KontoTypeID = 4) "
                sSQL += " AND (dbo.tblGkMaster.TRANS = 5 OR dbo.tblGkMaster.TRANS = 55)  "
                sSQL += " AND (dbo.tblGkMaster.ProjectID = @ProjectID) "
                sSQL = sSQL + " AND (dbo.tblAktivnostiSub.AktivnostID = @KompID) "
                sSQL = sSQL + " AND (dbo.tblTroskovi.TrosakGrupaID = @KatID) "

                cmdData = New SqlCommand(sSQL, AppGetDB)
                cmdData.CommandType = CommandType.Text
                cmdData.Parameters.AddWithValue("@ProjectID", LB.SelectedItems(0).Text)
                cmdData.Parameters.AddWithValue("@KompID", dtKomponente.Rows(j)("AktivnostID"))
                cmdData.Parameters.AddWithValue("@KatID", dtKategorije.Rows(i)("TrosakGrupaID"))
                dActual = NullToNula(cmdData.ExecuteScalar())
                cmdData.Dispose()

                dVariance = dBugdet - dActual

                drData = dsData.NewRow
                drData("Expenditure") = dtKategorije.Rows(i)("TrosakGrupaENG")
                drData("WP") = dtKomponente.Rows(j)("AktivnostNazivEng")
                drData("Budget") = FormatNumber(dBugdet, 2)
                drData("Actual") = FormatNumber(dActual, 2)
                drData("Variance") = FormatNumber(dVariance, 2)

                dsData.Rows.Add(drData)

            Next
        Next

        ' The EUR flag divides both amounts by 1.95583, the inverse of the factor in onlblClick.
        If EUR Then
            For i = 0 To dsData.Rows.Count - 1
                dsData.Rows(i)("Budget") = FormatNumber(dsData.Rows(i)("Budget") / 1.95583, 2)
                dsData.Rows(i)("Actual") = FormatNumber(dsData.Rows(i)("Actual") / 1.95583, 2)
                ' Variance is recomputed from the already rounded EUR values, so it matches the
                ' printed Budget and Actual.
                dsData.Rows(i)("Variance") = dsData.Rows(i)("Budget") - dsData.Rows(i)("Actual")
            Next
        End If


        sCurrency = ""
        If EUR Then
            sCurrency = "EUR"
        Else
            sCurrency = MojaFirma.Currency

        End If
        Dim dsPrint As New DataSet

        dsPrint.Tables.Add(dsData)

        ' Passes the project short name as the title and the currency code that matches the
        ' amounts.
        OpenReport("BudgetEU", dsPrint, LB.SelectedItems(0).SubItems(1).Text, sCurrency, "", "", "", "", "", "", "", "", "")

        dtKomponente.Dispose()
        dtKategorije.Dispose()
        dsData.Dispose()
        dsPrint.Dispose()

    End Sub

    ''' <summary>
    ''' Saves each enabled generated text box into tblBudgetEU. Each row is found by project short
    ''' name, category name and activity name, never by ID, so these texts must match the database
    ''' names exactly. Only existing budget rows are updated; no row is inserted. The disabled TOTAL
    ''' box is skipped because it is only a sum.
    ''' </summary>
    Private Sub Snimi()


        Dim sSQL As String = ""
        Dim Param As SqlParameter
        Dim iID As Integer = 0
        Dim sngIznos As Double = 0

        For Each ctrl As Control In PNL.Controls
            If TypeOf ctrl Is TextBox And ctrl.Tag = "NEW" And ctrl.Enabled Then

                sngIznos = CDbl(ctrl.Text)

                ' The ID lookup joins on names because the editor keeps only names, copied from
                ' LB, LV headers and the row caption.
                sSQL = "SELECT dbo.tblBudgetEU.ID "
                sSQL += "FROM dbo.tblBudgetEU INNER JOIN "
                sSQL += " dbo.tblProjects ON dbo.tblBudgetEU.ProjectID = dbo.tblProjects.ProjectID INNER JOIN "
                sSQL += " dbo.tblTroskoviGrupe ON dbo.tblBudgetEU.KatID = dbo.tblTroskoviGrupe.TrosakGrupaID INNER JOIN "
                sSQL += " dbo.tblAktivnosti ON dbo.tblBudgetEU.KompID = dbo.tblAktivnosti.AktivnostID "
                sSQL += " WHERE (dbo.tblProjects.ProjectShortName = @Project) AND (dbo.tblTroskoviGrupe.TrosakGrupaEng = @Kat) AND  "
                sSQL += " (dbo.tblAktivnosti.AktivnostNazivENG = @Komp) "

                Dim cmdData As New SqlCommand(sSQL, AppGetDB)
                cmdData.CommandType = CommandType.Text

                Param = New SqlParameter("@Project", SqlDbType.NVarChar, 16)
                Param.Value = txtProject.Text
                cmdData.Parameters.Add(Param)

                Param = New SqlParameter("@Kat", SqlDbType.NVarChar, 64)
                Param.Value = txtExpenditure.Text
                cmdData.Parameters.Add(Param)

                Param = New SqlParameter("@Komp", SqlDbType.NVarChar, 64)
                Param.Value = ctrl.AccessibleDescription
                cmdData.Parameters.Add(Param)

                iID = CInt(NullToNula(cmdData.ExecuteScalar()))
                cmdData.Dispose()

                ' The ID is an integer produced by CInt, so it is added to the SQL text directly
                ' while the amount goes in as a parameter.
                sSQL = "UPDATE dbo.tblBudgetEU  SET Iznos = @Iznos WHERE ID=" + CStr(iID)

                Dim cmdUpdate As New SqlCommand(sSQL, AppGetDB)
                cmdUpdate.CommandType = CommandType.Text

                Param = New SqlParameter("@Iznos", SqlDbType.Float)
                Param.Value = sngIznos
                cmdUpdate.Parameters.Add(Param)

                cmdUpdate.ExecuteNonQuery()
                cmdUpdate.Dispose()



            End If
        Next

        ' After saving, browsing mode returns and the grid is reloaded so the edited row and the
        ' TOTAL row show the stored values.
        Sviraj("STAVKA")
        LockPNL(False)
        PopulateLV()
        LV.Focus()

    End Sub

#End Region

End Class
