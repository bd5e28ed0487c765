''' <summary>
''' Lists existing ledger orders from tblGkMaster and copies one of them, row for row, under a new
''' order type, number and date. On load, the labels, the user rights and both combo boxes are set
''' up before the list is filled. Selecting an order in LV calls Predlozi, which proposes the next
''' free NALOG for that order's VNID, today's date and the matching cboVN entry. Kopiraj then reads
''' every row of the selected order into a DataTable and rewrites the key fields. It can also swap
''' debit and credit, replace KONTO and set the source, then bulk-inserts the rows and closes the
''' form. After closing, GKDnevniForm is reopened and InfoForm's list is refilled.
''' </summary>
Public Class CopyPasteForm

    ''' <summary>
    ''' Set to True by UserRights when CurrentUser.SA is 1, at the same point the copy button is
    ''' hidden.
    ''' </summary>
    Private MyReadonly As Boolean = False
    Private lvwColumnSorter As ListViewColumnSorter
    Private myLoading As Boolean = True
    ''' <summary>
    ''' The combos are filled before PopulateLV on purpose: PopulateLV selects the first row, which
    ''' raises SelectedIndexChanged and runs Predlozi, and Predlozi does nothing while cboVN is
    ''' still empty.
    ''' </summary>
    Private Sub CopyPasteForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        myLoading = True
        Call Resursi()
        Call UserRights()
        Call PopulateCBOVN()
        Call PopulateCBOIzvor()
        Me.lvwColumnSorter = New ListViewColumnSorter()
        Me.LV.ListViewItemSorter = Me.lvwColumnSorter
        myLoading = False
        Call PopulateLV()
    End Sub
    Private Sub Resursi()
        ' Makes Esc trigger cmdExit, so it runs the same exit path as clicking the button.
        Me.CancelButton = Me.cmdExit

        Me.Text = "Copy/Paste " & LoadRes(84, -1)

        Me.cmdCopy.Text = "Copy"
        Me.cmdExit.Text = LoadRes(22, 0)

        Me.lblVN.Text = LoadRes(83, -1) & ":"
        Me.lblNalog.Text = LoadRes(84, -1) & ":"
        Me.lblDatNalog.Text = LoadRes(135, -1) & ":"
        Me.lblDOK.Text = LoadRes(87, -1) & ":"
        Me.lblDatDok.Text = LoadRes(135, -1) & ":"

        Me.ColumnHeader1.Text = LoadRes(122, -1)
        Me.ColumnHeader2.Text = LoadRes(83, -1)
        Me.ColumnHeader3.Text = LoadRes(113, -1)
        Me.ColumnHeader4.Text = LoadRes(115, -1)
    End Sub
    Private Sub UserRights()
        If CurrentUser.SA = 1 Then
            MyReadonly = True
            Me.cmdCopy.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Fills LV with one row per distinct order type, order number and order date combination.
    ''' Subitem 2 holds NALOG, and Kopiraj reads that position.
    ''' </summary>
    Private Sub PopulateLV()
        Dim MyS As String = ""
        Dim MyRS As SqlClient.SqlDataReader
        Dim MyCommand As SqlClient.SqlCommand
        Dim MyP As SqlClient.SqlParameter

        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Me.LV.BeginUpdate()
        Me.LV.Items.Clear()
        ' The sorter is detached while items are added so the list is not re-sorted on each
        ' insert. Reassigning it at the end sorts once.
        Me.LV.ListViewItemSorter = Nothing

        ' DISTINCT collapses the many ledger lines of one order into a single row. An order whose
        ' lines carry different DATNALOG values appears once per date.
        MyS = "SELECT DISTINCT dbo.tblGkMaster.VNID, dbo.tblVrsteNaloga.VNENG, dbo.tblVrsteNaloga.VNLOC, dbo.tblGkMaster.NALOG, dbo.tblGkMaster.DATNALOG,   " & vbCrLf
        MyS += " dbo.tblGkMaster.VNID + N'-' + CAST(dbo.tblGkMaster.NALOG AS NVARCHAR) AS Expr1 " & vbCrLf
        MyS += " FROM dbo.tblGkMaster INNER JOIN  " & vbCrLf
        MyS += " dbo.tblVrsteNaloga ON dbo.tblGkMaster.VNID = dbo.tblVrsteNaloga.VNID  " & vbCrLf
        MyS += " ORDER BY dbo.tblGkMaster.VNID, dbo.tblGkMaster.NALOG, dbo.tblGkMaster.DATNALOG  " & vbCrLf

        MyCommand = New SqlClient.SqlCommand(MyS, AppGetDB)
        MyCommand.CommandType = CommandType.Text
        MyCommand.CommandTimeout = 3600

        MyP = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 8)
        MyP.Value = "%"
        MyCommand.Parameters.Add(MyP)

        MyRS = MyCommand.ExecuteReader()

        MyCommand.Dispose()

        Dim LVItem As ListViewItem
        Me.LV.Items.Clear()

        While MyRS.Read()
            LVItem = New ListViewItem
            ' Column layout: item text is VNID, subitem 1 is the name in the user's language,
            ' subitem 2 is NALOG and subitem 3 is DATNALOG.
            LVItem.Text = MyRS.Item("VNID")
            If CurrentUser.Language = "English" Then
                LVItem.SubItems.Add(NullToPrazno(MyRS.Item("VNEng")))
            Else
                LVItem.SubItems.Add(NullToPrazno(MyRS.Item("VNLoc")))
            End If
            LVItem.SubItems.Add(NullToPrazno(MyRS.Item("NALOG"))).Tag = "Broj"
            LVItem.SubItems.Add(NullToPrazno(MyRS.Item("DATNALOG"))).Tag = "Datum"
            Me.LV.Items.Add(LVItem)
        End While

        MyRS.Close()

        ' Selecting the first item fires LV_SelectedIndexChanged, so a proposal is filled in as
        ' soon as the form opens.
        If Me.LV.Items.Count > 0 Then
            Me.LV.Items.Item(0).Selected = True
        End If

        Cursor.Current = System.Windows.Forms.Cursors.Default
        Me.LV.EndUpdate()
        Me.LV.ListViewItemSorter = Me.lvwColumnSorter
    End Sub
    Private Sub PopulateCBOVN()
        Me.cboVN.Items.Clear()
        Dim MyS As String = ""
        Dim MyRS As SqlClient.SqlDataReader
        Dim MyCommand As SqlClient.SqlCommand
        Dim MyDataTable As New DataTable
        Dim MyCombo As clsComboHolder

        MyS = "SELECT * FROM dbo.tblVrsteNaloga ORDER BY VNID"

        MyCommand = New SqlClient.SqlCommand(MyS, AppGetDB)
        MyCommand.CommandType = CommandType.Text

        MyRS = MyCommand.ExecuteReader()

        MyCommand.Dispose()

        While MyRS.Read()
            ' Each entry's ID is the bare VNID. Predlozi matches this ID against the LV item text
            ' to select the same order type.
            MyCombo = New clsComboHolder
            MyCombo.ID = CStr(MyRS.Item("VNID"))
            If UserStuff.CurrentUser.Language = "English" Then
                MyCombo.Naziv = CStr(MyRS.Item("VNID") & "-" & MyRS.Item("VNENG"))
            Else
                MyCombo.Naziv = CStr(MyRS.Item("VNID") & "-" & MyRS.Item("VNLOC"))
            End If
            Me.cboVN.Items.Add(MyCombo)
        End While

        MyRS.Close()

        If Me.cboVN.Items.Count > 0 Then
            Me.cboVN.SelectedIndex = 0
        End If

        MyCombo = Nothing
    End Sub
    Private Sub PopulateCBOIzvor()
        Me.cboIzvor.Items.Clear()
        Dim MyS As String = ""
        Dim MyRS As SqlClient.SqlDataReader
        Dim MyCommand As SqlClient.SqlCommand
        Dim MyCombo As clsComboHolder

        MyS = "SELECT * FROM dbo.tblIzvori ORDER BY IzvorID "

        MyCommand = New SqlClient.SqlCommand(MyS, AppGetDB)
        MyCommand.CommandType = CommandType.Text

        MyRS = MyCommand.ExecuteReader()

        MyCommand.Dispose()

        ' Index 0 is a placeholder with ID 0. Kopiraj writes IzvorID only when SelectedIndex is
        ' above 0, so leaving it there keeps each copied row's own IzvorID.
        MyCombo = New clsComboHolder
        MyCombo.ID = CStr(0)
        MyCombo.Naziv2 = ""
        If UserStuff.CurrentUser.Language = "English" Then
            MyCombo.Naziv = "<Original>"
        Else
            MyCombo.Naziv = "<Originalni>"
        End If

        Me.cboIzvor.Items.Add(MyCombo)

        While MyRS.Read()
            MyCombo = New clsComboHolder
            MyCombo.ID = CStr(MyRS.Item("IzvorID"))
            MyCombo.Naziv2 = CStr(MyRS.Item("ProjectID"))
            If UserStuff.CurrentUser.Language = "English" Then
                MyCombo.Naziv = CStr(MyRS.Item("IzvorID") & " - " & NullToPrazno(MyRS.Item("IzvorNazivEng")))
            Else
                MyCombo.Naziv = CStr(MyRS.Item("IzvorID") & " - " & NullToPrazno(MyRS.Item("IzvorNazivEng")))
            End If
            Me.cboIzvor.Items.Add(MyCombo)
        End While

        MyRS.Close()

        Me.cboIzvor.SelectedIndex = 0

        MyCombo = Nothing
    End Sub

    Private Sub cmdCopy_Click(sender As Object, e As EventArgs) Handles cmdCopy.Click
        Call Kopiraj()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Call Sviraj("IZLAZ")
        Me.Close()
    End Sub

    Private Sub LV_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LV.SelectedIndexChanged
        Call Predlozi()
    End Sub
    ''' <summary>
    ''' Proposes the target of a copy from the selected list row: the next order number for its
    ''' VNID, today's short date and the matching cboVN entry.
    ''' </summary>
    Private Sub Predlozi()
        Dim MyI As Integer
        Dim MyS As String = ""
        Dim MyCommand As SqlClient.SqlCommand
        Dim MyP As SqlClient.SqlParameter
        Dim MyVal As Integer = 0

        If Me.cboVN.Text = "" Then Exit Sub
        If Me.LV.SelectedItems.Count = 0 Then Exit Sub

        MyS = CStr(0)
        MyVal = 0

        MyS = "SELECT MAX(Nalog) AS MMAX FROM dbo.tblGkMaster WHERE VNID=@VNID"

        MyCommand = New SqlClient.SqlCommand(MyS, AppGetDB)
        MyCommand.CommandType = CommandType.Text

        MyP = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
        MyP.Value = Me.LV.SelectedItems(0).Text
        MyCommand.Parameters.Add(MyP)

        ' MAX is NULL when the type has no orders, and that case becomes 0 here. If the highest
        ' NALOG is 17, MyVal becomes 18 after the increment; with no orders it becomes 1.
        MyVal = CInt(NullToNula(MyCommand.ExecuteScalar()))

        MyCommand.Dispose()

        MyVal += 1

        ' Linear search for the cboVN entry whose ID equals the selected VNID. If none matches,
        ' the combo keeps its current selection.
        For MyI = 0 To Me.cboVN.Items.Count - 1
            If Me.cboVN.Items.Item(MyI).ID = Me.LV.SelectedItems(0).Text Then
                Me.cboVN.SelectedIndex = MyI
                Exit For
            End If
        Next MyI

        Me.txtNalog.Text = CStr(MyVal)
        Me.txtDatNalog.Text = FormatDateTime(Now, DateFormat.ShortDate)

        Me.cboVN.SelectedItem.ID = Me.LV.SelectedItems(0).Text

    End Sub
    ''' <summary>
    ''' Copies the selected order. It requires a target type, number, date and a selected list row,
    ''' and returns silently when any of them is missing.
    ''' </summary>
    Private Sub Kopiraj()
        Dim MyS As String = CStr(0)
        Dim MyRS As SqlClient.SqlDataReader
        Dim MyCommand As SqlClient.SqlCommand
        Dim MyP As SqlClient.SqlParameter
        Dim MyVal As Integer = 0
        Dim MySaldo As Decimal = 0
        Dim MyI As Integer
        Dim MyDataTable As New DataTable
        Dim MyDataAdapter As SqlClient.SqlDataAdapter
        Dim MyBulkCopy As SqlClient.SqlBulkCopy
        Dim MySB As String


        '''
        ''' Provjera ispravnosti podataka
        '''
        If Me.cboVN.Text = "" Then Exit Sub
        If Me.txtNalog.Text = "" Then Exit Sub
        If Me.txtDatNalog.Text = "" Then Exit Sub

        If Me.LV.SelectedItems.Count = 0 Then Exit Sub

        '''
        ''' Copy postojeceg
        '''
        MyVal = 0
        MySaldo = 0

        ' Loads every column of every line of the source order. The filter is VNID and NALOG only,
        ' so lines with different dates under the same number are all copied.
        MyS = "SELECT * FROM dbo.tblGKMaster WHERE VNID=@VNID AND NALOG=@Nalog"

        MyCommand = New SqlClient.SqlCommand(MyS, AppGetDB())
        MyCommand.CommandType = CommandType.Text

        MyP = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
        MyP.Value = Me.LV.SelectedItems(0).Text
        MyCommand.Parameters.Add(MyP)

        MyP = New SqlClient.SqlParameter("@Nalog", SqlDbType.Int)
        ' The NALOG subitem text is passed to an Int parameter and is converted when the command
        ' runs.
        MyP.Value = Me.LV.SelectedItems(0).SubItems(2).Text
        MyCommand.Parameters.Add(MyP)

        MyDataAdapter = New SqlClient.SqlDataAdapter(MyCommand)
        MyDataAdapter.Fill(MyDataTable)

        MyCommand.Dispose()
        MyDataAdapter.Dispose()

        For MyI = 0 To MyDataTable.Rows.Count - 1
            MyDataTable.Rows(MyI).Item("VNID") = Me.cboVN.SelectedItem.ID
            ' Text is assigned straight into typed columns. If it can't convert to a column's
            ' type, the assignment throws before any row reaches the server.
            MyDataTable.Rows(MyI).Item("NALOG") = Me.txtNalog.Text
            MyDataTable.Rows(MyI).Item("DATNALOG") = Me.txtDatNalog.Text
            MyDataTable.Rows(MyI).Item("knjizeno") = 0

            If Me.txtDOK.Text <> "" Then
                MyDataTable.Rows(MyI).Item("DOK") = Me.txtDOK.Text
            End If

            If Me.txtDatDok.Text <> "" Then
                MyDataTable.Rows(MyI).Item("DATDOK") = Me.txtDatDok.Text
            End If

            ' Swap example: a line with DUGUJE 100 and POTRAZUJE 0 becomes DUGUJE 0 and POTRAZUJE
            ' 100.
            If Me.chkObrni.Checked = True Then
                MySaldo = CDec(MyDataTable.Rows(MyI).Item("DUGUJE"))
                MyDataTable.Rows(MyI).Item("DUGUJE") = MyDataTable.Rows(MyI).Item("POTRAZUJE")
                MyDataTable.Rows(MyI).Item("POTRAZUJE") = MySaldo
            End If

            ' This runs after the swap, so it tests the new credit side, which holds the lines
            ' that were debits originally. Those lines get txtPotrKonto as KONTO and TRANS 5, but
            ' only when that textbox is filled.
            If Me.chkObrni.Checked = True Then
                If Me.txtPotrKonto.Text <> "" Then
                    If MyDataTable.Rows(MyI).Item("POTRAZUJE") <> 0D Then
                        MyDataTable.Rows(MyI).Item("KONTO") = Me.txtPotrKonto.Text
                        MyDataTable.Rows(MyI).Item("TRANS") = 5
                    End If
                End If
            End If


            If Me.cboIzvor.SelectedIndex > 0 Then
                MyDataTable.Rows(MyI).Item("IzvorID") = Me.cboIzvor.SelectedItem.ID
            End If

        Next MyI

        MyDataTable.AcceptChanges()

        ' The bulk copy opens its own connection from this string instead of using the AppGetDB
        ' connection the reads used.
        MySB = GetDBMaster("Ime Servera-Inace je gSrv", "Korisnicko Ime-Inace je gLogin", "Korisnicka Lozinka-Inace je gPWD", 60, "Baza-Inace je CALNOVEX")

        ' No column mappings are set, so columns map by position. The table came from SELECT * on
        ' the same table, so the order lines up. Without KeepIdentity, any identity column gets
        ' new values from the server.
        MyBulkCopy = New SqlClient.SqlBulkCopy(MySB, SqlClient.SqlBulkCopyOptions.Default)
        Try
            MyBulkCopy.NotifyAfter = 100
            MyBulkCopy.DestinationTableName = "tblGKMaster"
            MyBulkCopy.WriteToServer(MyDataTable)
        Finally
            ' Finally closes the bulk copy even when WriteToServer throws. The exception still
            ' propagates, and the form then stays open.
            MyBulkCopy.Close()
        End Try

        MyDataTable.Dispose()
        '''
        ''' Izlaz
        '''
        Sviraj("IZLAZ")
        Me.Close()

        ''' 
        ''' Refresh
        '''

        Try
            ' Closing and reshowing the default instance of GKDnevniForm reloads it so it shows
            ' the new order. A failure to close is ignored.
            GKDnevniForm.Close()
        Catch myException As Exception
        End Try

        GKDnevniForm.MdiParent = MainForm
        GKDnevniForm.Show()
        GKDnevniForm.BringToFront()

        Try
            ' Refreshes InfoForm's list if it can. Any exception is swallowed so the copy still
            ' counts as finished.
            InfoForm.PopulateLV()
        Catch myException As Exception
        End Try


    End Sub
End Class
