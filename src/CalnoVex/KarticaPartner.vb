Imports System.Data.SqlClient

''' <summary>
''' Card of one account for one partner: the posted lines of the period after the opening balance,
''' with a running balance. With isObrJed the second code is a cost centre (ObrJedID) instead of a
''' partner. BrowseForm fills the codes and names under the senders "KarticaPartner_Konto",
''' "KarticaPartner_Partner" and "KarticaPartner_ObrJed".
''' </summary>
Public Class KarticaPartner
    ''' <summary>
    ''' Set by the caller before Show; the second code is then a cost centre.
    ''' </summary>
    Friend isObrJed As Boolean = False

    ''' <summary>
    ''' Resursi reads isObrJed, so the caller has to set it before Show. Defaults runs last and
    ''' fills only the date boxes that are still empty.
    ''' </summary>
    Private Sub KarticaPartner_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        PopulateCBODatum()
        Defaults()
    End Sub

    ''' <summary>
    ''' The window title and the second code's label depend on isObrJed: one text for a cost centre,
    ''' another for a partner. The name labels start blank and are filled later by the Leave
    ''' handlers or by BrowseForm.
    ''' </summary>
    Private Sub Resursi()
        Me.CancelButton = cmdExit

        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)
        lblKonto.Text = LoadRes(85, -1) & ":"
        If isObrJed Then
            Text = LoadRes(149, -1) & " - " & LoadRes(539, -1)
            lblPartner.Text = LoadRes(539, -1) & ":"
        Else
            Text = LoadRes(149, -1) & " - " & LoadRes(86, -1)
            lblPartner.Text = LoadRes(86, -1) & ":"
        End If
        lblOdDat.Text = LoadRes(223, -1) & ":"
        lblDoDat.Text = LoadRes(224, -1) & ":"
        lbnKonto.Text = ""
        lbnPartner.Text = ""

        ' The ten headers match, in order, the ten cells PopulateLV gives each row: VNID, NALOG,
        ' its date, DOK, its date, project, description, debit, credit and running balance.
        ' Headers 3 and 5 share one text because both are dates.
        ColumnHeader1.Text = LoadRes(122, -1)
        ColumnHeader2.Text = LoadRes(84, -1)
        ColumnHeader3.Text = LoadRes(90, -1)
        ColumnHeader4.Text = LoadRes(87, -1)
        ColumnHeader5.Text = LoadRes(90, -1)
        ColumnHeader6.Text = LoadRes(53, -1)
        ColumnHeader7.Text = LoadRes(91, -1)
        ColumnHeader8.Text = LoadRes(88, -1)
        ColumnHeader9.Text = LoadRes(89, -1)
        ColumnHeader10.Text = LoadRes(858, -1)

        ' The link labels are left out of the Tab order, so Tab moves only between the input
        ' boxes.
        lblKonto.TabStop = False
        lblPartner.TabStop = False
    End Sub

    ''' <summary>
    ''' Day and month are both 1, so "1/1/" &amp; gGodina parses to 1 January of that year whichever
    ''' day-month order the culture uses. It is then shown again as the culture's short date. An
    ''' empty end date becomes today.
    ''' </summary>
    Private Sub Defaults()
        If txtOdDat.Text = "" Then
            txtOdDat.Text = "1/1/" & gGodina
            txtOdDat.Text = FormatDateTime(CDate(txtOdDat.Text), DateFormat.ShortDate)
        End If
        If txtDoDat.Text = "" Then
            txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)
        End If
    End Sub

    ''' <summary>
    ''' The item chosen here is matched by its index in DatumiPrijedlog_Vrati.
    ''' </summary>
    Private Sub PopulateCBODatum()
        cboDatum.Items.Clear()
        cboDatum.Items.AddRange(DatumiPrijedlog_CBO)
    End Sub

    Private Sub cboDatum_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDatum.SelectedIndexChanged
        Dim index As Integer = cboDatum.SelectedIndex
        ' DatumiPrijedlog_Vrati gives the start of the chosen period with 0 and its end with 1.
        ' Focus then moves to Print, so Enter can run the card at once.
        txtOdDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(index, 0), DateFormat.ShortDate)
        txtDoDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(index, 1), DateFormat.ShortDate)
        cmdPrint.Focus()
    End Sub

    ''' <summary>
    ''' Closing an open BrowseForm first means it always reopens with the new sender, and any error
    ''' from closing it is ignored. The sender string tells BrowseForm which of this form's codes
    ''' and names to fill.
    ''' </summary>
    Private Sub Skakanje(ByVal Posiljalac As String)
        Try
            BrowseForm.Close()
        Catch ex As Exception
        End Try
        BrowseForm.Owner = Me
        BrowseForm.SetPosiljalac(Posiljalac, "%")
        BrowseForm.Show()
        BrowseForm.BringToFront()
    End Sub

    Private Sub lblKonto_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblKonto.LinkClicked
        Skakanje("KarticaPartner_Konto")
    End Sub

    Private Sub lblPartner_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblPartner.LinkClicked
        If isObrJed Then
            Skakanje("KarticaPartner_ObrJed")
        Else
            Skakanje("KarticaPartner_Partner")
        End If
    End Sub

    Private Sub txtKonto_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKonto.Leave
        ' An empty name back from CheckKonto means the code was not found, so the browse list
        ' opens to let the user pick one. An empty box just clears the name.
        If txtKonto.Text <> "" Then
            lbnKonto.Text = CheckKonto(txtKonto.Text)
            If lbnKonto.Text = "" Then Skakanje("KarticaPartner_Konto")
        Else
            lbnKonto.Text = ""
        End If
    End Sub

    Private Sub txtPartner_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPartner.Leave
        ' Same as the account check, but with the cost-centre or partner lookup chosen by
        ' isObrJed.
        If txtPartner.Text <> "" Then
            If isObrJed Then
                lbnPartner.Text = CheckObrJed(txtPartner.Text)
                If lbnPartner.Text = "" Then Skakanje("KarticaPartner_ObrJed")
            Else
                lbnPartner.Text = CheckPartner(txtPartner.Text)
                If lbnPartner.Text = "" Then Skakanje("KarticaPartner_Partner")
            End If
        Else
            lbnPartner.Text = ""
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Close()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Dim msg As String = ""
        ' Each required box that is empty adds a line naming its field by the label caption.
        ' Nothing runs until both codes are given.
        If txtKonto.Text = "" Then msg += LoadRes(105, -1) & ": " & lblKonto.Text & vbNewLine
        If txtPartner.Text = "" Then msg += LoadRes(105, -1) & ": " & lblPartner.Text & vbNewLine
        If msg <> "" Then
            MsgBox(msg)
            Exit Sub
        End If
        ' Defaults fills any blank date before PopulateLV and Napuni turn the dates into values
        ' with CDate.
        Defaults()
        PopulateLV()

        Dim MyReport As DevExpress.XtraReports.UI.XtraReport
        Dim printTool As DevExpress.XtraReports.UI.ReportPrintTool
        ' The report prints LV as it stands, under a title of the form "title: account name / code
        ' name (from - to)".
        MyReport = New rptx_LVPrint(Me.Text & ": " & txtKonto.Text & " " & lbnKonto.Text & " / " & txtPartner.Text & " " & lbnPartner.Text & " (" & txtOdDat.Text & " - " & txtDoDat.Text & ")", LV)
        printTool = New DevExpress.XtraReports.UI.ReportPrintTool(MyReport, False)
        printTool.ShowRibbonPreview()
    End Sub

    ''' <summary>
    ''' Two queries share one filter: posted lines (Knjizeno = 1) for this account and second code.
    ''' The first totals everything before the start date to give the opening row. The second lists
    ''' the period's lines in date, VNID, NALOG order, and the balance runs on from the opening
    ''' totals.
    ''' </summary>
    Private Sub PopulateLV()
        Cursor.Current = Cursors.WaitCursor

        Dim sWhere As String
        sWhere = " WHERE (dbo.tblGkMaster.Knjizeno = 1) AND (dbo.tblGkMaster.Konto = @Konto) "
        If isObrJed Then
            sWhere += " AND (dbo.tblGkMaster.ObrJedID = @Sifra) "
        Else
            sWhere += " AND (dbo.tblGkMaster.PartnerID = @Sifra) "
        End If

        Dim SQLString As String
        SQLString = "SELECT SUM(dbo.tblGkMaster.DUGUJE) AS DUGUJE, SUM(dbo.tblGkMaster.POTRAZUJE) AS POTRAZUJE FROM dbo.tblGkMaster "
        ' The strict "<" puts lines dated on the start date into the period, not the opening
        ' balance. BETWEEN below is inclusive at both ends.
        SQLString += sWhere & " AND (dbo.tblGkMaster.DATDOK < @OdDat) "
        Dim dtP As DataTable = Napuni(SQLString)

        SQLString = "SELECT dbo.tblGkMaster.VNID, dbo.tblGkMaster.NALOG, dbo.tblGkMaster.DATNALOG, dbo.tblGkMaster.DOK, dbo.tblGkMaster.DATDOK, "
        SQLString += " dbo.tblProjects.ProjectShortName, dbo.tblGkMaster.OPISLOC, dbo.tblGkMaster.OPISENG, dbo.tblGkMaster.DUGUJE, dbo.tblGkMaster.POTRAZUJE "
        SQLString += " FROM dbo.tblGkMaster LEFT OUTER JOIN dbo.tblProjects ON dbo.tblGkMaster.ProjectID = dbo.tblProjects.ProjectID "
        SQLString += sWhere & " AND (dbo.tblGkMaster.DATDOK BETWEEN @OdDat AND @DoDat) "
        SQLString += " ORDER BY dbo.tblGkMaster.DATDOK, dbo.tblGkMaster.VNID, dbo.tblGkMaster.NALOG "
        Dim dt As DataTable = Napuni(SQLString)

        Dim Duguje As Double = 0
        Dim Potrazuje As Double = 0
        Dim LI As ListViewItem

        LV.Items.Clear()
        LV.BeginUpdate()

        ' SUM without GROUP BY returns one row even when nothing matches, with NULL totals that
        ' NullToNula turns into 0.
        If dtP.Rows.Count > 0 Then
            Duguje = NullToNula(dtP.Rows(0)("DUGUJE"))
            Potrazuje = NullToNula(dtP.Rows(0)("POTRAZUJE"))
        End If
        LI = New ListViewItem("")
        LI.SubItems.Add("")
        LI.SubItems.Add("")
        LI.SubItems.Add("")
        ' The opening row is dated the day before the start date, since it sums everything posted
        ' before that day.
        LI.SubItems.Add(FormatDateTime(DateAdd(DateInterval.Day, -1, CDate(txtOdDat.Text)), DateFormat.ShortDate))
        LI.SubItems.Add("")
        LI.SubItems.Add(LoadRes(285, -1))
        LI.SubItems.Add(FormatNumber(Duguje, 2))
        LI.SubItems.Add(FormatNumber(Potrazuje, 2))
        LI.SubItems.Add(FormatNumber(Duguje - Potrazuje, 2))
        LV.Items.Add(LI)

        ' Debit and credit build up row by row, so each row's balance is cumulative. Example:
        ' opening debit 100 and credit 40 gives 60; a next line with credit 25 gives 35.
        For i As Integer = 0 To dt.Rows.Count - 1
            Duguje += NullToNula(dt.Rows(i)("DUGUJE"))
            Potrazuje += NullToNula(dt.Rows(i)("POTRAZUJE"))
            LI = New ListViewItem(NullToPrazno(dt.Rows(i)("VNID")))
            LI.SubItems.Add(NullToPrazno(dt.Rows(i)("NALOG")))
            LI.SubItems.Add(Datum(dt.Rows(i)("DATNALOG")))
            LI.SubItems.Add(NullToPrazno(dt.Rows(i)("DOK")))
            LI.SubItems.Add(Datum(dt.Rows(i)("DATDOK")))
            LI.SubItems.Add(NullToPrazno(dt.Rows(i)("ProjectShortName")))
            ' The description comes from the English column only for English users and from the
            ' local column for everyone else.
            If CurrentUser.Language = "English" Then
                LI.SubItems.Add(NullToPrazno(dt.Rows(i)("OPISENG")))
            Else
                LI.SubItems.Add(NullToPrazno(dt.Rows(i)("OPISLOC")))
            End If
            LI.SubItems.Add(FormatNumber(NullToNula(dt.Rows(i)("DUGUJE")), 2))
            LI.SubItems.Add(FormatNumber(NullToNula(dt.Rows(i)("POTRAZUJE")), 2))
            LI.SubItems.Add(FormatNumber(Duguje - Potrazuje, 2))
            LV.Items.Add(LI)
        Next

        ' One empty first cell plus five blanks puts the total label under the description column.
        ' The totals include the opening balance.
        LI = New ListViewItem("")
        For c As Integer = 1 To 5
            LI.SubItems.Add("")
        Next
        LI.SubItems.Add(LoadRes(170, -1))
        LI.SubItems.Add(FormatNumber(Duguje, 2))
        LI.SubItems.Add(FormatNumber(Potrazuje, 2))
        LI.SubItems.Add(FormatNumber(Duguje - Potrazuje, 2))
        LI.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(238, Byte))
        LV.Items.Add(LI)

        LV.EndUpdate()
        dt.Dispose()
        dtP.Dispose()

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Both queries use this one builder, so all four parameters are added every time, whether or
    ''' not the SQL text uses them. The second code must convert to an integer, and the dates must
    ''' parse as dates.
    ''' </summary>
    Private Function Napuni(ByVal SQLString As String) As DataTable
        Dim cmd As New SqlCommand(SQLString, AppGetDB)
        cmd.CommandType = CommandType.Text
        cmd.Parameters.Add("@Konto", SqlDbType.NVarChar, 16).Value = txtKonto.Text
        cmd.Parameters.Add("@Sifra", SqlDbType.Int).Value = CInt(txtPartner.Text)
        cmd.Parameters.Add("@OdDat", SqlDbType.SmallDateTime).Value = CDate(txtOdDat.Text)
        cmd.Parameters.Add("@DoDat", SqlDbType.SmallDateTime).Value = CDate(txtDoDat.Text)
        Dim da As New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        da.Fill(dt)
        da.Dispose()
        cmd.Dispose()
        Return dt
    End Function

    Private Function Datum(ByVal Vrijednost As Object) As String
        ' A missing date gives an empty cell instead of an error from CDate.
        If IsDBNull(Vrijednost) Then Return ""
        Return FormatDateTime(CDate(Vrijednost), DateFormat.ShortDate)
    End Function

End Class
