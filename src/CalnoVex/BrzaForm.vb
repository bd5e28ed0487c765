Imports System.Data.SqlClient

''' <summary>
''' Quick account card of one code: a supplier ("BrzaDobavljaci"), a customer ("BrzaKupci"), an
''' account ("BrzaKonta") or a fixed asset ("BrzaStalna"). The browse dialogs fill txtSifra and
''' lblNaziv. cmdPrint lists the posted lines of the period after the opening balance, with a running
''' balance, and prints the list.
''' </summary>
Public Class BrzaForm
    ''' <summary>
    ''' The mode of the card, set by SetPosiljalac before Load: "BrzaDobavljaci", "BrzaKupci",
    ''' "BrzaKonta" or "BrzaStalna". While it stays "", Resursi leaves the designer title and code
    ''' label, PopulateLV returns without querying, and txtSifra_Leave looks the code up as a
    ''' partner.
    ''' </summary>
    Private MyPosiljalac As String = ""

    Private Sub BrzaForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Resursi runs first because it reads MyPosiljalac for the title and columns. Defaults
        ' then fills only the date fields that are still empty.
        Resursi()
        PopulateCBODatum()
        Defaults()
    End Sub

    ''' <summary>
    ''' Call this before the form loads, because Load picks the mode from this value.
    ''' </summary>
    Friend Sub SetPosiljalac(ByVal Posiljalac As String)
        MyPosiljalac = Posiljalac
    End Sub

    Private Sub Resursi()
        Me.CancelButton = cmdExit

        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)
        lblOdDat.Text = LoadRes(223, -1) & ":"
        lblDoDat.Text = LoadRes(224, -1) & ":"
        lblNaziv.Text = ""

        ' A mode outside the four cases leaves the window title and lblSifra with their designer
        ' text.
        Select Case MyPosiljalac
            Case "BrzaDobavljaci"
                Text = LoadRes(136, -1) & " - " & LoadRes(37, -1)
                lblSifra.Text = LoadRes(86, -1) & ":"
            Case "BrzaKupci"
                Text = LoadRes(136, -1) & " - " & LoadRes(36, -1)
                lblSifra.Text = LoadRes(86, -1) & ":"
            Case "BrzaKonta"
                Text = LoadRes(136, -1)
                lblSifra.Text = LoadRes(85, -1) & ":"
            Case "BrzaStalna"
                Text = LoadRes(152, -1)
                lblSifra.Text = LoadRes(118, -1) & ":"
        End Select

        ' There are ten headers, one for each cell that PopulateLV puts in a row, in the same
        ' order: VNID, NALOG, DATNALOG, DOK, DATDOK, KONTO, description, DUGUJE, POTRAZUJE and the
        ' running balance.
        ColumnHeader1.Text = LoadRes(122, -1)
        ColumnHeader2.Text = LoadRes(84, -1)
        ColumnHeader3.Text = LoadRes(90, -1)
        ColumnHeader4.Text = LoadRes(87, -1)
        ColumnHeader5.Text = LoadRes(90, -1)
        ' Fixed asset lines carry the counter account, ledger lines their own account.
        If MyPosiljalac = "BrzaStalna" Then
            ColumnHeader6.Text = LoadRes(216, -1)
        Else
            ColumnHeader6.Text = LoadRes(85, -1)
        End If
        ColumnHeader7.Text = LoadRes(91, -1)
        ColumnHeader8.Text = LoadRes(88, -1)
        ColumnHeader9.Text = LoadRes(89, -1)
        ColumnHeader10.Text = LoadRes(858, -1)

        ' lblSifra is a link label that opens the browse list, and this keeps Tab from stopping on
        ' it.
        lblSifra.TabStop = False
    End Sub

    Private Sub Defaults()
        ' Only empty fields are filled, so when cmdPrint_Click calls this again the period the
        ' user typed or picked stays. The start is 1 January of gGodina: "1/1/" reads the same
        ' with the day or the month first, and the next line turns it into the culture's short
        ' date.
        If txtOdDat.Text = "" Then
            txtOdDat.Text = "1/1/" & gGodina
            txtOdDat.Text = FormatDateTime(CDate(txtOdDat.Text), DateFormat.ShortDate)
        End If
        If txtDoDat.Text = "" Then
            txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)
        End If
    End Sub

    Private Sub PopulateCBODatum()
        cboDatum.Items.Clear()
        cboDatum.Items.AddRange(DatumiPrijedlog_CBO)
    End Sub

    Private Sub cboDatum_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDatum.SelectedIndexChanged
        ' The index picks an entry of DatumiPrijedlog_CBO. DatumiPrijedlog_Vrati gives its start
        ' (column 0) and end (column 1), and then cmdPrint takes the focus.
        Dim index As Integer = cboDatum.SelectedIndex
        txtOdDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(index, 0), DateFormat.ShortDate)
        txtDoDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(index, 1), DateFormat.ShortDate)
        cmdPrint.Focus()
    End Sub

    Private Sub lblSifra_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblSifra.LinkClicked
        Skakanje()
    End Sub

    ''' <summary>
    ''' Accounts are picked in BrowseKonta, partners and fixed assets in BrowseForm; both send the
    ''' chosen code back under this form's sender.
    ''' </summary>
    Private Sub Skakanje()
        ' The browse form is closed first, ignoring any error, so it opens anew with this form as
        ' Owner and this mode as its sender. It is shown modelessly, so the chosen code arrives
        ' after Skakanje has already returned.
        If MyPosiljalac = "BrzaKonta" Then
            Try
                BrowseKonta.Close()
            Catch ex As Exception
            End Try
            BrowseKonta.Owner = Me
            BrowseKonta.SetPosiljalac(MyPosiljalac, "%", "%")
            BrowseKonta.Show()
            BrowseKonta.BringToFront()
        Else
            Try
                BrowseForm.Close()
            Catch ex As Exception
            End Try
            BrowseForm.Owner = Me
            BrowseForm.SetPosiljalac(MyPosiljalac, "%")
            BrowseForm.Show()
            BrowseForm.BringToFront()
        End If
    End Sub

    Private Sub txtSifra_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSifra.Leave
        ' An empty code clears the name and skips the lookup, so leaving the field empty never
        ' opens the browse list.
        If txtSifra.Text = "" Then
            lblNaziv.Text = ""
            Exit Sub
        End If
        ' Each check returns the name of the code. Both partner modes, and an unset mode, go
        ' through CheckPartner.
        Select Case MyPosiljalac
            Case "BrzaKonta"
                lblNaziv.Text = CheckKonto(txtSifra.Text)
            Case "BrzaStalna"
                lblNaziv.Text = CheckSS(txtSifra.Text)
            Case Else
                lblNaziv.Text = CheckPartner(txtSifra.Text)
        End Select
        ' An unknown code opens the browse list.
        If lblNaziv.Text = "" Then Skakanje()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Close()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' Without a code nothing is queried, and the message names the missing field by lblSifra's
        ' text.
        If txtSifra.Text = "" Then
            MsgBox(LoadRes(105, -1) & ": " & lblSifra.Text)
            txtSifra.Focus()
            Exit Sub
        End If
        ' Defaults refills a date the user cleared, because PopulateLV and Napuni parse both dates
        ' with CDate.
        Defaults()
        PopulateLV()

        Dim MyReport As DevExpress.XtraReports.UI.XtraReport
        Dim printTool As DevExpress.XtraReports.UI.ReportPrintTool
        ' The title joins the mode title, the code with its name, and the period. rptx_LVPrint
        ' gets the filled LV itself, so the printout has the same rows, including the opening and
        ' total rows.
        MyReport = New rptx_LVPrint(Me.Text & ": " & txtSifra.Text & " " & lblNaziv.Text & " (" & txtOdDat.Text & " - " & txtDoDat.Text & ")", LV)
        printTool = New DevExpress.XtraReports.UI.ReportPrintTool(MyReport, False)
        printTool.ShowRibbonPreview()
    End Sub

    ''' <summary>
    ''' Ledger modes read posted lines of tblGkMaster (partners only on accounts of their type 1 or
    ''' 2); the fixed asset mode reads posted lines of tblSSMaster.
    ''' </summary>
    Private Sub PopulateLV()
        Dim sFrom As String = ""
        Dim sWhere As String = ""
        Dim sKonto As String = ""

        ' Each mode supplies FROM and WHERE fragments that both queries below use, and sKonto
        ' picks what fills the KONTO column. Any other mode returns before the wait cursor is set
        ' and leaves LV as it was.
        Select Case MyPosiljalac
            Case "BrzaKupci", "BrzaDobavljaci"
                sFrom = " FROM dbo.tblGkMaster INNER JOIN dbo.tblKonta ON dbo.tblGkMaster.Konto = dbo.tblKonta.Konto "
                ' Partner lines are joined to tblKonta so that @KontoTypeID, which Napuni sets to
                ' 1 for customers and 2 for suppliers, keeps only the partner's lines on accounts
                ' of that type.
                sWhere = " WHERE (dbo.tblGkMaster.Knjizeno = 1) AND (dbo.tblKonta.KontoTypeID = @KontoTypeID) AND (dbo.tblGkMaster.PartnerID = @Sifra) "
                sKonto = "dbo.tblGkMaster.Konto"
            Case "BrzaKonta"
                sFrom = " FROM dbo.tblGkMaster "
                sWhere = " WHERE (dbo.tblGkMaster.Knjizeno = 1) AND (dbo.tblGkMaster.Konto = @Sifra) "
                sKonto = "dbo.tblGkMaster.Konto"
            Case "BrzaStalna"
                sFrom = " FROM dbo.tblSSMaster "
                sWhere = " WHERE (dbo.tblSSMaster.Knjizeno = 1) AND (dbo.tblSSMaster.Sifra = @Sifra) "
                sKonto = "dbo.tblSSMaster.PROTUKONTO"
            Case Else
                Exit Sub
        End Select
        ' Every column is qualified with sTbl, because in the partner modes tblKonta is joined and
        ' also has a Konto column.
        Dim sTbl As String = If(MyPosiljalac = "BrzaStalna", "dbo.tblSSMaster", "dbo.tblGkMaster")

        Cursor.Current = Cursors.WaitCursor

        Dim SQLString As String
        ' The opening balance is the sum of all posted lines dated before @OdDat. Without GROUP BY
        ' this is one row, with NULL sums when no line matches, and NullToNula turns those into 0.
        SQLString = "SELECT SUM(" & sTbl & ".DUGUJE) AS DUGUJE, SUM(" & sTbl & ".POTRAZUJE) AS POTRAZUJE "
        SQLString += sFrom & sWhere & " AND (" & sTbl & ".DATDOK < @OdDat) "
        Dim dtP As DataTable = Napuni(SQLString)

        SQLString = "SELECT " & sTbl & ".VNID, " & sTbl & ".NALOG, " & sTbl & ".DATNALOG, " & sTbl & ".DOK, " & sTbl & ".DATDOK, "
        SQLString += sKonto & " AS KONTO, " & sTbl & ".OPISLOC, " & sTbl & ".OPISENG, " & sTbl & ".DUGUJE, " & sTbl & ".POTRAZUJE "
        ' BETWEEN includes both ends, so lines dated on @OdDat or @DoDat fall in the period and
        ' not in the opening balance. The ORDER BY fixes the order in which the running balance is
        ' built.
        SQLString += sFrom & sWhere & " AND (" & sTbl & ".DATDOK BETWEEN @OdDat AND @DoDat) "
        SQLString += " ORDER BY " & sTbl & ".DATDOK, " & sTbl & ".VNID, " & sTbl & ".NALOG "
        Dim dt As DataTable = Napuni(SQLString)

        ' These start as the opening sums and each line adds to them, so every balance cell counts
        ' from the opening. Example: an opening debit of 100 and credit of 40 shows 60; a line
        ' with debit 30 shows 90; a credit of 50 then shows 40; the total row shows 130, 90 and
        ' 40.
        Dim Duguje As Double = 0
        Dim Potrazuje As Double = 0
        Dim LI As ListViewItem

        LV.Items.Clear()
        LV.BeginUpdate()

        If dtP.Rows.Count > 0 Then
            Duguje = NullToNula(dtP.Rows(0)("DUGUJE"))
            Potrazuje = NullToNula(dtP.Rows(0)("POTRAZUJE"))
        End If
        LI = New ListViewItem("")
        LI.SubItems.Add("")
        LI.SubItems.Add("")
        LI.SubItems.Add("")
        ' The opening row puts the day before the period start in the document date column and its
        ' label in the description column. The other cells stay empty, so the columns line up with
        ' the line rows.
        LI.SubItems.Add(FormatDateTime(DateAdd(DateInterval.Day, -1, CDate(txtOdDat.Text)), DateFormat.ShortDate))
        LI.SubItems.Add("")
        LI.SubItems.Add(LoadRes(285, -1))
        LI.SubItems.Add(FormatNumber(Duguje, 2))
        LI.SubItems.Add(FormatNumber(Potrazuje, 2))
        LI.SubItems.Add(FormatNumber(Duguje - Potrazuje, 2))
        LV.Items.Add(LI)

        For i As Integer = 0 To dt.Rows.Count - 1
            Duguje += NullToNula(dt.Rows(i)("DUGUJE"))
            Potrazuje += NullToNula(dt.Rows(i)("POTRAZUJE"))
            LI = New ListViewItem(NullToPrazno(dt.Rows(i)("VNID")))
            LI.SubItems.Add(NullToPrazno(dt.Rows(i)("NALOG")))
            LI.SubItems.Add(Datum(dt.Rows(i)("DATNALOG")))
            LI.SubItems.Add(NullToPrazno(dt.Rows(i)("DOK")))
            LI.SubItems.Add(Datum(dt.Rows(i)("DATDOK")))
            LI.SubItems.Add(NullToPrazno(dt.Rows(i)("KONTO")))
            ' The description follows the user's language; any language but "English" shows
            ' OPISLOC.
            If CurrentUser.Language = "English" Then
                LI.SubItems.Add(NullToPrazno(dt.Rows(i)("OPISENG")))
            Else
                LI.SubItems.Add(NullToPrazno(dt.Rows(i)("OPISLOC")))
            End If
            ' The debit and credit cells show the line's own amounts; only the last cell carries
            ' the cumulative balance.
            LI.SubItems.Add(FormatNumber(NullToNula(dt.Rows(i)("DUGUJE")), 2))
            LI.SubItems.Add(FormatNumber(NullToNula(dt.Rows(i)("POTRAZUJE")), 2))
            LI.SubItems.Add(FormatNumber(Duguje - Potrazuje, 2))
            LV.Items.Add(LI)
        Next

        ' The item text plus five empty subitems fill the six columns before the description, so
        ' the total label lands under the description, like the opening label.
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

    Private Function Napuni(ByVal SQLString As String) As DataTable
        Dim cmd As New SqlCommand(SQLString, AppGetDB)
        cmd.CommandType = CommandType.Text
        cmd.Parameters.Add("@Sifra", SqlDbType.NVarChar, 16).Value = txtSifra.Text
        ' Only the partner WHERE reads @KontoTypeID: it is 1 for "BrzaKupci" and 2 for every other
        ' mode.
        If MyPosiljalac = "BrzaKupci" Then
            cmd.Parameters.Add("@KontoTypeID", SqlDbType.Int).Value = 1
        Else
            cmd.Parameters.Add("@KontoTypeID", SqlDbType.Int).Value = 2
        End If
        ' The dates are parsed from the text in the current culture, and text that is not a date
        ' makes CDate throw. SmallDateTime keeps dates only to the minute.
        cmd.Parameters.Add("@OdDat", SqlDbType.SmallDateTime).Value = CDate(txtOdDat.Text)
        cmd.Parameters.Add("@DoDat", SqlDbType.SmallDateTime).Value = CDate(txtDoDat.Text)
        Dim da As New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        da.Fill(dt)
        da.Dispose()
        cmd.Dispose()
        Return dt
    End Function

    ''' <summary>
    ''' A null date, such as a missing order date, becomes an empty cell instead of reaching CDate.
    ''' </summary>
    Private Function Datum(ByVal Vrijednost As Object) As String
        If IsDBNull(Vrijednost) Then Return ""
        Return FormatDateTime(CDate(Vrijednost), DateFormat.ShortDate)
    End Function

End Class
