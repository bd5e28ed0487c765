Imports System.Data.SqlClient

''' <summary>
''' Turnover of one account by partner: for each partner with posted lines on the account, the
''' opening debit and credit, the turnover of the period, the totals and the balance. An entered
''' partner limits the list to that partner. BrowseForm fills the codes and names under the senders
''' "KontoPartnerPromet_Konto" and "KontoPartnerPromet_Partner".
''' </summary>
Public Class KontoPartnerPromet

    ''' <summary>
    ''' Each step here reads state the previous one leaves in place: Resursi sets the captions,
    ''' PopulateCBODatum fills the date-suggestion list, and Defaults then fills only the date boxes
    ''' that are still empty.
    ''' </summary>
    Private Sub KontoPartnerPromet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        PopulateCBODatum()
        Defaults()
    End Sub

    Private Sub Resursi()
        Me.CancelButton = cmdExit
        Text = LoadRes(142, -1) & " - " & LoadRes(66, -1)

        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)
        lblKonto.Text = LoadRes(85, -1) & ":"
        lblPartner.Text = LoadRes(86, -1) & ":"
        lblOdDat.Text = LoadRes(223, -1) & ":"
        lblDoDat.Text = LoadRes(224, -1) & ":"
        ' The name labels start empty and are filled only when the code boxes are left.
        lbnKonto.Text = ""
        lbnPartner.Text = ""

        ColumnHeader1.Text = LoadRes(118, -1)
        ColumnHeader2.Text = LoadRes(147, -1)
        ColumnHeader3.Text = LoadRes(285, -1) & " " & LoadRes(88, -1)
        ColumnHeader4.Text = LoadRes(285, -1) & " " & LoadRes(89, -1)
        ColumnHeader5.Text = LoadRes(286, -1) & " " & LoadRes(88, -1)
        ColumnHeader6.Text = LoadRes(286, -1) & " " & LoadRes(89, -1)
        ColumnHeader7.Text = LoadRes(170, -1) & " " & LoadRes(88, -1)
        ColumnHeader8.Text = LoadRes(170, -1) & " " & LoadRes(89, -1)
        ColumnHeader9.Text = LoadRes(858, -1)

        ' Tab skips the two link labels, so the keyboard moves between the input boxes and the
        ' browse list opens only by mouse or by leaving a box with an unknown code.
        lblKonto.TabStop = False
        lblPartner.TabStop = False
    End Sub

    Private Sub Defaults()
        ' An empty start date becomes the first day of the year gGodina and is then reformatted to
        ' the short date format. Month and day are both 1, so the text parses the same in either
        ' day-month order.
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
        ' Column 0 of the chosen suggestion fills the start date and column 1 fills the end date.
        Dim index As Integer = cboDatum.SelectedIndex
        txtOdDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(index, 0), DateFormat.ShortDate)
        txtDoDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(index, 1), DateFormat.ShortDate)
        cmdPrint.Focus()
    End Sub

    ''' <summary>
    ''' Any open BrowseForm is closed, ignoring errors, and reopened owned by this form. Per the
    ''' class summary, the sender string decides which of this form's fields BrowseForm fills.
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
        Skakanje("KontoPartnerPromet_Konto")
    End Sub

    Private Sub lblPartner_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblPartner.LinkClicked
        Skakanje("KontoPartnerPromet_Partner")
    End Sub

    ''' <summary>
    ''' An empty name from CheckKonto means the code was not found, and the browse list opens for
    ''' picking one. Clearing the code also clears the name.
    ''' </summary>
    Private Sub txtKonto_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKonto.Leave
        If txtKonto.Text <> "" Then
            lbnKonto.Text = CheckKonto(txtKonto.Text)
            If lbnKonto.Text = "" Then Skakanje("KontoPartnerPromet_Konto")
        Else
            lbnKonto.Text = ""
        End If
    End Sub

    Private Sub txtPartner_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPartner.Leave
        If txtPartner.Text <> "" Then
            lbnPartner.Text = CheckPartner(txtPartner.Text)
            If lbnPartner.Text = "" Then Skakanje("KontoPartnerPromet_Partner")
        Else
            lbnPartner.Text = ""
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Close()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' Only the account is required. Defaults runs again before PopulateLV because the CDate
        ' calls there fail on an emptied date box.
        If txtKonto.Text = "" Then
            MsgBox(LoadRes(105, -1) & ": " & lblKonto.Text)
            txtKonto.Focus()
            Exit Sub
        End If
        Defaults()
        PopulateLV()

        Dim MyReport As DevExpress.XtraReports.UI.XtraReport
        Dim printTool As DevExpress.XtraReports.UI.ReportPrintTool
        ' The report is built from LV, so PopulateLV must have filled it first. The title carries
        ' the caption, the account code and name, and the date range.
        MyReport = New rptx_LVPrint(Me.Text & ": " & txtKonto.Text & " " & lbnKonto.Text & " (" & txtOdDat.Text & " - " & txtDoDat.Text & ")", LV)
        printTool = New DevExpress.XtraReports.UI.ReportPrintTool(MyReport, False)
        printTool.ShowRibbonPreview()
    End Sub

    ''' <summary>
    ''' Only posted lines (Knjizeno = 1) of the account up to the end date are read, grouped per
    ''' partner. Lines before the start date go into the opening sums PD and PP, and the rest into
    ''' the turnover TD and TP. For example, a debit of 100 dated before the start date adds to PD,
    ''' and a credit of 40 on or after it adds to TP. The inner join leaves out lines with no
    ''' matching tblPartners row.
    ''' </summary>
    Private Sub PopulateLV()
        Cursor.Current = Cursors.WaitCursor

        Dim SQLString As String = ""
        SQLString = "SELECT dbo.tblGkMaster.PartnerID, dbo.tblPartners.PartnerName, "
        SQLString += " SUM(CASE WHEN dbo.tblGkMaster.DATDOK < @OdDat THEN dbo.tblGkMaster.DUGUJE ELSE 0 END) AS PD, "
        SQLString += " SUM(CASE WHEN dbo.tblGkMaster.DATDOK < @OdDat THEN dbo.tblGkMaster.POTRAZUJE ELSE 0 END) AS PP, "
        SQLString += " SUM(CASE WHEN dbo.tblGkMaster.DATDOK >= @OdDat THEN dbo.tblGkMaster.DUGUJE ELSE 0 END) AS TD, "
        SQLString += " SUM(CASE WHEN dbo.tblGkMaster.DATDOK >= @OdDat THEN dbo.tblGkMaster.POTRAZUJE ELSE 0 END) AS TP "
        SQLString += " FROM dbo.tblGkMaster INNER JOIN dbo.tblPartners ON dbo.tblGkMaster.PartnerID = dbo.tblPartners.PartnerID "
        SQLString += " WHERE (dbo.tblGkMaster.Knjizeno = 1) AND (dbo.tblGkMaster.Konto = @Konto) AND (dbo.tblGkMaster.DATDOK <= @DoDat) "
        ' This condition and the @PartnerID parameter below must be added under the same test, or
        ' the command has a parameter that is unused or missing.
        If txtPartner.Text <> "" Then
            SQLString += " AND (dbo.tblGkMaster.PartnerID = @PartnerID) "
        End If
        SQLString += " GROUP BY dbo.tblGkMaster.PartnerID, dbo.tblPartners.PartnerName "
        SQLString += " ORDER BY dbo.tblPartners.PartnerName "

        Dim cmd As New SqlCommand(SQLString, AppGetDB)
        cmd.CommandType = CommandType.Text
        cmd.Parameters.Add("@Konto", SqlDbType.NVarChar, 16).Value = txtKonto.Text
        ' CDate throws on text that is not a date. The same holds for CInt on a partner code that
        ' is not an integer.
        cmd.Parameters.Add("@OdDat", SqlDbType.SmallDateTime).Value = CDate(txtOdDat.Text)
        cmd.Parameters.Add("@DoDat", SqlDbType.SmallDateTime).Value = CDate(txtDoDat.Text)
        If txtPartner.Text <> "" Then
            cmd.Parameters.Add("@PartnerID", SqlDbType.Int).Value = CInt(txtPartner.Text)
        End If
        Dim da As New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        da.Fill(dt)
        da.Dispose()
        cmd.Dispose()

        ' Index 0 to 3 holds PD, PP, TD and TP, summed over all partners for the totals row.
        Dim Tot(3) As Double
        Dim Iznos(3) As Double
        Dim LI As ListViewItem

        LV.Items.Clear()
        LV.BeginUpdate()
        For i As Integer = 0 To dt.Rows.Count - 1
            Iznos(0) = NullToNula(dt.Rows(i)("PD"))
            Iznos(1) = NullToNula(dt.Rows(i)("PP"))
            Iznos(2) = NullToNula(dt.Rows(i)("TD"))
            Iznos(3) = NullToNula(dt.Rows(i)("TP"))
            LI = New ListViewItem(NullToPrazno(dt.Rows(i)("PartnerID")))
            LI.SubItems.Add(NullToPrazno(dt.Rows(i)("PartnerName")))
            DodajIznose(LI, Iznos)
            LV.Items.Add(LI)
            For k As Integer = 0 To 3
                Tot(k) += Iznos(k)
            Next
        Next
        dt.Dispose()

        ' The totals row is added even when the query returns no rows, and then shows zeros. It
        ' goes through DodajIznose so its cells line up with the partner rows.
        LI = New ListViewItem("")
        LI.SubItems.Add(LoadRes(170, -1))
        DodajIznose(LI, Tot)
        LI.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(238, Byte))
        LV.Items.Add(LI)
        LV.EndUpdate()

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Seven cells are written in the order of ColumnHeader3 to ColumnHeader9: the four sums, total
    ''' debit (PD + TD), total credit (PP + TP) and the balance as debit minus credit. For example,
    ''' PD 100, PP 30, TD 50 and TP 20 give 150, 50 and a balance of 100.
    ''' </summary>
    Private Sub DodajIznose(ByVal LI As ListViewItem, ByVal Iznos() As Double)
        LI.SubItems.Add(FormatNumber(Iznos(0), 2))
        LI.SubItems.Add(FormatNumber(Iznos(1), 2))
        LI.SubItems.Add(FormatNumber(Iznos(2), 2))
        LI.SubItems.Add(FormatNumber(Iznos(3), 2))
        LI.SubItems.Add(FormatNumber(Iznos(0) + Iznos(2), 2))
        LI.SubItems.Add(FormatNumber(Iznos(1) + Iznos(3), 2))
        LI.SubItems.Add(FormatNumber(Iznos(0) + Iznos(2) - Iznos(1) - Iznos(3), 2))
    End Sub

End Class
