Imports System.Data.SqlClient

''' <summary>
''' Data entry of fixed asset journals (tblSSMaster), the counterpart of GKDnevniForm: LB lists the
''' journals, posted or not as cbKnjizeno says, LV the lines of the selected journal. Lines are
''' entered and changed in SSSingleForm, which refreshes both lists here after a save. Posting runs
''' SSMasterKnjizi; PovratNalogaForm returns a posted journal.
''' </summary>
Public Class SSDnevni

    ''' <summary>
    ''' Set by UserRights and checked again in Modify, DeleteStavku, DeleteNalog and Knjizi, which
    ''' the keyboard reaches even when the buttons are hidden.
    ''' </summary>
    Private MyReadOnly As Boolean = False

    ''' <summary>
    ''' Rights are set before the lists load, using cbKnjizeno as it stands at that moment.
    ''' PopulateLB already fills LV by selecting the first journal. The PopulateLV call after it
    ''' reloads the same lines, or resets the title when there is no journal.
    ''' </summary>
    Private Sub SSDnevni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' cbKnjizeno_CheckedChanged uses light blue for unposted journals and light yellow for
        ' posted ones; this line sets the colour at load without reading the checkbox.
        LB.BackColor = Color.LightBlue

        Resursi()
        UserRights()

        PopulateLB()
        PopulateLV()
    End Sub

    ''' <summary>
    ''' This is the bare title. PopulateLV appends the line count, so a journal with 12 lines shows
    ''' this title followed by " (12)"; it falls back to this form when nothing is selected or the
    ''' journal has no lines.
    ''' </summary>
    Private Function Naslov() As String
        Return LoadRes(30) & " - " & LoadRes(84)
    End Function

    Private Sub Resursi()
        Me.Text = Naslov()
        Me.CancelButton = Me.cmdExit

        Me.cmdNew.Text = LoadRes(41, 0)
        Me.cmdModify.Text = LoadRes(42, 0)
        Me.cmdDelete.Text = LoadRes(43, 0)
        Me.cmdPrint.Text = LoadRes(44, 0)
        Me.cmdExit.Text = LoadRes(22, 0)
        Me.cmdPost.Text = LoadRes(129, 0) & "!"
        Me.cbKnjizeno.Text = LoadRes(108)

        Me.ColumnHeader1.Text = LoadRes(122)
        Me.ColumnHeader2.Text = LoadRes(84)
        Me.ColumnHeader3.Text = LoadRes(90)
        Me.ColumnHeader4.Text = LoadRes(83)

        ' The ID column has zero width; its text is the line key for modify and delete.
        Me.ColumnHeader5.Text = "ID"
        ' Headers 5 to 14 follow the order in which PopulateLV adds a line's ten fields: SSID,
        ' Sifra, name, PartnerName, Dok, DatDok, Duguje, Potrazuje, description and PROTUKONTO.
        Me.ColumnHeader6.Text = LoadRes(118)
        Me.ColumnHeader7.Text = LoadRes(71)
        Me.ColumnHeader8.Text = LoadRes(86)
        Me.ColumnHeader9.Text = LoadRes(87)
        Me.ColumnHeader10.Text = LoadRes(90)
        Me.ColumnHeader11.Text = LoadRes(88)
        Me.ColumnHeader12.Text = LoadRes(89)
        Me.ColumnHeader13.Text = LoadRes(91)
        Me.ColumnHeader14.Text = LoadRes(216)
    End Sub

    ''' <summary>
    ''' An FA right of 1 is read-only, as in SSSingleForm; posted journals are read-only too.
    ''' </summary>
    Private Sub UserRights()
        ' MyReadOnly depends on the checkbox, so UserRights has to run again whenever cbKnjizeno
        ' changes. Any FA value other than 1, with the unposted view, gives full access.
        If CurrentUser.FA = 1 OrElse cbKnjizeno.Checked Then
            MyReadOnly = True
        Else
            MyReadOnly = False
        End If
        ' Only these four buttons are hidden; Print and Exit stay, so read-only users can still
        ' print a journal.
        Me.cmdNew.Visible = Not MyReadOnly
        Me.cmdModify.Visible = Not MyReadOnly
        Me.cmdDelete.Visible = Not MyReadOnly
        Me.cmdPost.Visible = Not MyReadOnly
    End Sub

    ''' <summary>
    ''' LV is cleared along with LB, so lines of the old journal never remain under a rebuilt list;
    ''' they come back only when a journal is selected.
    ''' </summary>
    Friend Sub PopulateLB()
        Cursor.Current = Cursors.WaitCursor
        LB.Items.Clear()
        LV.Items.Clear()

        Dim sSQL As String = ""
        ' LB shows journals but tblSSMaster holds lines, so DISTINCT on VNID, NALOG, DATNALOG and
        ' the name folds a journal's lines into one entry. Lines of one journal with different
        ' DATNALOG values give one entry per date.
        sSQL = "SELECT DISTINCT dbo.tblSSMaster.VNID, dbo.tblSSMaster.NALOG, dbo.tblSSMaster.DATNALOG, "
        ' Only the exact value 'English' picks VNENG; every other language gets VNLOC.
        sSQL &= " CASE WHEN @Jezik = 'English' THEN dbo.tblVrsteNaloga.VNENG ELSE dbo.tblVrsteNaloga.VNLOC END AS NAZIV "
        sSQL &= " FROM dbo.tblSSMaster INNER JOIN "
        sSQL &= " dbo.tblVrsteNaloga ON dbo.tblSSMaster.VNID = dbo.tblVrsteNaloga.VNID "
        ' ISNULL makes a NULL Knjizeno count as 0, so lines that were never flagged appear with
        ' the unposted journals.
        sSQL &= " WHERE (ISNULL(dbo.tblSSMaster.Knjizeno, 0) = @knjizeno) "
        sSQL &= " ORDER BY dbo.tblSSMaster.VNID, dbo.tblSSMaster.NALOG "

        Dim SQLCommand As New SqlCommand(sSQL, AppGetDB)
        SQLCommand.CommandType = CommandType.Text
        ' Checked lists posted journals (1) and unchecked lists unposted ones (0); the two views
        ' never mix.
        SQLCommand.Parameters.Add("@knjizeno", SqlDbType.Int).Value = If(cbKnjizeno.Checked, 1, 0)
        SQLCommand.Parameters.Add("@Jezik", SqlDbType.NVarChar, 16).Value = CurrentUser.Language

        Dim da As New SqlDataAdapter(SQLCommand)
        Dim dt As New DataTable
        da.Fill(dt)
        da.Dispose()
        SQLCommand.Dispose()

        LB.BeginUpdate()
        Dim LI As ListViewItem
        For i As Integer = 0 To dt.Rows.Count - 1
            LI = New ListViewItem
            ' Text holds VNID and SubItems(1) holds NALOG. PopulateLV, Print, Knjizi and
            ' DeleteNalog read the journal key from exactly these two positions, and DeleteNalog's
            ' confirmation also reads the date from SubItems(2).
            LI.Text = NullToPrazno(dt.Rows(i)("VNID"))
            LI.SubItems.Add(NullToPrazno(dt.Rows(i)("NALOG")))
            LI.SubItems.Add(Datum(dt.Rows(i)("DATNALOG")))
            LI.SubItems.Add(NullToPrazno(dt.Rows(i)("NAZIV")))
            LB.Items.Add(LI)
        Next
        LB.EndUpdate()
        dt.Dispose()

        ' Selecting the first journal loads its lines through SelectedIndexChanged.
        If LB.Items.Count > 0 Then
            LB.Items.Item(0).Selected = True
        End If

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' The journal key comes from the selected LB entry. With no selection, LV stays empty and the
    ''' title loses its count.
    ''' </summary>
    Friend Sub PopulateLV()
        LV.Items.Clear()
        If LB.SelectedItems.Count = 0 Then
            Me.Text = Naslov()
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        Dim sSQL As String = ""
        sSQL = "SELECT dbo.tblSSMaster.SSID, dbo.tblSSMaster.Sifra, dbo.tblStalnaSredstva.NazivLoc, dbo.tblStalnaSredstva.NazivEng, "
        sSQL &= " dbo.tblPartners.PartnerName, dbo.tblSSMaster.Dok, dbo.tblSSMaster.DatDok, dbo.tblSSMaster.Duguje, dbo.tblSSMaster.Potrazuje, "
        sSQL &= " dbo.tblSSMaster.OpisLoc, dbo.tblSSMaster.OpisEng, dbo.tblSSMaster.PROTUKONTO "
        sSQL &= " FROM dbo.tblSSMaster LEFT OUTER JOIN "
        sSQL &= " dbo.tblStalnaSredstva ON dbo.tblSSMaster.Sifra = dbo.tblStalnaSredstva.Sifra LEFT OUTER JOIN "
        sSQL &= " dbo.tblPartners ON dbo.tblSSMaster.PartnerID = dbo.tblPartners.PartnerID "
        sSQL &= " WHERE (dbo.tblSSMaster.VNID = @VNID) AND (dbo.tblSSMaster.NALOG = @NALOG) "
        ' This is the same Knjizeno filter as in PopulateLB, so only the lines whose flag matches
        ' the current view are listed for the journal.
        sSQL &= " AND (ISNULL(dbo.tblSSMaster.Knjizeno, 0) = @knjizeno) "
        sSQL &= " ORDER BY dbo.tblSSMaster.SSID "

        Dim SQLCommand As New SqlCommand(sSQL, AppGetDB)
        SQLCommand.CommandType = CommandType.Text
        SQLCommand.Parameters.Add("@VNID", SqlDbType.NVarChar, 4).Value = LB.SelectedItems(0).Text
        ' The NALOG text, read back from the list, is converted to an integer by the parameter
        ' when the command runs.
        SQLCommand.Parameters.Add("@NALOG", SqlDbType.Int).Value = LB.SelectedItems(0).SubItems(1).Text
        SQLCommand.Parameters.Add("@knjizeno", SqlDbType.Int).Value = If(cbKnjizeno.Checked, 1, 0)

        Dim da As New SqlDataAdapter(SQLCommand)
        Dim dt As New DataTable
        da.Fill(dt)
        da.Dispose()
        SQLCommand.Dispose()

        Dim LI As ListViewItem
        ' These are running totals for the footer, summed from the same values shown in the debit
        ' and credit columns.
        Dim TotD As Double = 0
        Dim TotP As Double = 0

        LV.BeginUpdate()
        For i As Integer = 0 To dt.Rows.Count - 1
            LI = New ListViewItem
            LI.Text = dt.Rows(i)("SSID")
            LI.SubItems.Add(NullToPrazno(dt.Rows(i)("Sifra")))
            ' The name, and the description below, switch on the exact value "English", as the
            ' journal name does in the SQL of PopulateLB.
            If CurrentUser.Language = "English" Then
                LI.SubItems.Add(NullToPrazno(dt.Rows(i)("NazivEng")))
            Else
                LI.SubItems.Add(NullToPrazno(dt.Rows(i)("NazivLoc")))
            End If
            LI.SubItems.Add(NullToPrazno(dt.Rows(i)("PartnerName")))
            LI.SubItems.Add(NullToPrazno(dt.Rows(i)("Dok")))
            LI.SubItems.Add(Datum(dt.Rows(i)("DatDok")))
            ' A NULL amount shows as 0.00 and adds nothing to the totals.
            LI.SubItems.Add(FormatNumber(NullToNula(dt.Rows(i)("Duguje")), 2))
            LI.SubItems.Add(FormatNumber(NullToNula(dt.Rows(i)("Potrazuje")), 2))
            If CurrentUser.Language = "English" Then
                LI.SubItems.Add(NullToPrazno(dt.Rows(i)("OpisEng")))
            Else
                LI.SubItems.Add(NullToPrazno(dt.Rows(i)("OpisLoc")))
            End If
            LI.SubItems.Add(NullToPrazno(dt.Rows(i)("PROTUKONTO")))
            LV.Items.Add(LI)
            TotD += NullToNula(dt.Rows(i)("Duguje"))
            TotP += NullToNula(dt.Rows(i)("Potrazuje"))
        Next
        dt.Dispose()

        ' A totals footer with ID -1, which Modify and the deletes skip.
        If LV.Items.Count > 0 Then
            ' The count is taken before the footer is added, so three lines give the title " (3)"
            ' while LV holds four items.
            Dim Broj As Integer = LV.Items.Count
            LI = New ListViewItem("-1")
            ' Five blanks fill Sifra, name, partner, Dok and DatDok, so the totals land under
            ' Duguje and Potrazuje.
            For c As Integer = 1 To 5
                LI.SubItems.Add(" ")
            Next
            LI.SubItems.Add(FormatNumber(TotD, 2))
            LI.SubItems.Add(FormatNumber(TotP, 2))
            ' The balance goes in the description column. For example, 1,000.00 debit and 400.00
            ' credit show 600.00, and a journal with more credit than debit gives a negative
            ' figure.
            LI.SubItems.Add(FormatNumber(TotD - TotP, 2))
            LI.SubItems.Add(" ")
            ' The bold font marks the row as the footer.
            LI.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(238, Byte))
            LV.Items.Add(LI)
            Me.Text = Naslov() & " (" & Broj & ")"
            ' The first real line is selected so that Enter and Delete act on it at once.
            LV.Items(0).Selected = True
        Else
            Me.Text = Naslov()
        End If
        LV.EndUpdate()

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' DBNull gives an empty string; any other value is converted with CDate and shown as a short
    ''' date in the current culture.
    ''' </summary>
    Private Function Datum(ByVal Vrijednost As Object) As String
        If IsDBNull(Vrijednost) Then Return ""
        Return FormatDateTime(CDate(Vrijednost), DateFormat.ShortDate)
    End Function

    Private Sub cmdNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdNew.Click
        Novi()
    End Sub

    Private Sub cmdModify_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdModify.Click
        Modify()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdDelete.Click
        DeleteStavku()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPrint.Click
        Print()
    End Sub

    Private Sub cmdPost_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPost.Click
        Knjizi()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdExit.Click
        ' A failure refreshing InfoForm is ignored, so the form still closes.
        Try
            InfoForm.PopulateLV()
        Catch ex As Exception
        End Try
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    Private Sub cbKnjizeno_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbKnjizeno.CheckedChanged
        If cbKnjizeno.Checked = False Then
            LB.BackColor = Color.LightBlue
        Else
            LB.BackColor = Color.LightYellow
        End If
        ' The lists are reloaded before UserRights, so the buttons switch after the new view is
        ' filled.
        PopulateLB()
        PopulateLV()
        UserRights()
    End Sub

    Private Sub LB_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LB.SelectedIndexChanged
        PopulateLV()
    End Sub

    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles LV.DoubleClick
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Modify()
    End Sub

    ''' <summary>
    ''' Delete and Enter here act on the selected line; Delete in LB removes the whole journal
    ''' through LB_KeyDown.
    ''' </summary>
    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles LV.KeyDown
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Delete Then
            DeleteStavku()
        ElseIf e.KeyCode = Keys.Enter Then
            Modify()
        End If
    End Sub

    Private Sub LB_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles LB.KeyDown
        If LB.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Delete Then
            DeleteNalog()
        End If
    End Sub

    ''' <summary>
    ''' Novi passes "-1" in lblCode where Modify passes a line ID. Any open entry form is closed
    ''' first, ignoring a failed close, before the shared instance is shown again with this form as
    ''' owner.
    ''' </summary>
    Private Sub Novi()
        If MyReadOnly Then Exit Sub
        Try
            SSSingleForm.Close()
        Catch ex As Exception
        End Try
        SSSingleForm.Owner = Me
        SSSingleForm.lblCode.Text = "-1"
        SSSingleForm.Show()
        SSSingleForm.BringToFront()
    End Sub

    Private Sub Modify()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        ' The footer check comes first, so Enter or a double-click on the totals row does nothing.
        If LV.SelectedItems(0).Text = "-1" Then Exit Sub
        If MyReadOnly Then Exit Sub
        Try
            SSSingleForm.Close()
        Catch ex As Exception
        End Try
        SSSingleForm.Owner = Me
        ' The line ID from the hidden first column goes to the entry form through lblCode.
        SSSingleForm.lblCode.Text = LV.SelectedItems(0).Text
        SSSingleForm.Show()
        SSSingleForm.BringToFront()
    End Sub

    ''' <summary>
    ''' This deletes every unposted line of the selected journal. The Knjizeno condition in the SQL
    ''' leaves posted lines with the same VNID and NALOG in place.
    ''' </summary>
    Private Sub DeleteNalog()
        If LB.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub

        ' The confirmation names the journal as VNID-NALOG, followed by its date in parentheses.
        ShowYesNo(LoadRes(58), LB.SelectedItems(0).Text & "-" & LB.SelectedItems(0).SubItems(1).Text & " (" & LB.SelectedItems(0).SubItems(2).Text & ")", LoadRes(128))
        If gYesNo Then
            Dim command As New SqlCommand("DELETE FROM dbo.tblSSMaster WHERE VNID=@VNID AND NALOG=@NALOG AND ISNULL(Knjizeno, 0) = 0", AppGetDB)
            command.CommandType = CommandType.Text
            command.Parameters.Add("@VNID", SqlDbType.NVarChar, 4).Value = LB.SelectedItems(0).Text
            command.Parameters.Add("@NALOG", SqlDbType.Int).Value = LB.SelectedItems(0).SubItems(1).Text
            command.ExecuteNonQuery()
            command.Dispose()

            ' The log entry is written while LB still holds the deleted journal's selection;
            ' PopulateLB afterwards clears it.
            Log("Delete Fixed Assets Journal:" & LB.SelectedItems(0).Text & "-" & LB.SelectedItems(0).SubItems(1).Text)
            PopulateLB()
        End If
    End Sub

    Private Sub DeleteStavku()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If LV.SelectedItems(0).Text = "-1" Then Exit Sub
        If MyReadOnly Then Exit Sub

        ShowYesNo(LoadRes(58), LV.SelectedItems(0).SubItems(1).Text & "-" & LV.SelectedItems(0).SubItems(2).Text, LoadRes(127))
        If gYesNo Then
            ' A single line is removed by SSID alone, with no Knjizeno condition; posted journals
            ' are kept out by MyReadOnly.
            Dim command As New SqlCommand("DELETE FROM dbo.tblSSMaster WHERE SSID=@SSID", AppGetDB)
            command.CommandType = CommandType.Text
            command.Parameters.Add("@SSID", SqlDbType.Int).Value = LV.SelectedItems(0).Text
            command.ExecuteNonQuery()
            command.Dispose()
            ' Only LV is reloaded. If this was the journal's last line, the journal stays in LB
            ' until PopulateLB runs again.
            PopulateLV()
        End If
    End Sub

    ''' <summary>
    ''' Print has no read-only check, so it works in both views and for users with the FA read-only
    ''' right.
    ''' </summary>
    Private Sub Print()
        If LB.SelectedItems.Count = 0 Then Exit Sub

        Dim myDataSet As New DataSet
        Dim SQLCommand As New SqlCommand("SSDnevniReport", AppGetDB)
        SQLCommand.CommandType = CommandType.StoredProcedure
        SQLCommand.Parameters.Add("@Jezik", SqlDbType.NVarChar, 16).Value = CurrentUser.Language
        SQLCommand.Parameters.Add("@VNID", SqlDbType.NVarChar, 4).Value = LB.SelectedItems(0).Text
        SQLCommand.Parameters.Add("@Nalog", SqlDbType.Int).Value = LB.SelectedItems(0).SubItems(1).Text

        Dim da As New SqlDataAdapter(SQLCommand)
        da.Fill(myDataSet)
        da.Dispose()
        SQLCommand.Dispose()

        ' The wait cursor is set only after the data is loaded, and covers the time the report
        ' takes to open.
        Cursor.Current = Cursors.WaitCursor
        OpenReport("SSDnevniReport", myDataSet, "", "", "", "", "", "", "", "", "", "", "")
        myDataSet.Dispose()
    End Sub

    ''' <summary>
    ''' Posts the selected journal through SSMasterKnjizi, the procedure PovratNalogaForm calls with
    ''' @KNJIZENO 0 to return it.
    ''' </summary>
    Private Sub Knjizi()
        ' Posting runs without a confirmation, with @KNJIZENO set to 1.
        If LB.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub

        Dim SQLCommand As New SqlCommand("SSMasterKnjizi", AppGetDB)
        SQLCommand.CommandType = CommandType.StoredProcedure
        SQLCommand.Parameters.Add("@VNID", SqlDbType.NVarChar, 4).Value = LB.SelectedItems(0).Text
        SQLCommand.Parameters.Add("@NALOG", SqlDbType.Int).Value = LB.SelectedItems(0).SubItems(1).Text
        SQLCommand.Parameters.Add("@KNJIZENO", SqlDbType.Bit).Value = 1
        SQLCommand.ExecuteNonQuery()
        SQLCommand.Dispose()

        ' The log entry is written before PopulateLB rebuilds LB and replaces the selection.
        Log("Post Fixed Assets Journal:" & LB.SelectedItems(0).Text & "-" & LB.SelectedItems(0).SubItems(1).Text)
        Sviraj("KNJIZI")

        Try
            InfoForm.PopulateLV()
        Catch ex As Exception
        End Try

        PopulateLB()
    End Sub

End Class
