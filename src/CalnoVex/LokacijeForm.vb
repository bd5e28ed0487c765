''' <summary>
''' Lists location records and lets the user add, edit, delete and print them. The list view is
''' filled by the LokacijeLV stored procedure, and one panel (PN) serves for both new and edited
''' records. Lock switches between browse mode (list plus New/Modify/Delete) and edit mode (panel),
''' and cmdPrint and cmdExit change their action with it: save or cancel while editing, print or
''' close while browsing. lblCode carries the record key from cmdNew or LoadFields to Save, with
''' "-1" marking a new record. The country combo must be filled before LoadFields tries to select
''' the stored country.
''' </summary>
Public Class LokacijeForm
    ''' <summary>
    ''' Set to True by UserRights when SA is 1. Modify and Delete check it so that double-click and
    ''' keyboard paths stay blocked, not just the hidden buttons.
    ''' </summary>
    Dim MyReadOnly As Boolean = False

    'Column sort objekt
    Dim lvwColumnSorter As ListViewColumnSorter

    Private Sub LokacijeForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Locks/UnLocks the formular
        Lock(False)

        'Loads Resources
        Resursi()
        ' Must run after Lock(False), because Lock makes New/Modify/Delete visible again and would
        ' undo the hiding.
        UserRights()
        PopulateCBODrzava()
        'Populates the ListView
        PopulateLV()

        'Create an instance of a ListView column sorter and assign it 
        'to the ListView controls ListViewItemSorter property
        lvwColumnSorter = New ListViewColumnSorter()
        ' The list keeps the stored procedure's row order until a column click changes the sort
        ' settings and calls LV.Sort.
        LV.ListViewItemSorter = lvwColumnSorter

    End Sub

    Private Sub OvaForma_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then CallHelp(301, Me)
    End Sub

    Private Sub Resursi()
        'Forms captions
        Me.Text = LoadRes(67, -1)

        ' Escape goes to cmdExit_Click, so it cancels editing while the panel is shown and closes
        ' the form otherwise.
        Me.CancelButton = Me.cmdExit

        'Buttons
        Me.cmdNew.Text = LoadRes(41, 0)
        Me.cmdModify.Text = LoadRes(42, 0)
        Me.cmdDelete.Text = LoadRes(43, 0)
        Me.cmdPrint.Text = LoadRes(44, 0)
        Me.cmdExit.Text = LoadRes(22, 0)

        'Labels
        Me.lblNaziv.Text = LoadRes(71, -1) & ":"
        ' Zip has no list column; it is shown only in the edit panel.
        Me.lblZip.Text = LoadRes(247, -1) & ":"
        Me.lblRegija.Text = LoadRes(246, -1) & ":"
        Me.lblDrzava.Text = LoadRes(245, -1) & ":"

        'LV Columns
        Me.ColumnHeader1.Text = "ID"
        ' Column order is name, region, country, matching the SubItems order in PopulateLV; Delete
        ' reads SubItems(1) as the location name.
        Me.ColumnHeader2.Text = LoadRes(71, -1)
        Me.ColumnHeader3.Text = LoadRes(246, -1)
        Me.ColumnHeader4.Text = LoadRes(245, -1)

    End Sub
    Private Sub UserRights()
        If CurrentUser.SA = 1 Then
            MyReadOnly = True
            Me.cmdNew.Visible = False
            Me.cmdModify.Visible = False
            Me.cmdDelete.Visible = False
        End If

    End Sub
    Private Sub PopulateLV()
        Dim myCmd As SqlClient.SqlCommand
        Dim MyRead As SqlClient.SqlDataReader
        Dim aLVI As ListViewItem

        myCmd = New SqlClient.SqlCommand("LokacijeLV", AppGetDB())
        myCmd.CommandType = CommandType.StoredProcedure
        MyRead = myCmd.ExecuteReader
        ' Disposing the command leaves the open reader usable; the reader itself is closed after
        ' the loop.
        myCmd.Dispose()

        LV.Items.Clear()
        Cursor.Current = Cursors.WaitCursor
        Do While MyRead.Read
            aLVI = New ListViewItem

            ' GradID is the item Text, and LoadFields, Save and Delete all use this text as the
            ' record key.
            aLVI.Text = MyRead("GradID")
            aLVI.SubItems.Add(NullToPrazno(MyRead("GradNaziv")))
            aLVI.SubItems.Add(NullToPrazno(MyRead("Regija")))
            aLVI.SubItems.Add(NullToPrazno(MyRead("DrzavaNaziv")))

            LV.Items.Add(aLVI)
        Loop

        'Closes DataReader
        MyRead.Close()

        'Default Cursor
        Cursor.Current = Cursors.Default

        ' Preselecting the first row gives Modify and Delete a target without a click; on an empty
        ' list nothing is selected, so both exit early.
        If LV.Items.Count > 0 Then
            LV.Items(0).Selected = True
        End If


    End Sub

    Private Sub PopulateCBODrzava()
        Dim myCmd As SqlClient.SqlCommand
        Dim MyRead As SqlClient.SqlDataReader
        Dim aCBOH As clsComboHolder

        ' Each combo entry is a clsComboHolder whose ID is read back by LoadFields and Save, so
        ' any item added here must carry an ID.
        myCmd = New SqlClient.SqlCommand("SELECT * FROM tblDrzave ORDER BY DrzavaID", AppGetDB())
        myCmd.CommandType = CommandType.Text
        MyRead = myCmd.ExecuteReader
        myCmd.Dispose()

        Me.cboDrzava.Items.Clear()
        Do While MyRead.Read
            aCBOH = New clsComboHolder
            aCBOH.ID = MyRead("DrzavaID")
            aCBOH.Naziv = NullToPrazno(MyRead("DrzavaNaziv"))
            Me.cboDrzava.Items.Add(aCBOH)
        Loop

        'Closes DataReader
        MyRead.Close()
    End Sub


    Private Sub Lock(ByVal Ulaz As Boolean)

        'Ulaz= true one moze samo još save
        'Ulaz=false one mogu samo još print/exit

        If Ulaz = False Then
            'Moze samo exit/print
            Me.PN.Visible = False
            Me.LV.Visible = True
            Me.cmdNew.Visible = True
            Me.cmdModify.Visible = True
            Me.cmdDelete.Visible = True

            Me.cmdPrint.Text = LoadRes(44, 0)
            Me.cmdExit.Text = LoadRes(22, 0)
        Else
            Me.LV.Visible = False
            ' The panel is moved to the top-left corner so it takes the space of the hidden list.
            Me.PN.Location = New System.Drawing.Point(12, 12)
            Me.PN.Visible = True
            Me.cmdNew.Visible = False
            Me.cmdModify.Visible = False
            Me.cmdDelete.Visible = False

            ' Only the captions change here; cmdPrint_Click and cmdExit_Click choose their action
            ' from PN.Visible, not from the button text.
            Me.cmdPrint.Text = LoadRes(55, 0)
            Me.cmdExit.Text = LoadRes(45, 0)
        End If
    End Sub



    Private Sub ClearFields()
        Me.txtNaziv.Text = ""
        Me.txtZip.Text = ""
        Me.txtRegija.Text = ""

        ' An index of -1 empties the combo text, which Save treats as no country and sends 0.
        Me.cboDrzava.SelectedIndex = -1
    End Sub


    Private Sub LoadFields()
        Dim MyCmd As SqlClient.SqlCommand
        Dim MyRead As SqlClient.SqlDataReader
        Dim X As Integer = 0

        ClearFields()

        If LV.SelectedItems.Count = 0 Then Exit Sub
        MyCmd = New SqlClient.SqlCommand("SELECT * FROM dbo.tblGradovi WHERE GradID=@GradID", AppGetDB())
        MyCmd.CommandType = CommandType.Text
        ' The key goes to the server as the item's text string.
        MyCmd.Parameters.AddWithValue("@GradID", LV.SelectedItems(0).Text)
        MyRead = MyCmd.ExecuteReader
        MyCmd.Dispose()
        Do While MyRead.Read
            Me.lblCode.Text = MyRead("GradID")
            Me.txtNaziv.Text = NullToPrazno(MyRead("GradNaziv"))
            Me.txtZip.Text = NullToPrazno(MyRead("Zip"))
            Me.txtRegija.Text = NullToPrazno(MyRead("Regija"))

            ' Linear search for the stored country: if DrzavaID is 3 and the items have IDs 1, 2
            ' and 3, the loop stops at X = 2. With no match, the combo stays cleared.
            For X = 0 To Me.cboDrzava.Items.Count - 1
                If Me.cboDrzava.Items(X).ID = NullToNula(MyRead("DrzavaID")) Then
                    Me.cboDrzava.SelectedIndex = X
                    Exit For
                End If
            Next X

        Loop
        MyRead.Close()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Delete()
    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If Me.PN.Visible Then
            Lock(False)
        Else
            Sviraj("IZLAZ")
            Me.Close()
        End If
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ClearFields()
        Lock(True)
        ' "-1" makes Save call GradoviNew and read the new key from an output parameter.
        Me.lblCode.Text = "-1"
        Me.txtNaziv.Focus()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        If Me.PN.Visible = False Then
            Print()
        Else
            Save()
        End If
    End Sub
    Private Sub LV_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LV.ColumnClick

        'Determine whether the column is the same as the last column clicked.
        If e.Column = lvwColumnSorter.SortColumn Then
            'Toggle the sort order for this column.
            If lvwColumnSorter.Order = SortOrder.Ascending Then
                ' Clicking the same column again switches between Ascending and Descending. A newly
                ' clicked column starts at Ascending.
                lvwColumnSorter.Order = SortOrder.Descending
            Else
                lvwColumnSorter.Order = SortOrder.Ascending
            End If
        Else
            'Set the column number that is to be sorted.
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = SortOrder.Ascending
        End If

        'Perform the sort with these new sort options.
        Me.LV.Sort()

        ' After every sort the top row is selected and scrolled into view, so the keyboard and
        ' button actions have a target.
        If LV.Items.Count > 0 Then
            LV.Items(0).Selected = True
            LV.Items(0).EnsureVisible()
        End If


    End Sub
    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        If Me.LV.SelectedItems.Count = 0 Then Exit Sub
        Modify()
    End Sub
    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        If Me.LV.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Modify()
        ElseIf e.KeyCode = Keys.Delete Then
            Delete()
        End If
    End Sub

    Private Sub Save()
        Dim myCmd As SqlClient.SqlCommand
        Dim MyPar As SqlClient.SqlParameter
        Dim P1 As String
        Dim LID As Integer
        Dim X As Integer = 0

        Dim strPopuna As String = ""
        ' Only the name is required; the missing field labels are gathered through MM and shown
        ' through MME.
        If Me.txtNaziv.Text = "" Then strPopuna = strPopuna & MM(Me.lblNaziv.Text)

        If strPopuna <> "" Then
            MsgBox(MME(strPopuna))
            Exit Sub
        End If

        If Me.lblCode.Text = "-1" Then
            'New location
            P1 = "GradoviNew"
        Else
            'Modified location
            P1 = "GradoviModify"
        End If

        'OK mozemo raditi save


        myCmd = New SqlClient.SqlCommand(P1, AppGetDB())
        myCmd.CommandType = CommandType.StoredProcedure

        'GradID, GradNaziv, Zip, Regija, DrzavaID

        MyPar = New SqlClient.SqlParameter("@GradID", SqlDbType.Int)
        ' For a new record nothing is sent in @GradID and the procedure returns the key there. For
        ' an edit, the label text is sent as an Int value.
        If Me.lblCode.Text = "-1" Then
            MyPar.Direction = ParameterDirection.Output
        Else
            MyPar.Value = Me.lblCode.Text
        End If
        myCmd.Parameters.Add(MyPar)

        MyPar = New SqlClient.SqlParameter("@GradNaziv", SqlDbType.NVarChar, 64)
        MyPar.Value = Me.txtNaziv.Text
        myCmd.Parameters.Add(MyPar)

        MyPar = New SqlClient.SqlParameter("@Zip", SqlDbType.NVarChar, 16)
        MyPar.Value = Me.txtZip.Text
        myCmd.Parameters.Add(MyPar)

        MyPar = New SqlClient.SqlParameter("@Regija", SqlDbType.NVarChar, 64)
        MyPar.Value = Me.txtRegija.Text
        myCmd.Parameters.Add(MyPar)

        MyPar = New SqlClient.SqlParameter("@DrzavaID", SqlDbType.Int)
        ' An empty country text sends 0 rather than reading SelectedItem, which would be Nothing
        ' in that case.
        If Me.cboDrzava.Text = "" Then
            MyPar.Value = 0
        Else
            MyPar.Value = Me.cboDrzava.SelectedItem.ID
        End If
        myCmd.Parameters.Add(MyPar)

        'Execute
        myCmd.ExecuteNonQuery()

        If Me.lblCode.Text = "-1" Then
            ' The output value is readable only after ExecuteNonQuery. For example, if 57 comes
            ' back, LID becomes 57 and that row is highlighted below.
            LID = myCmd.Parameters("@GradID").Value
        Else
            LID = Me.lblCode.Text
        End If

        'Closes command
        myCmd.Dispose()

        ' lblCode is still "-1" here for new records, so the log shows -1 rather than the new key.
        Log("Save Location:" & Me.lblCode.Text & "-" & Me.txtNaziv.Text)

        PopulateLV()

        'Highlights location
        For X = 0 To LV.Items.Count - 1
            ' VB compares the item text with the Integer, so "57" matches LID 57.
            If LV.Items(X).Text = LID Then
                LV.Items(X).Selected = True
                LV.Items(X).Focused = True
                LV.Items(X).EnsureVisible()
                Exit For
            End If
        Next X

        Sviraj("STAVKA")

        ' Returns to browse mode after the list has been refreshed and the saved row selected.
        Lock(False)


    End Sub
    Private Sub Delete()
        Dim P1 As String
        Dim myCmd As SqlClient.SqlCommand
        Dim X As String

        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub

        X = ""
        ' Each table that ProvjeraBrisanja reports as blocking is added to X. If both block, the
        ' warning lists both table lines between the two resource texts, and nothing is deleted.
        If Not ProvjeraBrisanja("dbo.tblTenderi", "GradID", LV.SelectedItems(0).Text) Then X = " - tblTenderi" & vbCrLf
        If Not ProvjeraBrisanja("dbo.tblPartners", "PartnerCityID", LV.SelectedItems(0).Text) Then X = X & " - tblPartners" & vbCrLf

        If X <> "" Then
            X = LoadRes(263, -1) & ":" & vbCrLf & X & vbCrLf & LoadRes(264, -1)
            WarningMessage(X)
            Exit Sub
        End If

        ShowYesNo(LoadRes(58, -1), LV.SelectedItems(0).SubItems(1).Text, LoadRes(17, -1))
        ' ShowYesNo reports the answer through gYesNo; 0 aborts the delete.
        If gYesNo = 0 Then Exit Sub

        P1 = "DELETE FROM dbo.tblGradovi WHERE GradID=@GradID"
        myCmd = New SqlClient.SqlCommand(P1, AppGetDB())
        myCmd.CommandType = CommandType.Text
        myCmd.Parameters.AddWithValue("@GradID", LV.SelectedItems(0).Text)
        myCmd.ExecuteNonQuery()

        'Closes command
        myCmd.Dispose()

        ' This must run before PopulateLV, which clears the list; until then the selection still
        ' holds the deleted row's ID and name.
        Log("Delete Location:" & LV.SelectedItems(0).Text & "-" & LV.SelectedItems(0).SubItems(1).Text)

        PopulateLV()

    End Sub

    Private Sub Modify()
        If Me.LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub

        ' Lock runs before LoadFields so the panel is shown while LoadFields fills it; LoadFields
        ' also clears the fields first.
        Lock(True)
        LoadFields()
        Me.txtNaziv.Focus()

    End Sub

    Private Sub Print()
        Dim myDS As New DataSet
        Dim myCmd As SqlClient.SqlCommand
        Dim P1 As String

        P1 = "LokacijeReport"

        myCmd = New SqlClient.SqlCommand(P1, AppGetDB())
        myCmd.CommandType = CommandType.StoredProcedure

        Dim myDA As New SqlClient.SqlDataAdapter(myCmd)
        ' The report's data comes only from the LokacijeReport procedure, not from the rows shown
        ' in the list, so the current sort order does not affect it.
        myDA.Fill(myDS)

        myDA.Dispose()

        Cursor.Current = Cursors.WaitCursor
        ' All the trailing text arguments are passed empty.
        OpenReport("LokacijeReport", myDS, "", "", "", "", "", "", "", "", "", "", "")

        myDS.Dispose()

    End Sub


End Class
