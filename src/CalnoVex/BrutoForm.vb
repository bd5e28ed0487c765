Imports System.Data.SqlClient

''' <summary>
''' Gross (trial) balance of the posted ledger for a period: opening debit and credit before the
''' start date, turnover of the period, totals and balance. KupDob 0 gives one row per account, 1 one
''' row per customer and 2 one row per supplier (partners on accounts of KontoTypeID 1 or 2).
''' </summary>
Public Class BrutoForm
    ''' <summary>
    ''' Set by the caller before Show: 0 accounts, 1 customers, 2 suppliers.
    ''' </summary>
    Friend KupDob As Integer = 0

    ''' <summary>
    ''' Resursi reads KupDob for the title and first header, so the order of these calls matters
    ''' less than KupDob being set before the form loads. Defaults fills only blank date boxes.
    ''' </summary>
    Private Sub BrutoForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        PopulateCBODatum()
        Defaults()
    End Sub

    Private Sub Resursi()
        Me.CancelButton = cmdExit

        ' Any value other than 1 or 2 gets the plain title, as 0 does.
        Select Case KupDob
            Case 1
                Text = LoadRes(143, -1) & " - " & LoadRes(36, -1)
            Case 2
                Text = LoadRes(143, -1) & " - " & LoadRes(37, -1)
            Case Else
                Text = LoadRes(143, -1)
        End Select

        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)
        lblOdDat.Text = LoadRes(223, -1) & ":"
        lblDoDat.Text = LoadRes(224, -1) & ":"

        ' The first column holds an account code when KupDob is 0 and a partner ID otherwise.
        If KupDob = 0 Then
            ColumnHeader1.Text = LoadRes(85, -1)
        Else
            ColumnHeader1.Text = LoadRes(118, -1)
        End If
        ColumnHeader2.Text = LoadRes(71, -1)
        ' Headers 3 to 8 pair debit and credit for opening, turnover and total, and header 9 is
        ' the balance. They match the seven subitems DodajIznose adds after code and name.
        ColumnHeader3.Text = LoadRes(285, -1) & " " & LoadRes(88, -1)
        ColumnHeader4.Text = LoadRes(285, -1) & " " & LoadRes(89, -1)
        ColumnHeader5.Text = LoadRes(286, -1) & " " & LoadRes(88, -1)
        ColumnHeader6.Text = LoadRes(286, -1) & " " & LoadRes(89, -1)
        ColumnHeader7.Text = LoadRes(170, -1) & " " & LoadRes(88, -1)
        ColumnHeader8.Text = LoadRes(170, -1) & " " & LoadRes(89, -1)
        ColumnHeader9.Text = LoadRes(858, -1)
    End Sub

    Private Sub Defaults()
        ' With day and month both 1, the text reads as the same date whether the culture puts day
        ' or month first. The reformat then shows it in the local short date form.
        If txtOdDat.Text = "" Then
            txtOdDat.Text = "1/1/" & gGodina
            txtOdDat.Text = FormatDateTime(CDate(txtOdDat.Text), DateFormat.ShortDate)
        End If
        If txtDoDat.Text = "" Then
            txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)
        End If
    End Sub

    ''' <summary>
    ''' Each entry's index is the key DatumiPrijedlog_Vrati uses in cboDatum_SelectedIndexChanged.
    ''' Position 0 gives the start date and position 1 the end date.
    ''' </summary>
    Private Sub PopulateCBODatum()
        cboDatum.Items.Clear()
        cboDatum.Items.AddRange(DatumiPrijedlog_CBO)
    End Sub

    Private Sub cboDatum_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDatum.SelectedIndexChanged
        Dim index As Integer = cboDatum.SelectedIndex
        txtOdDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(index, 0), DateFormat.ShortDate)
        txtDoDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(index, 1), DateFormat.ShortDate)
        cmdPrint.Focus()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Close()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' Blank boxes are refilled first so that the CDate calls in PopulateLV have a date to
        ' read. Text typed in a form the culture cannot read still throws there.
        Defaults()
        PopulateLV()

        Dim MyReport As DevExpress.XtraReports.UI.XtraReport
        Dim printTool As DevExpress.XtraReports.UI.ReportPrintTool
        ' The report is built from LV's rows, so PopulateLV must run first. Its title carries the
        ' form title and the period.
        MyReport = New rptx_LVPrint(Me.Text & " (" & txtOdDat.Text & " - " & txtDoDat.Text & ")", LV)
        printTool = New DevExpress.XtraReports.UI.ReportPrintTool(MyReport, False)
        printTool.ShowRibbonPreview()
    End Sub

    Private Sub PopulateLV()
        Cursor.Current = Cursors.WaitCursor

        Dim SQLString As String = ""
        Dim sIznosi As String = ""
        ' Lines before the start date make the opening balance, the others the period turnover.
        sIznosi = " SUM(CASE WHEN dbo.tblGkMaster.DATDOK < @OdDat THEN dbo.tblGkMaster.DUGUJE ELSE 0 END) AS PD, "
        sIznosi += " SUM(CASE WHEN dbo.tblGkMaster.DATDOK < @OdDat THEN dbo.tblGkMaster.POTRAZUJE ELSE 0 END) AS PP, "
        sIznosi += " SUM(CASE WHEN dbo.tblGkMaster.DATDOK >= @OdDat THEN dbo.tblGkMaster.DUGUJE ELSE 0 END) AS TD, "
        sIznosi += " SUM(CASE WHEN dbo.tblGkMaster.DATDOK >= @OdDat THEN dbo.tblGkMaster.POTRAZUJE ELSE 0 END) AS TP "

        If KupDob = 0 Then
            SQLString = "SELECT dbo.tblGkMaster.Konto AS SIFRA, dbo.tblKonta.KontoLoc AS NAZIVLOC, dbo.tblKonta.KontoEng AS NAZIVENG, " & sIznosi
            SQLString += " FROM dbo.tblGkMaster INNER JOIN dbo.tblKonta ON dbo.tblGkMaster.Konto = dbo.tblKonta.Konto "
            SQLString += " WHERE (dbo.tblGkMaster.Knjizeno = 1) AND (dbo.tblGkMaster.DATDOK <= @DoDat) "
            SQLString += " GROUP BY dbo.tblGkMaster.Konto, dbo.tblKonta.KontoLoc, dbo.tblKonta.KontoEng "
            SQLString += " ORDER BY dbo.tblGkMaster.Konto "
        Else
            ' The partner query joins to tblPartners, so lines without a matching partner drop
            ' out. Both name columns come from PartnerName, so the language choice below shows the
            ' same text.
            SQLString = "SELECT dbo.tblGkMaster.PartnerID AS SIFRA, dbo.tblPartners.PartnerName AS NAZIVLOC, dbo.tblPartners.PartnerName AS NAZIVENG, " & sIznosi
            SQLString += " FROM dbo.tblGkMaster INNER JOIN dbo.tblKonta ON dbo.tblGkMaster.Konto = dbo.tblKonta.Konto "
            SQLString += " INNER JOIN dbo.tblPartners ON dbo.tblGkMaster.PartnerID = dbo.tblPartners.PartnerID "
            SQLString += " WHERE (dbo.tblGkMaster.Knjizeno = 1) AND (dbo.tblGkMaster.DATDOK <= @DoDat) AND (dbo.tblKonta.KontoTypeID = @KontoTypeID) "
            SQLString += " GROUP BY dbo.tblGkMaster.PartnerID, dbo.tblPartners.PartnerName "
            SQLString += " ORDER BY dbo.tblPartners.PartnerName "
        End If

        Dim cmd As New SqlCommand(SQLString, AppGetDB)
        cmd.CommandType = CommandType.Text
        ' CDate reads the boxes in the current culture before the values go to the server as
        ' SmallDateTime parameters.
        cmd.Parameters.Add("@OdDat", SqlDbType.SmallDateTime).Value = CDate(txtOdDat.Text)
        cmd.Parameters.Add("@DoDat", SqlDbType.SmallDateTime).Value = CDate(txtDoDat.Text)
        ' @KontoTypeID takes KupDob directly, so 1 filters on customer accounts and 2 on supplier
        ' accounts. The account query does not refer to it.
        cmd.Parameters.Add("@KontoTypeID", SqlDbType.Int).Value = KupDob
        Dim da As New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        da.Fill(dt)
        da.Dispose()
        cmd.Dispose()

        ' Index 0 is opening debit, 1 opening credit, 2 period debit and 3 period credit. Tot adds
        ' each row's four amounts for the closing row.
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
            LI = New ListViewItem(NullToPrazno(dt.Rows(i)("SIFRA")))
            ' Only the exact language value "English" selects the English name, and every other
            ' value shows the local one.
            If CurrentUser.Language = "English" Then
                LI.SubItems.Add(NullToPrazno(dt.Rows(i)("NAZIVENG")))
            Else
                LI.SubItems.Add(NullToPrazno(dt.Rows(i)("NAZIVLOC")))
            End If
            DodajIznose(LI, Iznos)
            LV.Items.Add(LI)
            For k As Integer = 0 To 3
                Tot(k) += Iznos(k)
            Next
        Next
        dt.Dispose()

        ' The closing row has an empty code, the total label from resource 170 in the name column,
        ' and the summed amounts in bold.
        LI = New ListViewItem("")
        LI.SubItems.Add(LoadRes(170, -1))
        DodajIznose(LI, Tot)
        LI.Font = New Font("Tahoma", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(238, Byte))
        LV.Items.Add(LI)
        LV.EndUpdate()

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Adds opening debit and credit, period debit and credit, their totals and the balance.
    ''' </summary>
    Private Sub DodajIznose(ByVal LI As ListViewItem, ByVal Iznos() As Double)
        ' For opening 100 debit and 30 credit with turnover of 50 debit and 20 credit, the totals
        ' are 150 and 50. The balance is 150 − 50 = 100, and a negative balance means credit
        ' exceeds debit.
        LI.SubItems.Add(FormatNumber(Iznos(0), 2))
        LI.SubItems.Add(FormatNumber(Iznos(1), 2))
        LI.SubItems.Add(FormatNumber(Iznos(2), 2))
        LI.SubItems.Add(FormatNumber(Iznos(3), 2))
        LI.SubItems.Add(FormatNumber(Iznos(0) + Iznos(2), 2))
        LI.SubItems.Add(FormatNumber(Iznos(1) + Iznos(3), 2))
        LI.SubItems.Add(FormatNumber(Iznos(0) + Iznos(2) - Iznos(1) - Iznos(3), 2))
    End Sub

End Class
