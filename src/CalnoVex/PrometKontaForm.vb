Imports System.Data.SqlClient

''' <summary>
''' Turnover of one account by month: the opening balance, then the posted debit and credit of each
''' month of the period with the running balance, then the totals. BrowseForm (sender "PrometKonta")
''' fills txtSifra and lblNaziv.
''' </summary>
Public Class PrometKontaForm
    ''' <summary>
    ''' The sender key handed to BrowseForm, set by the caller before Show.
    ''' </summary>
    Friend MyPosiljalac As String = "PrometKonta"

    Private Sub PrometKontaForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        PopulateCBODatum()
        Defaults()
    End Sub

    Private Sub Resursi()
        Me.CancelButton = cmdExit
        Text = LoadRes(142, -1)

        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)
        lblSifra.Text = LoadRes(85, -1) & ":"
        lblOdDat.Text = LoadRes(223, -1) & ":"
        lblDoDat.Text = LoadRes(224, -1) & ":"
        lblNaziv.Text = ""

        ColumnHeader1.Text = LoadRes(409, -1)
        ColumnHeader2.Text = LoadRes(88, -1)
        ColumnHeader3.Text = LoadRes(89, -1)
        ColumnHeader4.Text = LoadRes(858, -1)

        ' lblSifra is a link that opens the account browser. With TabStop off, keyboard navigation
        ' skips it.
        lblSifra.TabStop = False
    End Sub

    Private Sub Defaults()
        ' Only empty fields are filled. The start date is 1 January of gGodina, and with day and
        ' month both 1 the text parses the same under any day/month order. The end date is today.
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
        Dim index As Integer = cboDatum.SelectedIndex
        ' Choosing a preset overwrites both dates and moves focus to Print.
        txtOdDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(index, 0), DateFormat.ShortDate)
        txtDoDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(index, 1), DateFormat.ShortDate)
        cmdPrint.Focus()
    End Sub

    Private Sub lblSifra_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblSifra.LinkClicked
        Skakanje()
    End Sub

    Private Sub Skakanje()
        Try
            ' Any open browser instance is closed first, and an error there is ignored. It is then
            ' reopened, owned by this form, with MyPosiljalac so the chosen account is written
            ' back here.
            BrowseForm.Close()
        Catch ex As Exception
        End Try
        BrowseForm.Owner = Me
        BrowseForm.SetPosiljalac(MyPosiljalac, "%")
        BrowseForm.Show()
        BrowseForm.BringToFront()
    End Sub

    Private Sub txtSifra_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSifra.Leave
        If txtSifra.Text <> "" Then
            ' An empty name from CheckKonto opens the browser so the user can pick an existing
            ' account.
            lblNaziv.Text = CheckKonto(txtSifra.Text)
            If lblNaziv.Text = "" Then Skakanje()
        Else
            lblNaziv.Text = ""
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Close()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' An account is required. Defaults then refills any cleared date, so the CDate calls in
        ' PopulateLV never get an empty string.
        If txtSifra.Text = "" Then
            MsgBox(LoadRes(105, -1) & ": " & lblSifra.Text)
            txtSifra.Focus()
            Exit Sub
        End If
        Defaults()
        PopulateLV()

        Dim MyReport As DevExpress.XtraReports.UI.XtraReport
        Dim printTool As DevExpress.XtraReports.UI.ReportPrintTool
        MyReport = New rptx_LVPrint(Me.Text & ": " & txtSifra.Text & " " & lblNaziv.Text & " (" & txtOdDat.Text & " - " & txtDoDat.Text & ")", LV)
        printTool = New DevExpress.XtraReports.UI.ReportPrintTool(MyReport, False)
        printTool.ShowRibbonPreview()
    End Sub

    ''' <summary>
    ''' The posted lines are read by document date and summed by month here, so every month of the
    ''' period with lines gets one row.
    ''' </summary>
    Private Sub PopulateLV()
        Cursor.Current = Cursors.WaitCursor

        Dim SQLString As String = ""
        ' There is no lower date bound, because postings before the start date form the opening
        ' balance. Sorting by DATDOK makes months first appear in date order, which sets the row
        ' order below.
        SQLString = "SELECT DATDOK, DUGUJE, POTRAZUJE FROM dbo.tblGkMaster "
        SQLString += " WHERE (Knjizeno = 1) AND (Konto = @Konto) AND (DATDOK <= @DoDat) "
        SQLString += " ORDER BY DATDOK "

        Dim cmd As New SqlCommand(SQLString, AppGetDB)
        cmd.CommandType = CommandType.Text
        cmd.Parameters.Add("@Konto", SqlDbType.NVarChar, 16).Value = txtSifra.Text
        cmd.Parameters.Add("@DoDat", SqlDbType.SmallDateTime).Value = CDate(txtDoDat.Text)
        Dim da As New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        da.Fill(dt)
        da.Dispose()
        cmd.Dispose()

        Dim OdDat As Date = CDate(txtOdDat.Text)
        Dim PocD As Double = 0
        Dim PocP As Double = 0
        Dim Mjeseci As New List(Of String)
        Dim MjD As New Dictionary(Of String, Double)
        Dim MjP As New Dictionary(Of String, Double)
        Dim Dat As Date
        Dim Mj As String

        For i As Integer = 0 To dt.Rows.Count - 1
            ' Lines without a document date are skipped and count in neither the opening balance
            ' nor any month.
            If IsDBNull(dt.Rows(i)("DATDOK")) Then Continue For
            Dat = CDate(dt.Rows(i)("DATDOK"))
            ' Lines dated before the start date add to the opening debit and credit. Lines from
            ' the start date onward go to their month.
            If Dat < OdDat Then
                PocD += NullToNula(dt.Rows(i)("DUGUJE"))
                PocP += NullToNula(dt.Rows(i)("POTRAZUJE"))
            Else
                ' The month key is "MM/yyyy", so 15 March 2024 becomes "03/2024". Both dictionary
                ' entries start at 0 when a month is first seen, and months with no lines get no
                ' row.
                Mj = Format(Dat, "MM/yyyy")
                If Not Mjeseci.Contains(Mj) Then
                    Mjeseci.Add(Mj)
                    MjD(Mj) = 0
                    MjP(Mj) = 0
                End If
                MjD(Mj) += NullToNula(dt.Rows(i)("DUGUJE"))
                MjP(Mj) += NullToNula(dt.Rows(i)("POTRAZUJE"))
            End If
        Next
        dt.Dispose()

        ' The running totals start from the opening amounts, so each month's balance is
        ' cumulative.
        Dim Duguje As Double = PocD
        Dim Potrazuje As Double = PocP
        Dim LI As ListViewItem

        LV.Items.Clear()
        LV.BeginUpdate()

        LI = New ListViewItem(LoadRes(285, -1))
        LI.SubItems.Add(FormatNumber(PocD, 2))
        LI.SubItems.Add(FormatNumber(PocP, 2))
        LI.SubItems.Add(FormatNumber(PocD - PocP, 2))
        LV.Items.Add(LI)

        ' A month row shows its own debit and credit with the balance carried so far. Opening
        ' debit 100 and credit 40 gives 60, and a month with debit 50 and credit 20 then shows 90.
        For Each Mj In Mjeseci
            Duguje += MjD(Mj)
            Potrazuje += MjP(Mj)
            LI = New ListViewItem(Mj)
            LI.SubItems.Add(FormatNumber(MjD(Mj), 2))
            LI.SubItems.Add(FormatNumber(MjP(Mj), 2))
            LI.SubItems.Add(FormatNumber(Duguje - Potrazuje, 2))
            LV.Items.Add(LI)
        Next

        ' The total row holds the opening amounts plus all months, so its balance equals the last
        ' month's balance, or the opening balance if there are no months.
        LI = New ListViewItem(LoadRes(170, -1))
        LI.SubItems.Add(FormatNumber(Duguje, 2))
        LI.SubItems.Add(FormatNumber(Potrazuje, 2))
        LI.SubItems.Add(FormatNumber(Duguje - Potrazuje, 2))
        LI.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(238, Byte))
        LV.Items.Add(LI)

        LV.EndUpdate()
        Cursor.Current = Cursors.Default
    End Sub

End Class
