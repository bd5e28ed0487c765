''' <summary>
''' Shows the entries of dbo.tblLog in two linked lists. LB lists each calendar day that has
''' entries, newest first, under an "&lt;ALL&gt;" item. LV lists the entries for the selected day,
''' or every entry when "&lt;ALL&gt;" is selected, with the user name from dbo.tblUsers. On load the
''' captions are set, then LB is filled and an item is selected, then LV is filled. Changing the day
''' or clicking refresh reloads LV with the current text of txtFilter.
''' </summary>
Public Class LogForm

    Private Sub LogForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Resursi()
        PopulateLB()
        PopulateLV()
    End Sub


    Private Sub Resursi()
        Me.Text = "Log"
        Me.CancelButton = Me.cmdExit
        Me.cmdExit.Text = LoadRes(22, 0)
        Me.ColumnHeader1.Text = "ID"
        Me.ColumnHeader2.Text = LoadRes(90, -1)
        Me.ColumnHeader3.Text = LoadRes(205, -1)
        Me.ColumnHeader4.Text = LoadRes(206, -1)
        Me.ColumnHeader5.Text = LoadRes(91, -1)
        Me.ColumnHeader6.Text = LoadRes(90, -1)
    End Sub


    Private Sub PopulateLB()
        Dim cmd As SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader
        Dim SQL As String
        Dim lvi As ListViewItem

        LB.Items.Clear()

        Cursor.Current = Cursors.WaitCursor

        ' Casting datetime to decimal gives the day as the whole part and the time of day as the
        ' fraction. For example, 45000.75 floors to 45000, which casts back to midnight of that
        ' day. Grouping on that value gives one row per calendar day.
        SQL = "SELECT CAST(FLOOR(CAST(datum_vrijeme AS DECIMAL(12, 5))) AS DATETIME) AS DDATUM "
        SQL = SQL & "FROM dbo.tblLog "
        SQL = SQL & "GROUP BY CAST(FLOOR(CAST(datum_vrijeme AS DECIMAL(12, 5))) AS DATETIME) "
        SQL = SQL & "ORDER BY CAST(FLOOR(CAST(datum_vrijeme AS DECIMAL(12, 5))) AS DATETIME) DESC "


        cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        dr = cmd.ExecuteReader
        cmd.Dispose()

        ' "<ALL>" always sits at index 0. PopulateLV checks for index 0, not for this text, to
        ' decide whether to filter by day.
        lvi = New ListViewItem
        lvi.Text = "<ALL>"
        LB.Items.Add(lvi)

        Do Until dr.Read() = False
            lvi = New ListViewItem
            ' PopulateLV reads this text back with CDate, so the displayed date must parse under
            ' the current culture.
            lvi.Text = NullToPrazno(dr("DDATUM"))
            LB.Items.Add(lvi)
        Loop

        dr.Close()

        Cursor.Current = Cursors.Default

        ' The newest day is selected when any day exists. Otherwise "<ALL>" is selected, so LV
        ' still has a selection to load from.
        If LB.Items.Count > 1 Then
            LB.Items(1).Selected = True
        Else
            LB.Items(0).Selected = True
        End If
    End Sub

    Private Sub PopulateLV()
        Dim cmd As SqlClient.SqlCommand
        Dim prm As SqlClient.SqlParameter
        Dim dr As SqlClient.SqlDataReader
        Dim SQL As String
        Dim lvi As ListViewItem

        Dim strFilter As String = ""

        ' With nothing selected there is no range to query, so the entries are cleared.
        If Me.LB.SelectedItems.Count = 0 Then
            Me.LV.Items.Clear()
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        If LB.SelectedItems(0).Index = 0 Then
            SQL = "SELECT dbo.tblLog.*, dbo.tblUsers.UserName " & vbCrLf
            SQL += " FROM dbo.tblLog LEFT OUTER JOIN " & vbCrLf
            SQL += " dbo.tblUsers ON dbo.tblLog.UserID = dbo.tblUsers.UserID " & vbCrLf
            If txtFilter.Text <> "" Then
                ' The filter text goes in as a parameter and the wildcards are joined on the
                ' server. Any % or _ the user types still acts as a LIKE pattern.
                SQL += " WHERE OPIS LIKE '%' + @Filter + '%' "
            End If
            SQL += " ORDER BY dbo.tblLog.datum_vrijeme DESC " & vbCrLf
        Else
            SQL = "SELECT dbo.tblLog.*, dbo.tblUsers.UserName " & vbCrLf
            SQL += " FROM dbo.tblLog LEFT OUTER JOIN " & vbCrLf
            SQL += " dbo.tblUsers ON dbo.tblLog.UserID = dbo.tblUsers.UserID " & vbCrLf
            ' The range runs from midnight of the selected day to the next midnight. BETWEEN is
            ' inclusive, so an entry stamped exactly at the next midnight also matches.
            SQL += " WHERE (dbo.tblLog.datum_vrijeme BETWEEN @DatumOD AND @DatumDO) " & vbCrLf
            If txtFilter.Text <> "" Then
                SQL += " AND OPIS LIKE '%' + @Filter + '%' "
            End If
            SQL += " ORDER BY dbo.tblLog.datum_vrijeme DESC " & vbCrLf
        End If

        cmd = New SqlClient.SqlCommand(SQL, AppGetDB)
        cmd.CommandType = CommandType.Text

        If LB.SelectedItems(0).Index <> 0 Then
            Dim datumOd As DateTime = CDate(LB.SelectedItems(0).Text)
            ' For a day D, datumOd is D 00:00 and datumDo is D+1 00:00. SmallDateTime keeps whole
            ' minutes, so these midnight values are sent unchanged.
            Dim datumDo As DateTime = DateAdd(DateInterval.Day, 1, CDate(LB.SelectedItems(0).Text))

            prm = New SqlClient.SqlParameter("@DatumOD", SqlDbType.SmallDateTime)
            prm.Value = datumOd
            cmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DatumDO", SqlDbType.SmallDateTime)
            prm.Value = datumDo
            cmd.Parameters.Add(prm)
        End If

        If txtFilter.Text <> "" Then
            prm = New SqlClient.SqlParameter("@Filter", SqlDbType.NVarChar)
            prm.Value = txtFilter.Text
            cmd.Parameters.Add(prm)
        End If

        dr = cmd.ExecuteReader
        cmd.Dispose()

        Me.LV.Items.Clear()

        ' Each row fills the ID column, then the time, user name, RACUNAR and OPIS columns in that
        ' order. Entries with no matching user show NullToPrazno of a null UserName.
        Do Until dr.Read() = False
            lvi = New ListViewItem
            lvi.Text = dr.Item("ID")
            lvi.SubItems.Add(NullToPrazno(dr("datum_vrijeme")))
            lvi.SubItems.Add(NullToPrazno(dr("UserName")))
            lvi.SubItems.Add(NullToPrazno(dr("RACUNAR")))
            lvi.SubItems.Add(NullToPrazno(dr("OPIS")))

            LV.Items.Add(lvi)
        Loop

        dr.Close()

        Cursor.Current = Cursors.Default

        ' Rows are sorted newest first, so the first row selected is the latest entry.
        If LV.Items.Count > 0 Then
            LV.Items(0).Selected = True
        End If
    End Sub


    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub


    Private Sub LB_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB.SelectedIndexChanged
        PopulateLV()
    End Sub

    ''' <summary>
    ''' Edits to txtFilter take effect only here or when the selected day changes.
    ''' </summary>
    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        PopulateLV()
    End Sub
End Class
