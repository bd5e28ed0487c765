' Lists the rows of dbo.tblSitni in the ListView LV and edits one row at a time in the panel PN,
' with the same form holding both views. Lock swaps between list mode and edit mode, and cmdPrint
' and cmdExit change role with the mode: they print or close in list mode and save or cancel in
' edit mode, deciding by PN.Visible. lblCode carries the code of the row being edited, with "-1"
' marking a new row, and Save reads it to choose between the SitniNew and SitniModify stored
' procedures. After each delete or save the list is reloaded from the database. MyReadonly, set
' from the current user, stops Delete, Modify and Save before they reach the database.
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.SqlClient
Imports CalnoVex.JeziciStuff
Imports CalnoVex.modReports
Imports CalnoVex.modPomocneFunkcije

Public Class SitniForm
    ''' <summary>
    ''' Set only by UserRights; Delete, Modify and Save each return at once when it is True.
    ''' </summary>
    Private MyReadonly As Boolean = False
    ''' <summary>
    ''' Captions are set first, then rights hide buttons, and only then is the list filled and its
    ''' first row selected.
    ''' </summary>
    Private Sub SitniForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        UserRights()
        PopulateLV()
    End Sub
    ''' <summary>
    ''' The local and English name columns and labels share resource 71 and differ only by the
    ''' appended suffix. Setting CancelButton makes Escape fire cmdExit_Click, so in edit mode
    ''' Escape cancels back to the list instead of closing the form.
    ''' </summary>
    Private Sub Resursi()
        Me.Text = LoadRes(156, -1) 'Sitni Inventar
        CancelButton = cmdExit
        ColumnHeader1.Text = LoadRes(118, -1) 'Sifra
        ColumnHeader2.Text = LoadRes(71, -1) & " (Local)" 'Naziv Local
        ColumnHeader3.Text = LoadRes(71, -1) & " (English)" 'Naziv English
        ColumnHeader4.Text = LoadRes(211, -1) 'Količina
        cmdNew.Text = LoadRes(41, 0)
        cmdModify.Text = LoadRes(42, 0)
        cmdDelete.Text = LoadRes(43, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)
        lblSifra.Text = LoadRes(118, -1) & ":"
        lblNazivLoc.Text = LoadRes(71, -1) & " (Local):"
        lblNazivEng.Text = LoadRes(71, -1) & " (English):"
        lblCijena.Text = LoadRes(212, -1) & ":"
        lblKol.Text = LoadRes(211, -1) & ":"
        lblIznos.Text = LoadRes(166, -1) & ":"
    End Sub
    Private Sub UserRights()
        ' Only a FA value of 1 makes the form read-only; any other value leaves every button
        ' visible.
        If UserStuff.CurrentUser.FA = 1 Then
            MyReadonly = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdNew.Visible = False
            cmdDelete.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' The item text is SIFRA, which Delete, LoadFields and Save later use as the row key; the
    ''' subitems are local name, English name and quantity with two decimals.
    ''' </summary>
    Private Sub PopulateLV()
        Dim MyItem As ListViewItem
        Dim mySQL As String = "SELECT * FROM dbo.tblSitni"
        Dim ThisCMD As New SqlCommand(mySQL, AppGetDB)
        ThisCMD.CommandType = CommandType.Text
        Dim ThisReader As SqlDataReader = ThisCMD.ExecuteReader
        ThisCMD.Dispose()
        ' The list is cleared before reading so a reload after Save or Delete does not duplicate
        ' rows.
        LV.Items.Clear()
        Do While ThisReader.Read
            MyItem = New ListViewItem
            MyItem.Text = CStr(ThisReader("SIFRA"))
            MyItem.SubItems.Add(NullToPrazno(ThisReader("NazivLoc")))
            MyItem.SubItems.Add(NullToPrazno(ThisReader("NazivEng")))
            MyItem.SubItems.Add(FormatNumber(NullToNula(ThisReader("KOL")), 2))
            LV.Items.Add(MyItem)
        Loop
        ThisReader.Close()
        ' With an empty table nothing is selected, so Modify, Delete and the double-click and key
        ' handlers all exit early.
        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
    End Sub
    ''' <summary>
    ''' False restores list mode; True hides the list, shows PN at 12,12, hides New, Modify and
    ''' Delete, and relabels Print and Exit with resources 55 and 45 for their save and cancel
    ''' roles.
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
            PN.Location = New Point(12, 12)
            PN.Visible = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
            cmdPrint.Text = LoadRes(55, 0)
            cmdExit.Text = LoadRes(45, 0)
        End If
    End Sub
    ''' <summary>
    ''' Numeric fields get a formatted zero rather than empty text so Preracun can convert them.
    ''' lblCode is left alone; the caller sets it.
    ''' </summary>
    Private Sub ClearFields()
        txtSifra.Text = ""
        txtNazivEng.Text = "" : txtNazivLoc.Text = ""
        txtKol.Text = FormatNumber(0, 2)
        txtCijena.Text = FormatNumber(0, 2)
        txtIznos.Text = FormatNumber(0, 2)
    End Sub
    ''' <summary>
    ''' The selected row is read again by its code because price (CIJENA) and amount (IZNOS) are not
    ''' in the list columns. With no selection the fields stay cleared and lblCode keeps its old
    ''' value.
    ''' </summary>
    Private Sub LoadFields()
        ClearFields()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Dim ThisCMD As New SqlCommand("SELECT * FROM dbo.tblSitni WHERE Sifra=@Sifra", AppGetDB)
        ThisCMD.CommandType = CommandType.Text
        ThisCMD.Parameters.Add(New SqlParameter("@Sifra", SqlDbType.Int)).Value = LV.SelectedItems(0).Text
        Dim ThisReader As SqlDataReader = ThisCMD.ExecuteReader
        ThisCMD.Dispose()
        Do While ThisReader.Read
            ' lblCode gets the existing code here, which later sends Save down the SitniModify
            ' path.
            lblCode.Text = CStr(ThisReader("Sifra"))
            txtSifra.Text = CStr(ThisReader("Sifra"))
            txtNazivEng.Text = NullToPrazno(ThisReader("NazivEng"))
            txtNazivLoc.Text = NullToPrazno(ThisReader("NazivLoc"))
            txtKol.Text = FormatNumber(NullToNula(ThisReader("KOL")), 2)
            txtCijena.Text = FormatNumber(NullToNula(ThisReader("CIJENA")), 2)
            txtIznos.Text = FormatNumber(NullToNula(ThisReader("IZNOS")), 2)
        Loop
        ThisReader.Close()
    End Sub
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Delete()
    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' When PN is showing this cancels the edit without saving; otherwise it plays the exit
        ' sound and closes.
        If PN.Visible = True Then
            Lock(False)
        Else
            Sviraj("IZLAZ")
            Me.Close()
        End If
    End Sub
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ClearFields()
        Lock(True)
        ' "-1" marks a new row for Save, which then passes @SIFRA as an output parameter.
        lblCode.Text = "-1"
        txtNazivLoc.Focus()
    End Sub
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' The same button prints in list mode and saves in edit mode.
        If PN.Visible = False Then
            Print()
        Else
            Save()
        End If
    End Sub


    Private Sub LV_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Modify()
    End Sub
    Private Sub LV_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        If LV.SelectedItems.Count = 0 Then Exit Sub
        ' Enter opens the selected row for editing and Delete removes it; other keys are ignored.
        If e.KeyCode = Keys.Enter Then
            Modify()
        ElseIf e.KeyCode = Keys.Delete Then
            Delete()
        End If
    End Sub
    Private Sub Delete()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadonly = True Then Exit Sub
        ' SubItems(1) is the local name column, shown in the confirmation; a gYesNo of 0 means the
        ' user declined.
        ShowYesNo(LoadRes(58, -1), LV.SelectedItems(0).SubItems(1).Text, LoadRes(17, -1))
        If gYesNo = 0 Then Exit Sub
        Dim mySQL As String = "DELETE FROM dbo.tblSitni WHERE Sifra=@Sifra"
        Dim ThisCMD As New SqlCommand(mySQL, AppGetDB)
        ThisCMD.CommandType = CommandType.Text
        ThisCMD.Parameters.Add(New SqlParameter("@Sifra", SqlDbType.Int)).Value = LV.SelectedItems(0).Text
        ThisCMD.ExecuteNonQuery()
        ThisCMD.Dispose()
        ' The code is read from the selection before PopulateLV, since the reload clears the list
        ' and selects the first row.
        Log("Delete Small Inventory:" & LV.SelectedItems(0).Text)
        PopulateLV()
    End Sub
    Private Sub Modify()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadonly = True Then Exit Sub
        ' Lock runs before the fields load, and Preracun recomputes the amount from price and
        ' quantity rather than keeping the stored IZNOS.
        Lock(True)
        LoadFields() : Preracun()
        txtNazivLoc.Focus()
    End Sub
    ''' <summary>
    ''' The SitniReport procedure fills a DataSet, which is passed to OpenReport under the same
    ''' name.
    ''' </summary>
    Private Sub Print()
        Dim dsReport As New DataSet
        Dim sqlString As String = "SitniReport"
        Dim sqlComm As New SqlCommand(sqlString, AppGetDB)
        sqlComm.CommandType = CommandType.StoredProcedure
        Dim sqlDA As New SqlDataAdapter(sqlComm)
        sqlDA.Fill(dsReport)
        sqlDA.Dispose()
        Cursor.Current = Cursors.WaitCursor
        OpenReport("SitniReport", dsReport)
        dsReport.Dispose()
    End Sub
    Private Sub Save()
        Dim ThisCMD As SqlCommand
        Dim ThisParam As SqlParameter
        Dim mySQL As String
        Dim i As Integer
        Dim MyCode As Integer = 0
        If MyReadonly = True Then Exit Sub
        If txtKol.Text = "" Then txtKol.Text = FormatNumber(0, 2)
        If txtCijena.Text = "" Then txtCijena.Text = FormatNumber(0, 2)
        If txtIznos.Text = "" Then txtIznos.Text = FormatNumber(0, 2)
        Dim MyMsg As String = ""
        ' Each empty name adds its label text through MM, and one message box lists every missing
        ' field before returning.
        If txtNazivLoc.Text = "" Then MyMsg = MyMsg & MM(lblNazivLoc.Text)
        If txtNazivEng.Text = "" Then MyMsg = MyMsg & MM(lblNazivEng.Text)
        If MyMsg <> "" Then MsgBox(MME(MyMsg)) : Exit Sub
        ' The amount sent as @Iznos is always price times quantity, e.g. 2.50 and 4 give 10.00.
        Preracun()
        If lblCode.Text = "-1" Then
            mySQL = "SitniNew"
        Else
            mySQL = "SitniModify"
        End If
        ThisCMD = New SqlCommand(mySQL, AppGetDB)
        ThisCMD.CommandType = CommandType.StoredProcedure
        ThisParam = New SqlParameter("@SIFRA", SqlDbType.Int)
        ' For a new row SitniNew fills @SIFRA as output; for an edit the existing code is passed
        ' in.
        If lblCode.Text = "-1" Then
            ThisParam.Direction = ParameterDirection.Output
        Else
            ThisParam.Value = lblCode.Text
        End If
        ThisCMD.Parameters.Add(ThisParam)

        ThisParam = New SqlParameter("@NazivLoc", SqlDbType.NVarChar, 64)
        ThisParam.Value = txtNazivLoc.Text
        ThisCMD.Parameters.Add(ThisParam)
        ThisParam = New SqlParameter("@NazivEng", SqlDbType.NVarChar, 64)
        ThisParam.Value = txtNazivEng.Text
        ThisCMD.Parameters.Add(ThisParam)
        ThisParam = New SqlParameter("@Kol", SqlDbType.Float)
        ThisParam.Value = txtKol.Text
        ThisCMD.Parameters.Add(ThisParam)
        ThisParam = New SqlParameter("@Cijena", SqlDbType.Float)
        ThisParam.Value = txtCijena.Text
        ThisCMD.Parameters.Add(ThisParam)
        ThisParam = New SqlParameter("@Iznos", SqlDbType.Float)
        ThisParam.Value = txtIznos.Text
        ThisCMD.Parameters.Add(ThisParam)
        ThisCMD.ExecuteNonQuery()
        ' The code is read before Dispose because it is needed for the log and for reselecting the
        ' row.
        If lblCode.Text = "-1" Then
            MyCode = ThisCMD.Parameters("@SIFRA").Value
        Else
            MyCode = lblCode.Text
        End If
        ThisCMD.Dispose()
        PopraviInvBroj()
        If lblCode.Text = "-1" Then
            Log("New Small Inventory:" & MyCode)
        Else
            Log("Modify Small Inventory:" & MyCode)
        End If
        PopulateLV()
        ' After the reload the saved row is found by comparing each item's code with MyCode, then
        ' selected, focused and scrolled into view.
        For i = 0 To LV.Items.Count - 1
            If CDbl(LV.Items(i).Text) = MyCode Then
                LV.Items(i).Selected = True
                LV.Items(i).Focused = True
                LV.Items(i).EnsureVisible()
                Exit For
            End If
        Next i
        Sviraj("STAVKA")
        ' Returns to list mode only after a successful save; a validation failure leaves the panel
        ' open.
        Lock(False)
    End Sub
    ''' <summary>
    ''' Empty price or quantity becomes zero, then amount = price × quantity with two decimals, e.g.
    ''' 1.50 × 3 gives "4.50".
    ''' </summary>
    Private Sub Preracun()
        If txtCijena.Text = "" Then txtCijena.Text = FormatNumber(0, 2)
        If txtKol.Text = "" Then txtKol.Text = FormatNumber(0, 2)
        txtIznos.Text = CDbl(txtCijena.Text) * CDbl(txtKol.Text)
        txtIznos.Text = FormatNumber(txtIznos.Text, 2)
    End Sub
    ''' <summary>
    ''' Recalculating when either number field loses focus keeps the amount current while editing.
    ''' </summary>
    Private Sub txtBrojevi_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKol.Leave, txtCijena.Leave
        Preracun()
    End Sub
End Class
