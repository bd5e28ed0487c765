''' <summary>
''' Lets the user browse the projects returned by the ProjectsFilter procedure, list the
''' reconciliation records of the selected project from tblReconsiliation, and create, edit, copy,
''' delete or print those records. On load it sets captions, applies user rights and fills the
''' project list LV, whose selection drives the record list LVStavke. The form switches between a
''' browse mode and an edit mode through Lock. In edit mode the panel PN replaces both lists, and
''' cmdPrint and cmdExit act as save and leave-edit-mode. lblCode carries the key of the record
''' being edited, with -1 meaning a new record, and Save picks the insert or modify procedure from
''' it. Racunaj recomputes the derived totals whenever an amount box loses focus, and again when a
''' record is copied.
''' </summary>
Public Class ReconsiliationForm
    ''' <summary>
    ''' Set only by UserRights. When True, Modify and Delete return without acting, so the
    ''' double-click and Enter/Delete key paths are blocked as well as the hidden buttons.
    ''' </summary>
    Private MyReadOnly As Boolean = False

    ''' <summary>
    ''' Order matters: captions first, then rights, then the project list. Selecting LV's first item
    ''' inside PopulateLV already triggers PopulateLVStavke through LV_SelectedIndexChanged. The
    ''' explicit call afterwards also covers an empty project list, where it clears LVStavke.
    ''' </summary>
    Private Sub ReconsiliationForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Resursi()
        UserRights()
        PopulateLV()
        PopulateLVStavke()
    End Sub

    ''' <summary>
    ''' A user whose CurrentUser.SA equals 1 gets a read-only view: the edit buttons are hidden and
    ''' MyReadOnly blocks the other edit paths. Hiding cmdNew also keeps its right-click copy path
    ''' out of reach, since neither Novi nor Novi_Nastavi checks MyReadOnly.
    ''' </summary>
    Private Sub UserRights()
        If CurrentUser.SA = 1 Then
            MyReadOnly = True
            cmdDelete.Visible = False
            cmdModify.Visible = False
            cmdNew.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Sets captions from LoadRes and from fixed English texts. Making cmdExit the CancelButton
    ''' routes the Esc key through cmdExit_Click, so Esc leaves edit mode when PN is shown and
    ''' closes the form otherwise.
    ''' </summary>
    Private Sub Resursi()
        Me.Text = "Reconsiliation SA"
        CancelButton = cmdExit

        cmdNew.Text = LoadRes(41, 0)
        cmdModify.Text = LoadRes(42, 0)
        cmdDelete.Text = LoadRes(43, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)

        ColumnHeader1.Text = "ID"
        ColumnHeader2.Text = LoadRes(53, -1)

        ' These five captions follow the order of the values PopulateLVStavke writes for each row:
        ' ID, Datum, GrantNo, Bank, then F5 under Amount.
        ColumnHeader3.Text = "ID"
        ColumnHeader4.Text = "Date"
        ColumnHeader5.Text = "Loan/Grant No."
        ColumnHeader6.Text = "Bank"
        ColumnHeader7.Text = "Amount"

        Dim toolTip1 As New ToolTip()
        toolTip1.SetToolTip(cmdNew, LoadRes(651, -1))

    End Sub

    ''' <summary>
    ''' Rebuilds LVStavke from every tblReconsiliation row whose ProjectID equals the selected LV
    ''' item's text. With no project selected it only empties the list. It runs on every LV
    ''' selection change and after Save and Delete. Selecting its first row gives Modify, Delete,
    ''' Print and Novi_Nastavi a current record.
    ''' </summary>
    Private Sub PopulateLVStavke()
        Dim SQLstring As String
        Dim myCommand As SqlClient.SqlCommand
        Dim myReader As SqlClient.SqlDataReader
        Dim myListItem As ListViewItem

        If LV.SelectedItems.Count = 0 Then
            LVStavke.Items.Clear()
            Exit Sub
        End If

        SQLstring = "SELECT * FROM dbo.tblReconsiliation WHERE ProjectID=@ProjectID"

        myCommand = New SqlClient.SqlCommand(SQLstring, AppGetDB())
        myCommand.CommandType = CommandType.Text
        ' The item text is a string that the Int parameter converts when the command runs, so LV's
        ' first column must hold the numeric ProjectID written by PopulateLV.
        myCommand.Parameters.Add("@ProjectID", SqlDbType.Int).Value = LV.SelectedItems(0).Text

        myReader = myCommand.ExecuteReader()
        myCommand.Dispose()

        LVStavke.Items.Clear()
        Do While myReader.Read()
            myListItem = New ListViewItem
            myListItem.Text = myReader("ID")
            myListItem.SubItems.Add(NullToPrazno(myReader("Datum")))
            myListItem.SubItems.Add(NullToPrazno(myReader("GrantNo")))
            myListItem.SubItems.Add(NullToPrazno(myReader("Bank")))
            ' Only F5 is shown as the row's amount. FormatNumber with 2 gives two decimal places,
            ' so 1234.5 becomes 1,234.50 where the culture groups thousands with commas.
            myListItem.SubItems.Add(FormatNumber(NullToNula(myReader("F5")), 2))
            LVStavke.Items.Add(myListItem)
        Loop

        myReader.Close()

        ' Preselecting the first row gives the keyboard and button actions a target without a
        ' click.
        If LVStavke.Items.Count > 0 Then LVStavke.Items(0).Selected = True

    End Sub


    ''' <summary>
    ''' Fills LV with ProjectID and ProjectShortName from the ProjectsFilter procedure, run with the
    ''' current user's ID. The projects shown therefore depend on what that procedure returns for
    ''' the user.
    ''' </summary>
    Private Sub PopulateLV()
        Dim myReader As SqlClient.SqlDataReader
        Dim myCommand As SqlClient.SqlCommand
        Dim MyParamUserID As SqlClient.SqlParameter
        Dim myListItem As ListViewItem

        myCommand = New SqlClient.SqlCommand("ProjectsFilter", AppGetDB())
        myCommand.CommandType = CommandType.StoredProcedure

        MyParamUserID = New SqlClient.SqlParameter("@UserID", SqlDbType.Int)
        MyParamUserID.Value = CurrentUser.UserID
        myCommand.Parameters.Add(MyParamUserID)

        myReader = myCommand.ExecuteReader()
        myCommand.Dispose()

        ' Clearing first makes repeated calls replace the rows rather than append to them.
        LV.Items.Clear()

        Do While myReader.Read()
            myListItem = New ListViewItem
            myListItem.Text = myReader("ProjectID")
            myListItem.SubItems.Add(NullToPrazno(myReader("ProjectShortName")))
            LV.Items.Add(myListItem)
        Loop

        myReader.Close()

        ' Selecting the first project raises LV_SelectedIndexChanged, which loads that project's
        ' records into LVStavke.
        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
    End Sub

    ''' <summary>
    ''' Switches between browse mode (Ulaz False) and edit mode (Ulaz True). In edit mode both lists
    ''' are hidden, PN is shown at a fixed position, and New, Modify and Delete disappear. cmdPrint
    ''' and cmdExit get new captions because their click handlers dispatch on PN.Visible to Save and
    ''' to leaving edit mode.
    ''' </summary>
    Private Sub Lock(ByVal Ulaz As Boolean)
        If Not Ulaz Then
            PN.Visible = False
            LV.Visible = True
            LVStavke.Visible = True
            cmdNew.Visible = True
            cmdModify.Visible = True
            cmdDelete.Visible = True

            cmdPrint.Text = LoadRes(44, 0)
            cmdExit.Text = LoadRes(22, 0)

        Else
            LV.Visible = False
            LVStavke.Visible = False
            PN.Location = New Point(123, 12)
            PN.Visible = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False

            cmdPrint.Text = LoadRes(55, 0)
            cmdExit.Text = LoadRes(45, 0)
        End If
    End Sub

    ''' <summary>
    ''' Resets every edit-panel field: text boxes become empty and amount boxes become 0 with two
    ''' decimals, so Racunaj and Save find numeric text there. lblCode is not touched here; Novi,
    ''' Novi_Nastavi and LoadFields set it.
    ''' </summary>
    Private Sub ClearFields()
        txtBroj.Text = ""
        txtDatum.Text = ""
        txtGrantNo.Text = ""
        txtBank.Text = ""
        txtAccountNo.Text = ""
        txtValuta.Text = ""
        txtF1.Text = FormatNumber(0, 2)
        txtF2.Text = FormatNumber(0, 2)
        txtF3.Text = FormatNumber(0, 2)
        txtF4.Text = FormatNumber(0, 2)
        txtF5.Text = FormatNumber(0, 2)
        txtF6.Text = FormatNumber(0, 2)
        txtF7.Text = FormatNumber(0, 2)
        txtF8.Text = FormatNumber(0, 2)
        txtF9.Text = FormatNumber(0, 2)
        txtF10.Text = FormatNumber(0, 2)
        txtRNaziv1.Text = ""
        txtRIznos1.Text = FormatNumber(0, 2)
        txtRNaziv2.Text = ""
        txtRIznos2.Text = FormatNumber(0, 2)
        txtRNaziv3.Text = ""
        txtRIznos3.Text = FormatNumber(0, 2)
        txtRNaziv4.Text = ""
        txtRIznos4.Text = FormatNumber(0, 2)
        txtRNaziv5.Text = ""
        txtRIznos5.Text = FormatNumber(0, 2)
        txtRNaziv6.Text = ""
        txtRIznos6.Text = FormatNumber(0, 2)
        txtRNaziv7.Text = ""
        txtRIznos7.Text = FormatNumber(0, 2)
        txtRNaziv8.Text = ""
        txtRIznos8.Text = FormatNumber(0, 2)
        txtRNaziv9.Text = ""
        txtRIznos9.Text = FormatNumber(0, 2)
        txtRTotal.Text = FormatNumber(0, 2)


        txtP1_Application.Text = ""
        txtP1_Amount.Text = FormatNumber(0, 2)
        txtP1_Date.Text = ""
        txtP1_AmountA.Text = FormatNumber(0, 2)
        txtP2_Application.Text = ""
        txtP2_Amount.Text = FormatNumber(0, 2)
        txtP2_Date.Text = ""
        txtP2_AmountA.Text = FormatNumber(0, 2)
        txtP3_Application.Text = ""
        txtP3_Amount.Text = FormatNumber(0, 2)
        txtP3_Date.Text = ""
        txtP3_AmountA.Text = FormatNumber(0, 2)
        txtRemarks.Text = ""
    End Sub

    ''' <summary>
    ''' Clears the panel, then copies the record selected in LVStavke, looked up by ID, into it. If
    ''' the query returns no row, the fields stay cleared. The loop assigns every field for each
    ''' row, so if more rows came back only the last would remain.
    ''' </summary>
    Private Sub LoadFields()
        Dim myCommand As SqlClient.SqlCommand
        Dim myReader As SqlClient.SqlDataReader
        Dim SQLstring As String

        ClearFields()

        If LVStavke.SelectedItems.Count = 0 Then Exit Sub

        SQLstring = "SELECT * FROM dbo.tblReconsiliation WHERE ID=@ID"

        myCommand = New SqlClient.SqlCommand(SQLstring, AppGetDB())

        myCommand.CommandType = CommandType.Text
        myCommand.Parameters.Add("@ID", SqlDbType.Int).Value = LVStavke.SelectedItems(0).Text
        myReader = myCommand.ExecuteReader()
        myCommand.Dispose()

        Do While myReader.Read()
            ' lblCode receives the record's key, which Save later uses to choose
            ' ReconsiliationModify over ReconsiliationNew.
            lblCode.Text = myReader("ID")
            txtBroj.Text = myReader("ID")
            txtDatum.Text = myReader("DATUM")
            txtGrantNo.Text = NullToPrazno(myReader("GRANTNO"))
            txtBank.Text = NullToPrazno(myReader("BANK"))
            txtAccountNo.Text = NullToPrazno(myReader("ACCOUNTNO"))
            txtValuta.Text = NullToPrazno(myReader("VALUTA"))
            txtF1.Text = FormatNumber(NullToNula(myReader("F1")), 2)
            txtF2.Text = FormatNumber(NullToNula(myReader("F2")), 2)
            txtF3.Text = FormatNumber(NullToNula(myReader("F3")), 2)
            txtF4.Text = FormatNumber(NullToNula(myReader("F4")), 2)
            txtF5.Text = FormatNumber(NullToNula(myReader("F5")), 2)
            txtF6.Text = FormatNumber(NullToNula(myReader("F6")), 2)
            txtF7.Text = FormatNumber(NullToNula(myReader("F7")), 2)
            txtF8.Text = FormatNumber(NullToNula(myReader("F8")), 2)
            txtF9.Text = FormatNumber(NullToNula(myReader("F9")), 2)
            txtF10.Text = FormatNumber(NullToNula(myReader("F10")), 2)
            txtRNaziv1.Text = NullToPrazno(myReader("RNaziv1"))
            txtRIznos1.Text = FormatNumber(NullToNula(myReader("RIznos1")), 2)
            txtRNaziv2.Text = NullToPrazno(myReader("RNaziv2"))
            txtRIznos2.Text = FormatNumber(NullToNula(myReader("RIznos2")), 2)
            txtRNaziv3.Text = NullToPrazno(myReader("RNaziv3"))
            txtRIznos3.Text = FormatNumber(NullToNula(myReader("RIznos3")), 2)
            txtRNaziv4.Text = NullToPrazno(myReader("RNaziv4"))
            txtRIznos4.Text = FormatNumber(NullToNula(myReader("RIznos4")), 2)
            txtRNaziv5.Text = NullToPrazno(myReader("RNaziv5"))
            txtRIznos5.Text = FormatNumber(NullToNula(myReader("RIznos5")), 2)
            txtRNaziv6.Text = NullToPrazno(myReader("RNaziv6"))
            txtRIznos6.Text = FormatNumber(NullToNula(myReader("RIznos6")), 2)
            txtRNaziv7.Text = NullToPrazno(myReader("RNaziv7"))
            txtRIznos7.Text = FormatNumber(NullToNula(myReader("RIznos7")), 2)
            txtRNaziv8.Text = NullToPrazno(myReader("RNaziv8"))
            txtRIznos8.Text = FormatNumber(NullToNula(myReader("RIznos8")), 2)
            txtRNaziv9.Text = NullToPrazno(myReader("RNaziv9"))
            txtRIznos9.Text = FormatNumber(NullToNula(myReader("RIznos9")), 2)
            txtRTotal.Text = FormatNumber(NullToNula(myReader("RTotal")), 2)

            txtP1_Application.Text = NullToPrazno(myReader("P1_Application"))
            txtP1_Amount.Text = FormatNumber(NullToNula(myReader("P1_Amount")), 2)
            txtP1_Date.Text = NullToPrazno(myReader("P1_Date"))
            txtP1_AmountA.Text = FormatNumber(NullToNula(myReader("P1_AmountA")), 2)
            txtP2_Application.Text = NullToPrazno(myReader("P2_Application"))
            txtP2_Amount.Text = FormatNumber(NullToNula(myReader("P2_Amount")), 2)
            txtP2_Date.Text = NullToPrazno(myReader("P2_Date"))
            txtP2_AmountA.Text = FormatNumber(NullToNula(myReader("P2_AmountA")), 2)
            txtP3_Application.Text = NullToPrazno(myReader("P3_Application"))
            txtP3_Amount.Text = FormatNumber(NullToNula(myReader("P3_Amount")), 2)
            txtP3_Date.Text = NullToPrazno(myReader("P3_Date"))
            txtP3_AmountA.Text = FormatNumber(NullToNula(myReader("P3_AmountA")), 2)
            txtRemarks.Text = NullToPrazno(myReader("Remarks"))

        Loop

        myReader.Close()
    End Sub


    ''' <summary>
    ''' Double-click opens the selected record for editing. Modify repeats the selection check and
    ''' also applies MyReadOnly.
    ''' </summary>
    Private Sub LVStavke_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LVStavke.DoubleClick
        If LVStavke.SelectedItems.Count = 0 Then Exit Sub
        Modify()
    End Sub

    ''' <summary>
    ''' Enter edits and Delete removes the selected record; both go through methods that honour
    ''' MyReadOnly.
    ''' </summary>
    Private Sub LVStavke_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LVStavke.KeyDown
        If LVStavke.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Modify()
        ElseIf e.KeyCode = Keys.Delete Then
            Delete()
        End If
    End Sub

    ''' <summary>
    ''' Keeps LVStavke in step with the chosen project. A selection change can fire this more than
    ''' once, for example once when the old item is deselected. With no item selected,
    ''' PopulateLVStavke just clears the list.
    ''' </summary>
    Private Sub LV_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.SelectedIndexChanged
        PopulateLVStavke()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Delete()
    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub

    ''' <summary>
    ''' While PN is visible this acts as Cancel and leaves edit mode without saving. Otherwise it
    ''' calls Sviraj("IZLAZ") and closes the form.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If PN.Visible Then
            Lock(False)
        Else
            Sviraj("IZLAZ")
            Close()
        End If
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        Novi()
    End Sub

    ''' <summary>
    ''' A right mouse press on cmdNew starts Novi_Nastavi, which copies the selected record into a
    ''' new one. A normal click goes through cmdNew_Click to Novi instead.
    ''' </summary>
    Private Sub cmdNew_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cmdNew.MouseDown
        If e.Button.ToString = "Right" Then Novi_Nastavi()
    End Sub

    ''' <summary>
    ''' The same button prints in browse mode and saves in edit mode, matching the captions Lock
    ''' assigns.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        If Not PN.Visible Then
            Print()
        Else
            Save()
        End If
    End Sub


    ''' <summary>
    ''' Recomputes the derived amounts: F3 = F1 - F2, F9 = F4 + F5 + F6 + F7 - F8, F10 = F3 - F9,
    ''' and RTotal is the sum of RIznos1 to RIznos9. F3 is written before F10 reads it, so the line
    ''' order matters. Example: F1 1000, F2 200, F4 100, F5 50, F8 30 and the rest 0 give F3 800.00,
    ''' F9 120.00 and F10 680.00.
    ''' </summary>
    Private Sub Racunaj()
        ' Blank boxes are first set to 0.00 so that CDbl has text to convert. Boxes that are not
        ' blank must already hold text CDbl can read.
        Autocorrect()
        txtF3.Text = FormatNumber(CDbl(txtF1.Text) - CDbl(txtF2.Text), 2)
        txtF9.Text = FormatNumber(CDbl(txtF4.Text) + CDbl(txtF5.Text) + CDbl(txtF6.Text) + CDbl(txtF7.Text) - CDbl(txtF8.Text), 2)
        txtF10.Text = FormatNumber(CDbl(txtF3.Text) - CDbl(txtF9.Text), 2)
        txtRTotal.Text = FormatNumber(CDbl(txtRIznos1.Text) + CDbl(txtRIznos2.Text) + CDbl(txtRIznos3.Text) + CDbl(txtRIznos4.Text) + CDbl(txtRIznos5.Text) + CDbl(txtRIznos6.Text) + CDbl(txtRIznos7.Text) + CDbl(txtRIznos8.Text) + CDbl(txtRIznos9.Text), 2)
    End Sub

    ''' <summary>
    ''' Replaces an empty amount box with 0 at two decimals and leaves any other text as it is. It
    ''' covers the F, RIznos and RTotal boxes Racunaj reads plus the payment amount boxes, so every
    ''' Float parameter built in Save gets numeric text. Name, date and remark boxes are left alone.
    ''' </summary>
    Private Sub Autocorrect()
        If txtF1.Text = "" Then txtF1.Text = FormatNumber(0, 2)
        If txtF2.Text = "" Then txtF2.Text = FormatNumber(0, 2)
        If txtF3.Text = "" Then txtF3.Text = FormatNumber(0, 2)
        If txtF4.Text = "" Then txtF4.Text = FormatNumber(0, 2)
        If txtF5.Text = "" Then txtF5.Text = FormatNumber(0, 2)
        If txtF6.Text = "" Then txtF6.Text = FormatNumber(0, 2)
        If txtF7.Text = "" Then txtF7.Text = FormatNumber(0, 2)
        If txtF8.Text = "" Then txtF8.Text = FormatNumber(0, 2)
        If txtF9.Text = "" Then txtF9.Text = FormatNumber(0, 2)
        If txtF10.Text = "" Then txtF10.Text = FormatNumber(0, 2)
        If txtRIznos1.Text = "" Then txtRIznos1.Text = FormatNumber(0, 2)
        If txtRIznos2.Text = "" Then txtRIznos2.Text = FormatNumber(0, 2)
        If txtRIznos3.Text = "" Then txtRIznos3.Text = FormatNumber(0, 2)
        If txtRIznos4.Text = "" Then txtRIznos4.Text = FormatNumber(0, 2)
        If txtRIznos5.Text = "" Then txtRIznos5.Text = FormatNumber(0, 2)
        If txtRIznos6.Text = "" Then txtRIznos6.Text = FormatNumber(0, 2)
        If txtRIznos7.Text = "" Then txtRIznos7.Text = FormatNumber(0, 2)
        If txtRIznos8.Text = "" Then txtRIznos8.Text = FormatNumber(0, 2)
        If txtRIznos9.Text = "" Then txtRIznos9.Text = FormatNumber(0, 2)
        If txtRTotal.Text = "" Then txtRTotal.Text = FormatNumber(0, 2)

        If txtP1_Amount.Text = "" Then txtP1_Amount.Text = FormatNumber(0, 2)
        If txtP1_AmountA.Text = "" Then txtP1_AmountA.Text = FormatNumber(0, 2)
        If txtP2_Amount.Text = "" Then txtP2_Amount.Text = FormatNumber(0, 2)
        If txtP2_AmountA.Text = "" Then txtP2_AmountA.Text = FormatNumber(0, 2)
        If txtP3_Amount.Text = "" Then txtP3_Amount.Text = FormatNumber(0, 2)
        If txtP3_AmountA.Text = "" Then txtP3_AmountA.Text = FormatNumber(0, 2)

    End Sub

    ''' <summary>
    ''' When any amount box that Racunaj reads loses focus, a full recalculation runs. As a result
    ''' F3, F9, F10 and RTotal are overwritten even if typed into directly. The payment amount boxes
    ''' are not in this list and do not trigger it.
    ''' </summary>
    Private Sub txtOVI_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtF1.Leave, txtF2.Leave, txtF3.Leave, txtF4.Leave, txtF5.Leave, txtF6.Leave, txtF7.Leave, txtF8.Leave, txtF10.Leave, txtF9.Leave, txtRIznos1.Leave, txtRIznos3.Leave, txtRIznos5.Leave, txtRIznos7.Leave, txtRIznos9.Leave, txtRIznos2.Leave, txtRIznos4.Leave, txtRIznos6.Leave, txtRIznos8.Leave
        Racunaj()
    End Sub

    ''' <summary>
    ''' Enters edit mode for the selected record. Lock(True) shows PN, then LoadFields fills it and
    ''' sets lblCode to the record's ID, so a later Save modifies that row.
    ''' </summary>
    Private Sub Modify()
        If LVStavke.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub
        Lock(True)
        LoadFields()
        txtDatum.Focus()
    End Sub

    ''' <summary>
    ''' Asks for confirmation through ShowYesNo, passing the row's ID and second column. It deletes
    ''' only when gYesNo is nonzero afterwards. The log line names the project selected in LV, and
    ''' PopulateLVStavke then reloads the list and selects its first remaining row.
    ''' </summary>
    Private Sub Delete()
        If LVStavke.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub
        ShowYesNo(LoadRes(58, -1), LVStavke.SelectedItems(0).Text & "-" & LVStavke.SelectedItems(0).SubItems(1).Text, LoadRes(17, -1))
        If gYesNo <> 0 Then
            Dim SQLstring As String
            Dim myCommand As SqlClient.SqlCommand

            SQLstring = "DELETE FROM dbo.tblReconsiliation WHERE ID=@ID"

            myCommand = New SqlClient.SqlCommand(SQLstring, AppGetDB())
            myCommand.CommandType = CommandType.Text
            myCommand.Parameters.Add("@ID", SqlDbType.Int).Value = LVStavke.SelectedItems(0).Text
            myCommand.ExecuteNonQuery()
            myCommand.Dispose()
            Log("Delete Reconsiliation:" & LV.SelectedItems(0).Text & "-" & LV.SelectedItems(0).SubItems(1).Text)
            PopulateLVStavke()
        End If

    End Sub

    Private Sub Save()
        Dim SQLstring As String
        Dim myParam As SqlClient.SqlParameter
        Dim myCommand As SqlClient.SqlCommand
        Dim msgWarn As String = ""

        Dim LastID As Integer
        Dim ii As Integer

        ' Blank amounts become 0.00 before the parameters are built, because the Float parameters
        ' take the box text as it is.
        Autocorrect()

        ' Each missing required field appends MM of its label text to msgWarn. Any non-empty
        ' result is shown through MME and nothing is saved, so the form stays in edit mode with
        ' the entered data.
        If txtDatum.Text = "" Then msgWarn = msgWarn & MM(lblDatum.Text)
        If txtGrantNo.Text = "" Then msgWarn = msgWarn & MM(lblGrantNo.Text)
        If txtBank.Text = "" Then msgWarn = msgWarn & MM(lblBank.Text)
        If msgWarn <> "" Then
            MsgBox(MME(msgWarn))
            Exit Sub
        End If

        If lblCode.Text = "-1" Then
            SQLstring = "ReconsiliationNew"
        Else
            SQLstring = "ReconsiliationModify"
        End If

        myCommand = New SqlClient.SqlCommand(SQLstring, AppGetDB())
        myCommand.CommandType = CommandType.StoredProcedure

        myParam = New SqlClient.SqlParameter("@ID", SqlDbType.Int)

        ' For a new record @ID is an output parameter that the procedure fills with the new key.
        ' For an edit it is an input carrying the existing key.
        If lblCode.Text = "-1" Then
            myParam.Direction = ParameterDirection.Output
        Else
            myParam.Value = lblCode.Text
        End If

        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
        ' The record is tied to the project selected in LV. Edit mode hides LV, so the user cannot
        ' change that selection while PN is shown.
        myParam.Value = LV.SelectedItems(0).Text
        myCommand.Parameters.Add(myParam)

        ' Date and number parameters receive the box text, which SqlClient converts to
        ' SmallDateTime or Float when the command runs. The text must therefore be readable as a
        ' date or a number.
        myParam = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
        myParam.Value = txtDatum.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@GrantNo", SqlDbType.NVarChar, 32)
        myParam.Value = txtGrantNo.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@Bank", SqlDbType.NVarChar, 32)
        myParam.Value = txtBank.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@AccountNo", SqlDbType.NVarChar, 32)
        myParam.Value = txtAccountNo.Text
        myCommand.Parameters.Add(myParam)

        ' The declared sizes are 4 characters for Valuta, 32 for the grant, bank, account and name
        ' fields, and 4000 for Remarks.
        myParam = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
        myParam.Value = txtValuta.Text
        myCommand.Parameters.Add(myParam)


        myParam = New SqlClient.SqlParameter("@F1", SqlDbType.Float)
        myParam.Value = txtF1.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@F2", SqlDbType.Float)
        myParam.Value = txtF2.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@F3", SqlDbType.Float)
        myParam.Value = txtF3.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@F4", SqlDbType.Float)
        myParam.Value = txtF4.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@F5", SqlDbType.Float)
        myParam.Value = txtF5.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@F6", SqlDbType.Float)
        myParam.Value = txtF6.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@F7", SqlDbType.Float)
        myParam.Value = txtF7.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@F8", SqlDbType.Float)
        myParam.Value = txtF8.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@F9", SqlDbType.Float)
        myParam.Value = txtF9.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@F10", SqlDbType.Float)
        myParam.Value = txtF10.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@RNaziv1", SqlDbType.NVarChar, 32)
        myParam.Value = txtRNaziv1.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@RIznos1", SqlDbType.Float)
        myParam.Value = txtRIznos1.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@RNaziv2", SqlDbType.NVarChar, 32)
        myParam.Value = txtRNaziv2.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@RIznos2", SqlDbType.Float)
        myParam.Value = txtRIznos2.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@RNaziv3", SqlDbType.NVarChar, 32)
        myParam.Value = txtRNaziv3.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@RIznos3", SqlDbType.Float)
        myParam.Value = txtRIznos3.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@RNaziv4", SqlDbType.NVarChar, 32)
        myParam.Value = txtRNaziv4.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@RIznos4", SqlDbType.Float)
        myParam.Value = txtRIznos4.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@RNaziv5", SqlDbType.NVarChar, 32)
        myParam.Value = txtRNaziv5.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@RIznos5", SqlDbType.Float)
        myParam.Value = txtRIznos5.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@RNaziv6", SqlDbType.NVarChar, 32)
        myParam.Value = txtRNaziv6.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@RIznos6", SqlDbType.Float)
        myParam.Value = txtRIznos6.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@RNaziv7", SqlDbType.NVarChar, 32)
        myParam.Value = txtRNaziv7.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@RIznos7", SqlDbType.Float)
        myParam.Value = txtRIznos7.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@RNaziv8", SqlDbType.NVarChar, 32)
        myParam.Value = txtRNaziv8.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@RIznos8", SqlDbType.Float)
        myParam.Value = txtRIznos8.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@RNaziv9", SqlDbType.NVarChar, 32)
        myParam.Value = txtRNaziv9.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@RIznos9", SqlDbType.Float)
        myParam.Value = txtRIznos9.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@RTotal", SqlDbType.Float)
        myParam.Value = txtRTotal.Text
        myCommand.Parameters.Add(myParam)


        myParam = New SqlClient.SqlParameter("@P1_Application", SqlDbType.NVarChar, 32)
        myParam.Value = txtP1_Application.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@P1_Amount", SqlDbType.Float)
        myParam.Value = txtP1_Amount.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@P1_Date", SqlDbType.SmallDateTime)
        If txtP1_Date.Text = "" Then
            ' The payment dates are optional, unlike Datum. An empty field is passed as DBNull
            ' instead of being converted from an empty string.
            myParam.Value = DBNull.Value
        Else
            myParam.Value = txtP1_Date.Text
        End If
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@P1_AmountA", SqlDbType.Float)
        myParam.Value = txtP1_AmountA.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@P2_Application", SqlDbType.NVarChar, 32)
        myParam.Value = txtP2_Application.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@P2_Amount", SqlDbType.Float)
        myParam.Value = txtP2_Amount.Text
        myCommand.Parameters.Add(myParam)

        ' Same empty-to-DBNull rule as for P1_Date.
        myParam = New SqlClient.SqlParameter("@P2_Date", SqlDbType.SmallDateTime)
        If txtP2_Date.Text = "" Then
            myParam.Value = DBNull.Value
        Else
            myParam.Value = txtP2_Date.Text
        End If

        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@P2_AmountA", SqlDbType.Float)
        myParam.Value = txtP2_AmountA.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@P3_Application", SqlDbType.NVarChar, 32)
        myParam.Value = txtP3_Application.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@P3_Amount", SqlDbType.Float)
        myParam.Value = txtP3_Amount.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@P3_Date", SqlDbType.SmallDateTime)
        If txtP3_Date.Text = "" Then
            myParam.Value = DBNull.Value
        Else
            myParam.Value = txtP3_Date.Text
        End If
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@P3_AmountA", SqlDbType.Float)
        myParam.Value = txtP3_AmountA.Text
        myCommand.Parameters.Add(myParam)

        myParam = New SqlClient.SqlParameter("@Remarks", SqlDbType.NVarChar, 4000)
        myParam.Value = txtRemarks.Text
        myCommand.Parameters.Add(myParam)

        myCommand.ExecuteNonQuery()

        ' The output value can be read only after ExecuteNonQuery has run; for an edit the key is
        ' already known from lblCode. Example: if the procedure returns 57, LastID is 57 and the
        ' loop below reselects the row whose text is 57.
        If lblCode.Text = "-1" Then
            LastID = myCommand.Parameters("@ID").Value
        Else
            LastID = lblCode.Text
        End If

        myCommand.Dispose()
        Log("Save Reconsiliation:" & lblCode.Text)

        ' Reloading replaces all rows and selects the first one. The loop then moves the selection
        ' to the saved record, matched by its ID text, and scrolls it into view.
        PopulateLVStavke()

        For ii = 0 To LVStavke.Items.Count - 1
            If LVStavke.Items(ii).Text = LastID Then
                LVStavke.Items(ii).Selected = True
                LVStavke.Items(ii).Focused = True
                LVStavke.Items(ii).EnsureVisible()
                Exit For
            End If
        Next ii

        Sviraj("STAVKA")
        ' If an exception is thrown earlier in Save, this line is never reached and PN stays open.
        Lock(False)
    End Sub

    ''' <summary>
    ''' Loads the selected record through the ReconsiliationPrint procedure into a DataSet and opens
    ''' the report of the same name. It passes the project short name from LV and the project's
    ''' ProjectManager.
    ''' </summary>
    Private Sub Print()
        Dim SQLstring As String
        Dim myCommand As SqlClient.SqlCommand
        Dim ds As New DataSet
        Dim ProjectManager As String = ""

        If LVStavke.SelectedItems.Count = 0 Then Exit Sub

        SQLstring = "ReconsiliationPrint"
        myCommand = New SqlClient.SqlCommand(SQLstring, AppGetDB())
        myCommand.CommandType = CommandType.StoredProcedure
        Dim myParam As New SqlClient.SqlParameter("@ID", SqlDbType.Int)
        myParam.Value = LVStavke.SelectedItems(0).Text
        myCommand.Parameters.Add(myParam)
        Dim SQLAdapter As New SqlClient.SqlDataAdapter(myCommand)
        SQLAdapter.Fill(ds)
        SQLAdapter.Dispose()

        ' The manager lookup is optional: any exception leaves ProjectManager as an empty string
        ' and printing continues.
        Try
            SQLstring = "SELECT ProjectManager FROM tblProjects WHERE ProjectID=@ProjectID"
            myCommand = New SqlClient.SqlCommand(SQLstring, AppGetDB())
            myCommand.CommandType = CommandType.Text
            myCommand.Parameters.Add("@ProjectID", SqlDbType.Int).Value = LV.SelectedItems(0).Text
            ProjectManager = NullToPrazno(myCommand.ExecuteScalar()).Trim
            myCommand.Dispose()
        Catch
            ProjectManager = ""
        End Try

        Windows.Forms.Cursor.Current = Cursors.WaitCursor

        OpenReport("ReconsiliationPrint", ds, LV.SelectedItems(0).SubItems(1).Text, ProjectManager, "", "", "", "", "", "", "", "", "")

        ds.Dispose()
    End Sub

    Private Sub Novi()
        If LV.SelectedItems.Count <> 0 Then
            ClearFields()
            Lock(True)
            lblCode.Text = "-1"
            txtBroj.Text = ""
            txtDatum.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Starts a new record prefilled from the selected one, so both a project and a record must be
    ''' selected. After LoadFields the key is reset to -1 so Save inserts instead of overwriting.
    ''' The date is set to today, and F4, F5 and RIznos1 to RIznos9 are zeroed while the other
    ''' amounts are kept.
    ''' </summary>
    Private Sub Novi_Nastavi()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If LVStavke.SelectedItems.Count = 0 Then Exit Sub

        ClearFields()
        LoadFields()
        Lock(True)
        lblCode.Text = "-1"
        txtBroj.Text = ""
        txtF4.Text = FormatNumber(0, 2)
        txtF5.Text = FormatNumber(0, 2)
        txtRIznos1.Text = FormatNumber(0, 2)
        txtRIznos2.Text = FormatNumber(0, 2)
        txtRIznos3.Text = FormatNumber(0, 2)
        txtRIznos4.Text = FormatNumber(0, 2)
        txtRIznos5.Text = FormatNumber(0, 2)
        txtRIznos6.Text = FormatNumber(0, 2)
        txtRIznos7.Text = FormatNumber(0, 2)
        txtRIznos8.Text = FormatNumber(0, 2)
        txtRIznos9.Text = FormatNumber(0, 2)
        ' ShortDate formats today in the current culture's short date form, which Save later
        ' passes as text to the SmallDateTime parameter.
        txtDatum.Text = FormatDateTime(Now, DateFormat.ShortDate)
        ' Racunaj refreshes the derived fields from the kept values. Example: a copied record with
        ' F1 1000, F2 200, F8 30 and F6, F7 at 0 gets F3 800.00, F9 -30.00, F10 830.00 and RTotal
        ' 0.00.
        Racunaj()
        txtDatum.Focus()
    End Sub


End Class
