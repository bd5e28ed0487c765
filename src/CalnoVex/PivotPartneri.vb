''' <summary>
''' A Windows form that shows ledger balances per partner and account in the PG grid as of an end
''' date, and can print them. On load it fills empty date boxes, loads the preset date ranges into
''' the combo, runs the query, then applies the localized captions. MyPosiljalac must be set before
''' the form loads, because it picks the SQL branch, the account type and the window and print
''' titles. Generate reruns the query with the current dates, and Print wraps the grid in a titled
''' page header and footer and opens a preview.
''' </summary>
Public Class PivotPartneri
    Friend MyPosiljalac As String = ""

    Private Sub PivotPartneri_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Defaults()
        PopulateCBODatum()
        PopulatePG()
        Resursi()
    End Sub
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        PostaviVelicinuForme()

    End Sub
    Private Sub PostaviVelicinuForme()
        ' Fits the form to the primary screen's working area, so 1920x1040 gives a 1880x940
        ' window.
        Me.Width = Screen.PrimaryScreen.WorkingArea.Width - 40
        Me.Height = Screen.PrimaryScreen.WorkingArea.Height - 100
        Me.StartPosition = FormStartPosition.CenterScreen
    End Sub
    Private Sub Resursi()
        Me.Text = "Pivot " & MyPosiljalac
        Me.CancelButton = cmdExit
        Me.cmdPrint.Text = JeziciStuff.LoadRes(44, 0)
        Me.cmdExit.Text = JeziciStuff.LoadRes(22, 0)
        Me.lblOdDat.Text = JeziciStuff.LoadRes(223, -1) & ":"
        Me.lblDoDat.Text = JeziciStuff.LoadRes(224, -1) & ":"
    End Sub
    Private Sub Defaults()
        ' Only empty boxes are filled, so dates the user typed survive, since PopulatePG calls
        ' this again.
        If Me.txtOdDat.Text = "" Then
            ' The start date defaults to January 1 of gGodina and is then rewritten in the
            ' culture's short date format.
            Me.txtOdDat.Text = "1/1/" & gGodina
            Me.txtOdDat.Text = FormatDateTime(Me.txtOdDat.Text, DateFormat.ShortDate)
        End If
        If Me.txtDoDat.Text = "" Then
            Me.txtDoDat.Text = FormatDateTime(Now(), DateFormat.ShortDate)
        End If
    End Sub
    Private Sub PopulateCBODatum()
        Me.cboDatum.Items.Clear()
        Me.cboDatum.Items.AddRange(DatumiPrijedlog_CBO())
    End Sub

    Private Sub cboDatum_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDatum.SelectedIndexChanged
        Dim Indx As Integer
        Indx = Me.cboDatum.SelectedIndex

        ' Column 0 of the chosen preset is the start date and column 1 is the end date.
        Me.txtOdDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(Indx, 0), DateFormat.ShortDate)
        Me.txtDoDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(Indx, 1), DateFormat.ShortDate)
        Me.cmdPrint.Focus()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        Dim strOne As String = MyPosiljalac & " - " & SinglesStuff.MojaFirma.ShortName 'Title
        Dim strTwo As String = MyPosiljalac & " " & txtDoDat.Text         'Subtitle
        Dim strThree As String = ""                                        'Subsubtitle
        Dim stmp1 As String = My.Application.Info.Copyright
        Dim stmp2 As String = "[Page # of Pages #]"
        Dim stmp3 As String = UserStuff.CurrentUser.UserName & " " & Now
        Dim phf As DevExpress.XtraPrinting.PageHeaderFooter = TryCast(Me.PrintableComponentLink1.PageHeaderFooter, DevExpress.XtraPrinting.PageHeaderFooter)
        ' Clearing first keeps repeated prints from adding more header and footer entries.
        phf.Header.Content.Clear()
        phf.Footer.Content.Clear()
        ' The three strings fill the left, centre and right parts of the header.
        phf.Header.Content.AddRange(New String() {strOne, strTwo, strThree})
        phf.Footer.Content.AddRange(New String() {stmp1, stmp2, stmp3})

        Me.PrintableComponentLink1.CreateDocument()
        Me.PrintableComponentLink1.ShowRibbonPreview(DevExpress.LookAndFeel.UserLookAndFeel.Default)

    End Sub

    Private Sub cmdGenerate_Click(sender As Object, e As EventArgs) Handles cmdGenerate.Click
        PopulatePG()
    End Sub
    Private Sub PopulatePG()
        ' The wait cursor stays until the grid is bound at the end of the method.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Dim strSQL As String = ""
        Defaults()
        ' Sums debit minus credit per partner and account up to the end date. HAVING drops
        ' near-zero totals, so 0.05 is hidden and -0.10 is kept.
        If MyPosiljalac = "Dobavljaci" OrElse MyPosiljalac = "Kupci" Then
            strSQL = "SELECT dbo.tblPartners.PartnerName AS Partner, dbo.tblGkMaster.KONTO AS Konto, SUM(dbo.tblGkMaster.DUGUJE - dbo.tblGkMaster.POTRAZUJE)  " & _
                     " AS StanjeKM " & _
                     " FROM dbo.tblGkMaster INNER JOIN " & _
                     " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto INNER JOIN " & _
                     " dbo.tblPartners ON dbo.tblGkMaster.PartnerID = dbo.tblPartners.PartnerID " & _
                     " WHERE (dbo.tblKonta.KontoTypeID = @Tip) AND (dbo.tblGkMaster.DATDOK <= @DoDat) "
            ' When unchecked, only rows with a nonzero Knjizeno flag are counted.
            If chkWithDnevna.Checked = False Then
                strSQL &= " AND dbo.tblGkMaster.Knjizeno <> 0 "
            End If
            strSQL &= " GROUP BY dbo.tblPartners.PartnerName, dbo.tblGkMaster.KONTO " & _
                     " HAVING (ABS(SUM(dbo.tblGkMaster.DUGUJE - dbo.tblGkMaster.POTRAZUJE)) > 0.09) "
        End If
        Dim cmd As New SqlClient.SqlCommand(strSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim myParam As New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        ' Only the end date filters the query, and txtOdDat plays no part in it. The text is
        ' passed as is, to be read as a smalldatetime.
        myParam.Value = Me.txtDoDat.Text
        cmd.Parameters.Add(myParam)
        myParam = New SqlClient.SqlParameter("@Tip", SqlDbType.Int)
        If MyPosiljalac = "Kupci" Then
            myParam.Value = 1
        Else
            myParam.Value = 2
        End If
        cmd.Parameters.Add(myParam)
        Dim dt As New DataTable
        Dim da As New SqlClient.SqlDataAdapter(cmd)
        da.Fill(dt)
        da.Dispose()
        cmd.Dispose()
        ' The old table is unbound before the new one is assigned.
        Me.PG.DataSource = Nothing
        Me.PG.DataSource = dt
        dt.Dispose()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub


End Class
