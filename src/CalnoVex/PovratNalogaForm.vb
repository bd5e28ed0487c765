' Lists journals (voucher type, name, number, date) from a stored procedure chosen by the sender
' string set through SetPosiljalac, then runs one action on the selected row: unposting a ledger
' or fixed-asset journal, printing journal reports, or handing a journal type back to
' UgovoriODForm. Load runs in a fixed order: captions and visibility per sender, rights checks,
' filling the combo, filling the list, then attaching the column sorter. The combo holds either
' journal types, which filter the list for "Povrat", or currencies, which convert report amounts
' for "Journals". The button, a double-click and the Enter key all lead into Izvrsi, which
' dispatches on the same sender string.
Imports System.Data.SqlClient

Public Class PovratNalogaForm

    ''' <summary>
    ''' Set by UserRights when the user may not run the action; Izvrsi then exits, so double-click
    ''' and Enter, which do not depend on the hidden button, are blocked too.
    ''' </summary>
    Dim MyReadOnly As Boolean = False
    ''' <summary>
    ''' Sender key that selects captions, the stored procedure, the rights check and the action; the
    ''' recognised values are "Povrat", "BrziNalog", "PovratSS", "BrziNalogSS", "Journals" and
    ''' "UgovoriOD".
    ''' </summary>
    Dim MyPosiljalac As String = ""
    ''' <summary>
    ''' Sorter attached to LV after the first load; LV_ColumnClick changes its column, type and
    ''' direction.
    ''' </summary>
    Dim lvwColumnSorter As ListViewColumnSorter
    ''' <summary>
    ''' Holds the current sorter while PopulateLV refills the list with sorting detached, then hands
    ''' it back.
    ''' </summary>
    Dim _tmpSorter As ListViewColumnSorter
    ''' <summary>
    ''' True while Load fills the combo and the list, so the SelectedIndexChanged raised by
    ''' selecting index 0 does not run PopulateLV a second time.
    ''' </summary>
    Dim MyNemojPopulate As Boolean = False

    ''' <summary>
    ''' The sorter is created only after PopulateLV, so on this first fill PopulateLV saves and
    ''' restores Nothing, and the sorter is attached only afterwards.
    ''' </summary>
    Private Sub PovratNalogaForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        UserRights()
        MyNemojPopulate = True
        PopulateCBOValuta()
        PopulateLV()
        MyNemojPopulate = False
        '' Create an instance of a ListView column sorter and assign 
        '' it to the ListView control.
        lvwColumnSorter = New ListViewColumnSorter()
        Me.LV.ListViewItemSorter = lvwColumnSorter
    End Sub

    Private Sub Resursi()
        ' Pressing Esc clicks cmdExit, which runs cmdExit_Click and closes the form.
        Me.CancelButton = cmdExit
        ' The combo is hidden by default and shown only for "Povrat" (journal-type filter) and
        ' "Journals" (report currency).
        cboValuta.Visible = False
        Select Case MyPosiljalac
            Case "Povrat"
                Me.Text = LoadRes(131, -1)
                cmdPovrat.Text = LoadRes(132, 0)
                cboValuta.Visible = True
            Case "BrziNalog"
                Me.Text = LoadRes(149, -1)
                cmdPovrat.Text = LoadRes(44, 0)
                ' Only this sender turns on multi-selection here, which lets PrintNalog print
                ' several journals in one action.
                LV.MultiSelect = True
            Case "PovratSS"
                Me.Text = LoadRes(214, -1)
                cmdPovrat.Text = LoadRes(132, 0)
            Case "BrziNalogSS"
                Me.Text = LoadRes(307, -1)
                cmdPovrat.Text = LoadRes(44, 0)
            Case "Journals"
                Me.Text = "Journals"
                cmdPovrat.Text = LoadRes(44, 0)
                cboValuta.Visible = True
            Case "UgovoriOD"
                Me.Text = LoadRes(84, -1)
                cmdPovrat.Text = LoadRes(129, 0)
                cboValuta.Visible = False
                txtNapomena.Visible = True
                ' txtNapomena is shown only for "UgovoriOD"; Izvrsi copies its text to
                ' UgovoriODForm.NAPOMENA, so the resource text acts as an editable default note.
                txtNapomena.Text = LoadRes(911, -1)
        End Select
        cmdExit.Text = LoadRes(22, 0)
        ColumnHeader1.Text = LoadRes(122, -1)
        ColumnHeader2.Text = LoadRes(83, -1)
        ColumnHeader3.Text = LoadRes(113, -1)
        ColumnHeader4.Text = LoadRes(115, -1)

        ' For "UgovoriOD" only type ID and name are shown: column 1 absorbs the widths of columns
        ' 2 and 3 before they collapse to zero, e.g. widths 150, 80 and 90 give column 1 a width
        ' of 320. The sum must come first, since zeroing first would add nothing.
        If MyPosiljalac = "UgovoriOD" Then
            ColumnHeader1.Text = LoadRes(83, -1)
            ColumnHeader2.Text = LoadRes(71, -1)
            LV.Columns(1).Width += LV.Columns(2).Width + LV.Columns(3).Width
            ColumnHeader3.Text = ""
            ColumnHeader4.Text = ""
            LV.Columns(2).Width = 0
            LV.Columns(3).Width = 0
        End If
    End Sub

    ''' <summary>
    ''' Must be called before the form is shown; Load reads the value and every later action keeps
    ''' using it.
    ''' </summary>
    Friend Sub SetPosiljalac(ByVal Posiljalac As String)
        MyPosiljalac = Posiljalac
    End Sub

    ''' <summary>
    ''' Users with GL = 1 for "Povrat" or FA = 1 for "PovratSS" get a hidden action button and a
    ''' read-only form; the print, "Journals" and "UgovoriOD" senders get no restriction here.
    ''' </summary>
    Private Sub UserRights()
        Select Case MyPosiljalac
            Case "Povrat"
                If CurrentUser.GL = 1 Then
                    cmdPovrat.Visible = False
                    Me.MyReadOnly = True
                End If
            Case "BrziNalog", "BrziNalogSS"

            Case "PovratSS"
                If CurrentUser.FA = 1 Then
                    cmdPovrat.Visible = False
                    MyReadOnly = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The sender picks the stored procedure; each row it returns must supply VNID, VNEng, VNLoc,
    ''' NALOG and DATNALOG, which fill the four columns. Only "Povrat" passes a parameter.
    ''' </summary>
    Private Sub PopulateLV()
        Dim mySQL As String = ""
        Select Case MyPosiljalac
            Case "Povrat"
                mySQL = "PovratLV"
            Case "BrziNalog"
                mySQL = "BrziNalog"
            Case "PovratSS", "BrziNalogSS"
                mySQL = "PovratLVSS"
            Case "Journals"
                mySQL = "Journals"
            Case "UgovoriOD"
                mySQL = "Nalozi"
        End Select

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        ' Timeout of 360 seconds, well above the default of 30, for long journal queries.
        Dim mySqlCMD As New SqlCommand(mySQL, AppGetDB)
        mySqlCMD.CommandType = CommandType.StoredProcedure
        mySqlCMD.CommandTimeout = 360

        If MyPosiljalac = "Povrat" Then
            Dim myParam As SqlParameter = New SqlParameter("@VNID", SqlDbType.NVarChar, 8)
            ' The combo's selected ID filters the list; on first load that is the "<SELECT>" entry
            ' with ID "-9999", and picking another entry refills the list through
            ' cboValuta_SelectedIndexChanged.
            myParam.Value = cboValuta.SelectedItem.ID
            mySqlCMD.Parameters.Add(myParam)
        End If

        Dim mySqlRDR As SqlDataReader = mySqlCMD.ExecuteReader
        mySqlCMD.Dispose()
        Dim myRedak As ListViewItem
        Dim py As Integer
        Me.LV.Items.Clear()
        _tmpSorter = New ListViewColumnSorter
        _tmpSorter = Me.lvwColumnSorter
        ' The sorter is detached while rows are added so the list is not re-sorted on each
        ' insertion, and reattached after the loop.
        Me.LV.ListViewItemSorter = Nothing
        Me.lvwColumnSorter = Nothing
        Me.LV.Sorting = Windows.Forms.SortOrder.None
        While mySqlRDR.Read
            myRedak = New ListViewItem
            myRedak.Text = CStr(mySqlRDR("VNID"))
            ' The user's language decides whether the English or the local type name fills column
            ' 1.
            If CurrentUser.Language = "English" Then
                myRedak.SubItems.Add(NullToPrazno(mySqlRDR("VNEng")))
            Else
                myRedak.SubItems.Add(NullToPrazno(mySqlRDR("VNLoc")))
            End If
            ' The "Broj" and "Datum" tags on the number and date subitems are read by
            ' LV_ColumnClick to tell the sorter that column's type; the ID and name columns carry
            ' no tag.
            myRedak.SubItems.Add(NullToPrazno(mySqlRDR("NALOG"))).Tag = "Broj"
            myRedak.SubItems.Add(NullToPrazno(mySqlRDR("DATNALOG"))).Tag = "Datum"
            Me.LV.Items.Add(myRedak)
        End While
        mySqlRDR.Close()
        Me.lvwColumnSorter = New ListViewColumnSorter
        Me.lvwColumnSorter = _tmpSorter
        Me.LV.ListViewItemSorter = Me.lvwColumnSorter
        Me.LV.Sorting = Windows.Forms.SortOrder.None
        ' Re-sorting with the restored sorter keeps the column order the user last chose after a
        ' refill.
        Me.LV.Sort()
        _tmpSorter = Nothing
        ' Selecting the first row gives the action, double-click and Enter a target right after
        ' loading.
        If LV.Items.Count > 0 Then
            LV.Items(0).Selected = True
        End If

        ' For "UgovoriOD" the first row whose VNID is "UGOD" is selected, focused and scrolled
        ' into view; if none matches, only the first row is selected.
        If MyPosiljalac = "UgovoriOD" AndAlso LV.Items.Count > 0 Then
            Dim MaxRows As Integer = LV.Items.Count - 1
            py = 0
            While py <= MaxRows
                If LV.Items(py).Text = "UGOD" Then
                    LV.Items(py).Selected = True
                    LV.Items(py).Focused = True
                    LV.SelectedItems(0).EnsureVisible()
                    Exit While
                End If
                py += 1
            End While
        End If

        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Fills cboValuta and selects index 0, which raises SelectedIndexChanged; Load sets
    ''' MyNemojPopulate around this call so that event does not refill the list.
    ''' </summary>
    Private Sub PopulateCBOValuta()
        cboValuta.Items.Clear()
        Dim i As Int16
        Dim myHolder As clsComboHolder

        Dim myTable As New DataTable
        Dim mySQL As String = ""
        Dim mySqlRDR As SqlDataReader

        ' For "Journals" index 0 is always the firm's own currency, which PrintJournals treats as
        ' no conversion; the following entries are the currency IDs from GetValute, each used as
        ' both ID and text.
        If MyPosiljalac = "Journals" Then
            'samo valute, dodaj jos jednu za LOKALNU VALUTU OBAVEZNO
            myTable = GetValute()
            myHolder = New clsComboHolder
            myHolder.ID = MojaFirma.Currency
            myHolder.Naziv = "<" & MojaFirma.Currency & ">"
            cboValuta.Items.Add(myHolder)

            For i = 0 To myTable.Rows.Count - 1 Step 1
                myHolder = New clsComboHolder
                myHolder.ID = myTable.Rows(i).Item("ValutaID")
                myHolder.Naziv = myTable.Rows(i).Item("ValutaID")
                cboValuta.Items.Add(myHolder)
            Next
            myTable.Dispose()
        Else
            ' Every other sender gets journal types: "<SELECT>" with ID "-9999" first, "<ALL>"
            ' with ID "%" second, then each type as "ID-name" in the user's language, ordered by
            ' VNID.
            mySQL = "SELECT * FROM dbo.tblVrsteNaloga ORDER BY VNID"
            Dim mySQLCMD As New SqlCommand(mySQL, AppGetDB)
            mySQLCMD.CommandType = CommandType.Text
            mySqlRDR = mySQLCMD.ExecuteReader
            mySQLCMD.Dispose()
            '<SELECT>
            myHolder = New clsComboHolder
            myHolder.ID = "-9999"
            myHolder.Naziv = "<SELECT>"
            cboValuta.Items.Add(myHolder)

            myHolder = New clsComboHolder
            myHolder.ID = "%"
            myHolder.Naziv = "<ALL>"
            cboValuta.Items.Add(myHolder)

            While mySqlRDR.Read = True
                myHolder = New clsComboHolder
                myHolder.ID = CStr(mySqlRDR("VNID"))
                If CurrentUser.Language = "English" Then
                    myHolder.Naziv = mySqlRDR("VNID") & "-" & mySqlRDR("VNENG")
                Else
                    myHolder.Naziv = mySqlRDR("VNID") & "-" & mySqlRDR("VNLOC")
                End If
                cboValuta.Items.Add(myHolder)
            End While
            mySqlRDR.Close()
        End If
        If cboValuta.Items.Count > 0 Then
            cboValuta.SelectedIndex = 0
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Double-click and Enter on the list take this same path through Izvrsi.
    ''' </summary>
    Private Sub cmdPovrat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPovrat.Click
        Izvrsi()
    End Sub

    ''' <summary>
    ''' Dispatcher for the button, double-click and Enter; returns silently when nothing is selected
    ''' or the form is read-only.
    ''' </summary>
    Private Sub Izvrsi()
        If LV.SelectedItems.Count = 0 OrElse MyReadOnly Then Exit Sub
        With Me
            Select Case MyPosiljalac
                Case "Povrat"
                    ' For one firm only, the year of the selected journal's date (column 3) is
                    ' checked with GodinaZatvorena, and a closed year stops the return with a
                    ' message.
                    If MojaFirma.ShortName = "BRITENEX" Then
                        If GodinaZatvorena(Year(CDate(LV.SelectedItems(0).SubItems(3).Text))) = True Then
                            MsgBox("Ova poslovna godina je ZATVORENA, izmjene nisu moguće.", MsgBoxStyle.Information, "INFO")
                            Exit Sub
                        End If
                    End If
                    Vrati()
                Case "BrziNalog"
                    PrintNalog()
                Case "PovratSS"
                    VratiSS()
                Case "BrziNalogSS"
                    PrintNalogSS()
                Case "Journals"
                    PrintJournals()
                ' Hands the selected type ID and note back to UgovoriODForm and closes with
                ' DialogResult OK, so the opener can tell a choice from a cancel.
                Case "UgovoriOD"
                    UgovoriODForm.VN = LV.SelectedItems(0).Text
                    UgovoriODForm.NAPOMENA = Me.txtNapomena.Text
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
            End Select
        End With
    End Sub

    ''' <summary>
    ''' The column type comes from the first row's subitem tag, so an empty list is skipped.
    ''' Clicking the sorted column flips its direction; a new column starts ascending, e.g. clicking
    ''' the number column twice sorts ascending, then descending.
    ''' </summary>
    Private Sub LV_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LV.ColumnClick
        If LV.Items.Count = 0 Then Exit Sub
        ' Set the Column type of the Sorting Object from the Tag property of the ColumnHeader.
        lvwColumnSorter.SetType = LV.Items(0).SubItems(e.Column).Tag

        ' Determine if clicked column is already the column that is being sorted.
        If (e.Column = lvwColumnSorter.SortColumn) Then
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
        ' After sorting, the new top row is selected and scrolled into view.
        If LV.Items.Count > 0 Then
            LV.Items(0).Selected = True
            LV.Items(0).EnsureVisible()
        End If
    End Sub

    Private Sub LV_DoubleClick(sender As Object, e As EventArgs) Handles LV.DoubleClick
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Izvrsi()
    End Sub

    Private Sub LV_KeyDown(sender As Object, e As KeyEventArgs) Handles LV.KeyDown
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Izvrsi()
        End If
    End Sub

    Private Sub Vrati()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Dim mySQL As String = ""
        Dim myParam As SqlParameter
        Dim AN_CHECK As Integer = 0

        ' Or evaluates both comparisons; a match on either sets AN_CHECK.
        If LV.SelectedItems(0).Text = MojaFirma.KR_VNObaveze Or LV.SelectedItems(0).Text = MojaFirma.KR_VNPotrazivanja Then
            AN_CHECK = 1
        End If

        If AN_CHECK = 0 Then
            Dim Year_Now As Integer = Year(Now)
            ' The date is the DATNALOG text in column 3, parsed by CDate with the current culture;
            ' e.g. a journal dated in 2022 returned in 2024 raises the prompt, and gYesNo = 0
            ' means the user declined.
            Dim Year_Selected As Integer = Year(CDate(LV.SelectedItems(0).SubItems(3).Text))
            If Year_Now <> Year_Selected Then
                ShowYesNo("Da li ste sugurni da želite vratiti nalog iz prethodnih godina?!", "", "FMS.Sys")
                If gYesNo = 0 Then Exit Sub
            End If

            mySQL = "GKMasterKnjizi"

            Dim mySQLCMD As New SqlCommand(mySQL, AppGetDB)
            mySQLCMD.CommandType = CommandType.StoredProcedure

            myParam = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            myParam.Value = LV.SelectedItems(0).Text
            mySQLCMD.Parameters.Add(myParam)

            myParam = New SqlParameter("@NALOG", SqlDbType.Int)
            ' The number text from column 2 is converted to the Int parameter when the command
            ' executes.
            myParam.Value = LV.SelectedItems(0).SubItems(2).Text
            mySQLCMD.Parameters.Add(myParam)

            myParam = New SqlParameter("@KNJIZENO", SqlDbType.Bit)
            myParam.Value = 0
            mySQLCMD.Parameters.Add(myParam)

            mySQLCMD.ExecuteNonQuery()
            mySQLCMD.Dispose()
        Else
            ShowYesNo(LoadRes(880, -1), LoadRes(527, -1), "FMS.Sys")
            If gYesNo = 0 Then Exit Sub
            mySQL = "DELETE FROM dbo.tblGkMaster WHERE VNID=@VNID AND NALOG=@NALOG"
            Dim mySQLCMD As New SqlCommand(mySQL, AppGetDB)
            mySQLCMD.CommandType = CommandType.Text

            myParam = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            myParam.Value = LV.SelectedItems(0).Text
            mySQLCMD.Parameters.Add(myParam)

            myParam = New SqlParameter("@NALOG", SqlDbType.Int)
            myParam.Value = LV.SelectedItems(0).SubItems(2).Text
            mySQLCMD.Parameters.Add(myParam)

            mySQLCMD.ExecuteNonQuery()
            mySQLCMD.Dispose()

            ' Rows in tblTenderiOtplatni that referenced the deleted journal by the same VN and
            ' Nalog are unlinked: VN becomes an empty string and Nalog becomes NULL.
            mySQL = "UPDATE dbo.tblTenderiOtplatni SET "
            mySQL = mySQL & " VN = N'', Nalog = NULL "
            mySQL = mySQL & " WHERE VN = @VN AND  Nalog = @Nalog "

            Dim mySQLCMD2 As New SqlCommand(mySQL, AppGetDB)
            mySQLCMD2.CommandType = CommandType.Text

            myParam = New SqlParameter("@VN", SqlDbType.NVarChar)
            myParam.Value = LV.SelectedItems(0).Text
            mySQLCMD2.Parameters.Add(myParam)

            myParam = New SqlParameter("@Nalog", SqlDbType.Int)
            myParam.Value = LV.SelectedItems(0).SubItems(2).Text
            mySQLCMD2.Parameters.Add(myParam)

            mySQLCMD2.ExecuteNonQuery()
            mySQLCMD2.Dispose()
        End If

        ' Logging and closing run for both paths, but only the GKMasterKnjizi path reopens
        ' GKDnevniForm and refreshes InfoForm.
        Log("Return General Ledger Journal:" & LV.SelectedItems(0).Text & "-" & LV.SelectedItems(0).SubItems(2).Text)
        Me.Close()
        If AN_CHECK = 0 Then
            Try
                ' Closing the form first, ignoring any error, and then showing it again inside
                ' MainForm makes it reopen rather than just come to the front.
                GKDnevniForm.Close()
            Catch ex As Exception

            End Try

            GKDnevniForm.MdiParent = MainForm
            GKDnevniForm.Show()
            GKDnevniForm.BringToFront()
            Sviraj("KNJIZI")

            Try
                ' InfoForm may not be open; any failure to refresh it is ignored.
                InfoForm.PopulateLV()
            Catch ex As Exception

            End Try
        End If

    End Sub

    Private Sub VratiSS()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Dim mySQL As String = ""
        Try

            Dim Year_Now As Integer = Year(Now)
            Dim Year_Selected As Integer = Year(CDate(LV.SelectedItems(0).SubItems(3).Text))
            If Year_Now <> Year_Selected Then
                ShowYesNo("Da li ste sugurni da želite vratiti nalog iz prethodnih godina?!", "", "FMS.Sys")
                If gYesNo = 0 Then Exit Sub
            End If

            mySQL = "SSMasterKnjizi"

            Dim mySQLCMD As New SqlCommand(mySQL, AppGetDB)
            mySQLCMD.CommandType = CommandType.StoredProcedure
            Dim myParam As SqlParameter

            myParam = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            myParam.Value = LV.SelectedItems(0).Text
            mySQLCMD.Parameters.Add(myParam)

            myParam = New SqlParameter("@NALOG", SqlDbType.Int)
            myParam.Value = LV.SelectedItems(0).SubItems(2).Text
            mySQLCMD.Parameters.Add(myParam)

            myParam = New SqlParameter("@KNJIZENO", SqlDbType.Bit)
            myParam.Value = 0
            mySQLCMD.Parameters.Add(myParam)

            mySQLCMD.ExecuteNonQuery()
            mySQLCMD.Dispose()

            ' After the fixed-asset journal is unposted, the matching VNID/NALOG rows are also
            ' deleted from tblGKMaster. If either statement throws, the message is shown and the
            ' method returns without logging or reopening SSDnevni.
            mySQL = "DELETE FROM dbo.tblGKMaster WHERE VNID=@VNID AND NALOG=@NALOG"
            Dim mySQLCMD2 As New SqlCommand(mySQL, AppGetDB)
            mySQLCMD2.CommandType = CommandType.Text

            myParam = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            myParam.Value = LV.SelectedItems(0).Text
            mySQLCMD2.Parameters.Add(myParam)

            myParam = New SqlParameter("@NALOG", SqlDbType.Int)
            myParam.Value = LV.SelectedItems(0).SubItems(2).Text
            mySQLCMD2.Parameters.Add(myParam)

            mySQLCMD2.ExecuteNonQuery()
            mySQLCMD2.Dispose()
        Catch ex As Exception
            MsgBox(ex.ToString)
            Exit Sub
        End Try

        ' Reached only when both statements succeeded; the form closes before SSDnevni is reopened
        ' the same way GKDnevniForm is in Vrati.
        Log("Return Fixed Assets Journal:" & LV.SelectedItems(0).Text & "-" & LV.SelectedItems(0).SubItems(2).Text)
        Me.Close()
        Try
            SSDnevni.Close()
        Catch ex As Exception

        End Try

        SSDnevni.MdiParent = MainForm
        SSDnevni.Show()
        SSDnevni.BringToFront()
        Sviraj("KNJIZI")

        Try
            InfoForm.PopulateLV()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' One selected journal opens GKDnevniReport normally; with several, each is fetched and passed
    ''' to OpenReport separately while the global gDirectPrint is 1, and the flag is set back to 0
    ''' after the loop.
    ''' </summary>
    Private Sub PrintNalog()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Dim mySQL As String = ""
        Dim myDataAdapter As SqlDataAdapter
        Dim myDataSet As DataSet
        Dim myCMD As SqlCommand
        Dim myParam As SqlParameter
        Dim iC As Integer = 0

        If LV.SelectedItems.Count = 1 Then
            Cursor = Cursors.WaitCursor
            mySQL = "GKDnevniReport"
            myCMD = New SqlCommand(mySQL, AppGetDB)
            myCMD.CommandType = CommandType.StoredProcedure
            myParam = New SqlParameter("@Jezik", SqlDbType.NVarChar, 16)
            myParam.Value = CurrentUser.Language
            myCMD.Parameters.Add(myParam)
            myParam = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            myParam.Value = LV.SelectedItems(0).Text
            myCMD.Parameters.Add(myParam)
            myParam = New SqlParameter("@Nalog", SqlDbType.Int)
            myParam.Value = LV.SelectedItems(0).SubItems(2).Text
            myCMD.Parameters.Add(myParam)
            myDataAdapter = New SqlDataAdapter(myCMD)
            myDataSet = New DataSet
            myDataAdapter.Fill(myDataSet)
            myDataAdapter.Dispose()
            OpenReport("GKDnevniReport", myDataSet, "", "", "", "", "", "", "", "", "", "", "")
            myDataSet.Dispose()
        Else
            gDirectPrint = 1
            Cursor = Cursors.WaitCursor
            Dim MaxRows As Integer = LV.SelectedItems.Count - 1
            iC = 0
            While iC <= MaxRows
                mySQL = "GKDnevniReport"
                myCMD = New SqlCommand(mySQL, AppGetDB)
                myCMD.CommandType = CommandType.StoredProcedure
                myParam = New SqlParameter("@Jezik", SqlDbType.NVarChar, 16)
                myParam.Value = CurrentUser.Language
                myCMD.Parameters.Add(myParam)
                myParam = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
                myParam.Value = LV.SelectedItems(iC).Text
                myCMD.Parameters.Add(myParam)
                myParam = New SqlParameter("@Nalog", SqlDbType.Int)
                myParam.Value = LV.SelectedItems(iC).SubItems(2).Text
                myCMD.Parameters.Add(myParam)
                myDataAdapter = New SqlDataAdapter(myCMD)
                myDataSet = New DataSet
                myDataAdapter.Fill(myDataSet)
                myDataAdapter.Dispose()
                Cursor = Cursors.WaitCursor
                OpenReport("GKDnevniReport", myDataSet, "", "", "", "", "", "", "", "", "", "", "")
                myDataSet.Dispose()
                iC += 1
            End While
            gDirectPrint = 0
        End If
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Prints only the first selected journal through SSDnevniReport, in the user's language.
    ''' </summary>
    Private Sub PrintNalogSS()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Dim mySQL As String = ""
        Dim myDataAdapter As SqlDataAdapter
        Dim myDataSet As DataSet
        Dim myCMD As SqlCommand
        Dim myParam As SqlParameter
        myDataSet = New DataSet

        mySQL = "SSDnevniReport"
        myCMD = New SqlCommand(mySQL, AppGetDB)
        myCMD.CommandType = CommandType.StoredProcedure
        myParam = New SqlParameter("@Jezik", SqlDbType.NVarChar, 16)
        myParam.Value = CurrentUser.Language
        myCMD.Parameters.Add(myParam)
        myParam = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
        myParam.Value = LV.SelectedItems(0).Text
        myCMD.Parameters.Add(myParam)
        myParam = New SqlParameter("@Nalog", SqlDbType.Int)
        myParam.Value = LV.SelectedItems(0).SubItems(2).Text
        myCMD.Parameters.Add(myParam)
        myDataAdapter = New SqlDataAdapter(myCMD)
        myDataAdapter.Fill(myDataSet)
        myDataAdapter.Dispose()
        Cursor = Cursors.WaitCursor
        OpenReport("SSDnevniReport", myDataSet, "", "", "", "", "", "", "", "", "", "", "")
        myDataSet.Dispose()
        Cursor = Cursors.Default
    End Sub

    Private Sub PrintJournals()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Dim mySQL As String = ""
        Dim myDataAdapter As SqlDataAdapter
        Dim myDataSet As DataSet
        Dim myCMD As SqlCommand
        Dim myParam As SqlParameter
        Cursor = Cursors.WaitCursor

        myDataSet = New DataSet
        mySQL = "GKDnevniJournalReport"
        myCMD = New SqlCommand(mySQL, AppGetDB)
        myCMD.CommandType = CommandType.StoredProcedure
        myParam = New SqlParameter("@Jezik", SqlDbType.NVarChar, 16)
        myParam.Value = CurrentUser.Language
        myCMD.Parameters.Add(myParam)
        myParam = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
        myParam.Value = LV.SelectedItems(0).Text
        myCMD.Parameters.Add(myParam)
        myParam = New SqlParameter("@Nalog", SqlDbType.Int)
        myParam.Value = LV.SelectedItems(0).SubItems(2).Text
        myCMD.Parameters.Add(myParam)
        myDataAdapter = New SqlDataAdapter(myCMD)
        myDataAdapter.Fill(myDataSet)
        myDataAdapter.Dispose()

        ' Index 0 is the firm's own currency, so amounts stay as stored; any other currency
        ' converts each row's DUGUJE and POTRAZUJE through GetKurs with that currency and the
        ' row's DATDOK, overwriting the DataSet before the report sees it.
        If Me.cboValuta.SelectedIndex <> 0 Then
            Dim i As Integer = 0
            For i = 0 To myDataSet.Tables.Item(0).Rows.Count - 1
                myDataSet.Tables(0).Rows(i)("DUGUJE") = _
                    GetKurs(cboValuta.SelectedItem.ID, CDate(myDataSet.Tables(0).Rows(i)("DATDOK")), CDbl(myDataSet.Tables(0).Rows(i)("DUGUJE")))
                myDataSet.Tables(0).Rows(i)("POTRAZUJE") = _
                    GetKurs(cboValuta.SelectedItem.ID, CDate(myDataSet.Tables(0).Rows(i)("DATDOK")), CDbl(myDataSet.Tables(0).Rows(i)("POTRAZUJE")))
            Next
        End If

        ' The combo text, either the bracketed local currency or a currency ID, is passed to the
        ' report as its first extra argument.
        OpenReport("GKDnevniJournalReport", myDataSet, cboValuta.Text, "", "", "", "", "", "", "", "", "", "")
        myDataSet.Dispose()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Only "Povrat" uses the combo as a list filter; the guard skips the change raised while Load
    ''' fills the combo.
    ''' </summary>
    Private Sub cboValuta_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboValuta.SelectedIndexChanged
        If MyNemojPopulate = True Then Exit Sub
        If MyPosiljalac = "Povrat" Then
            PopulateLV()
        End If
    End Sub
End Class
