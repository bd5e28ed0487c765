Public Class ReportCreatorPrint
    Private MyPosiljalac As String = ""
    ''' <summary>
    ''' Holds the target position of the most recent move; only ReArange writes it.
    ''' </summary>
    Private tmpNoviIndex As Integer = 0

    Private Sub ReportCreatorPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Resursi()
        Call Defaults()

        Call PopulateLVGrupe()
    End Sub
    Private Sub Resursi()
        Me.Text = JeziciStuff.LoadRes(685, -1) & " - " & JeziciStuff.LoadRes(44, -1)

        Me.CancelButton = cmdExit

        Me.cmdPrint.Text = JeziciStuff.LoadRes(44, 0)
        Me.cmdExit.Text = JeziciStuff.LoadRes(22, 0)
        Me.lblOdDat.Text = JeziciStuff.LoadRes(223, -1) & ":"
        Me.lblDoDat.Text = JeziciStuff.LoadRes(224, -1) & ":"

        Me.rbAna.Text = JeziciStuff.LoadRes(541, -1)
        Me.rbSin.Text = JeziciStuff.LoadRes(542, -1)


        Me.ColumnHeader9.Text = " "
        Me.ColumnHeader10.Text = JeziciStuff.LoadRes(119, -1)
    End Sub
    Private Sub Defaults()
        ' Day and month are both 01, so the culture's date order does not change the parsed
        ' result.
        Me.txtOdDat.Text = FormatDateTime(CDate("01/01/" & Year(Now)), DateFormat.ShortDate)
        Me.txtDoDat.Text = FormatDateTime(CDate(Now), DateFormat.ShortDate)
    End Sub
    ''' <summary>
    ''' Stores the report name used by Printaj; until this is called it stays an empty string.
    ''' </summary>
    Friend Sub SetPosiljalac(ByVal Posiljalac As String)
        MyPosiljalac = Posiljalac
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Call Sviraj("IZLAZ")

        Me.Close()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Call Printaj()
    End Sub

    Private Sub PopulateLVGrupe()
        LVGrupe.Items.Clear()

        Dim tmpITEM As New ListViewItem

        ' Text is a fixed key that ends up in the section string sent to the report, while the
        ' subitem is the localized caption the user sees.
        tmpITEM.Text = "Rekapitulacije"
        tmpITEM.SubItems.Add(JeziciStuff.LoadRes(467, -1))
        tmpITEM.Checked = True

        LVGrupe.Items.Add(tmpITEM)

        tmpITEM = New ListViewItem

        tmpITEM.Text = "Grupe"
        tmpITEM.SubItems.Add(JeziciStuff.LoadRes(119, -1))
        tmpITEM.Checked = True

        LVGrupe.Items.Add(tmpITEM)

        tmpITEM = New ListViewItem

        tmpITEM.Text = "Projekti"
        tmpITEM.SubItems.Add(JeziciStuff.LoadRes(53, -1))
        tmpITEM.Checked = False

        LVGrupe.Items.Add(tmpITEM)

        tmpITEM = New ListViewItem

        tmpITEM.Text = "ObrJed"
        tmpITEM.SubItems.Add(JeziciStuff.LoadRes(540, -1))
        tmpITEM.Checked = False

        LVGrupe.Items.Add(tmpITEM)


        ' Selecting the first item runs the SelectedIndexChanged handler, which sets cmdUp and
        ' cmdDown for index 0.
        LVGrupe.Items.Item(0).Selected = True
    End Sub

    Private Sub cmdDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDown.Click
        Call ReArange(False)
    End Sub
    Private Sub cmdUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUp.Click
        Call ReArange(True)
    End Sub
    ''' <summary>
    ''' Moves the selected item one place by removing it and reinserting it at the neighbouring
    ''' index. For example, an item at index 2 moved up goes to index 1. There is no bounds check
    ''' here, so it relies on the handler below disabling the buttons at the ends.
    ''' </summary>
    Private Sub ReArange(ByVal IsUp As Boolean)
        Dim old_index As Integer = 0

        Dim myListItem As New ListViewItem

        If Me.LVGrupe.SelectedItems.Count > 0 Then
            old_index = Me.LVGrupe.SelectedItems.Item(0).Index
            myListItem = Me.LVGrupe.SelectedItems.Item(0)

            If IsUp Then
                tmpNoviIndex = old_index - 1

                Me.LVGrupe.Items.RemoveAt(old_index)
                Me.LVGrupe.Items.Insert(tmpNoviIndex, myListItem)
            Else
                tmpNoviIndex = old_index + 1

                Me.LVGrupe.Items.RemoveAt(old_index)
                Me.LVGrupe.Items.Insert(tmpNoviIndex, myListItem)
            End If

            Me.LVGrupe.Focus()
            Me.LVGrupe.SelectedItems.Item(0).Focused = True
        End If
    End Sub

    Private Sub LVGrupe_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LVGrupe.SelectedIndexChanged
        If Me.LVGrupe.SelectedItems.Count > 0 Then
            ' Indexes 0 and 3 are the ends because PopulateLVGrupe always adds exactly four items.
            If Me.LVGrupe.SelectedItems.Item(0).Index = 0 Then
                Me.cmdUp.Enabled = False
                Me.cmdDown.Enabled = True
            ElseIf Me.LVGrupe.SelectedItems.Item(0).Index = 3 Then
                Me.cmdDown.Enabled = False
                Me.cmdUp.Enabled = True
            Else
                Me.cmdUp.Enabled = True
                Me.cmdDown.Enabled = True
            End If
        End If
    End Sub

    Private Sub Printaj()
        Dim RecepturaSQL As String
        Dim Command As SqlClient.SqlCommand
        Dim tmpDataSet As New DataSet

        Dim part As SqlClient.SqlParameter

        Dim DataAdapter As SqlClient.SqlDataAdapter
        Dim i As Integer

        Dim VidiTekstDatuma As Integer = 0
        Dim Ukljucena As Integer = 0

        Dim IskljuciGrupe As String = ""

        '-------------------------------------------------------------------------
        If Me.txtOdDat.Text = "" Then Me.txtOdDat.Text = FormatDateTime(CDate("01/01/" & Year(Now)), DateFormat.ShortDate)
        If Me.txtDoDat.Text = "" Then Me.txtDoDat.Text = FormatDateTime(CDate(Now), DateFormat.ShortDate)

        '-------------------------------------------------------------------------
        If Me.rbAna.Checked Then
            VidiTekstDatuma = 1
        Else
            VidiTekstDatuma = 0
        End If



        '-------------------------------------------------------------------------
        Cursor.Current = Cursors.WaitCursor
        '-------------------------------------------------------------------------
        RecepturaSQL = "ReportCreatorPrint"

        Command = New SqlClient.SqlCommand(RecepturaSQL, AppGetDB)

        Command.CommandType = CommandType.StoredProcedure

        part = New SqlClient.SqlParameter("@ReportName", SqlDbType.NVarChar, 128)
        part.Value = MyPosiljalac
        Command.Parameters.Add(part)


        part = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        ' The date text is handed over unparsed and is converted to SmallDateTime when the command
        ' runs.
        part.Value = Me.txtOdDat.Text
        Command.Parameters.Add(part)

        part = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        part.Value = Me.txtDoDat.Text
        Command.Parameters.Add(part)

        DataAdapter = New SqlClient.SqlDataAdapter(Command)

        DataAdapter.Fill(tmpDataSet)
        DataAdapter.Dispose()
        Command.Dispose()

        ' Adds one entry per section in its current display order: a 1 or 0 check flag, then the
        ' key, then a pipe.
        For i = 0 To Me.LVGrupe.Items.Count - 1
            If Me.LVGrupe.Items.Item(i).Checked Then
                Ukljucena = 1
            Else
                Ukljucena = 0
            End If

            IskljuciGrupe = IskljuciGrupe & CStr(Ukljucena) & LVGrupe.Items.Item(i).Text & "|"
        Next

        ' Removes the trailing pipe, so the default order gives
        ' "1Rekapitulacije|1Grupe|0Projekti|0ObrJed".
        IskljuciGrupe = IskljuciGrupe.Substring(0, IskljuciGrupe.Length - 1)


        ' The report gets the data, both dates, the detail flag, the report name and the section
        ' string; the remaining arguments are empty.
        OpenReport("ReportCreatorPrint", tmpDataSet, Me.txtOdDat.Text, Me.txtDoDat.Text, CStr(VidiTekstDatuma), MyPosiljalac, IskljuciGrupe, "", "", "", "", "", "")

        tmpDataSet.Dispose()
    End Sub

End Class
