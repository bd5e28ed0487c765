''' <summary>
''' Builds form 3 from general-ledger postings up to DoDat. Two scalar reads come first: the project
''' name, only for a specific ProjectID, and the ministry from tblSingles. The main query derives
''' each posting's category and composite account code and skips postings whose description ends in
''' a full stop. It adds the project filter and its parameter only for a specific project. The rows
''' are numbered in date order and copied into the report dataset under the three subtitles.
''' </summary>
Public Class rptx_Obrazac3RS

    ''' <summary>
    ''' Form 3 with actual amounts: every posting dated up to DoDat, in date order, for one project
    ''' or, with ProjectID "%", for all projects. Each posting gets its category and its account
    ''' code built from the account, the partner's mark and the account type.
    ''' </summary>
    Public Sub New(ByVal ProjectID As String, ByVal OdDat As Date, ByVal DoDat As Date)
        MyBase.New()
        InitializeComponent()

        Dim strSQL As String
        Dim cmd As SqlClient.SqlCommand
        Dim dt As New DataTable("DTX_OBRAZAC3")
        Dim i As Integer = 0
        Dim NazivProjekta As String = ""
        Dim Ministarstvo As String = ""

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        If ProjectID <> "%" Then
            cmd = New SqlClient.SqlCommand("SELECT ProjectLongNameLoc FROM dbo.tblProjects WHERE ProjectID=@ProjectID", AppGetDB())
            cmd.CommandType = CommandType.Text
            cmd.Parameters.AddWithValue("@ProjectID", ProjectID)
            NazivProjekta = NullToPrazno(cmd.ExecuteScalar)
            cmd.Dispose()
        End If

        ' ExecuteScalar takes the first column of the first row that tblSingles returns.
        cmd = New SqlClient.SqlCommand("SELECT NadleznoMinistarstvo FROM dbo.tblSingles", AppGetDB())
        cmd.CommandType = CommandType.Text
        Ministarstvo = NullToPrazno(cmd.ExecuteScalar)
        cmd.Dispose()

        ' PERIOD repeats the end date on every row.
        strSQL = "SELECT 0 AS RBR, @DoDat AS PERIOD,  "
        strSQL &= " CASE WHEN ISNULL(KontoTypeID,0)=3 THEN '05-99999999' ELSE '05-19560001' END AS KATEGORIJA, "
        ' KONTA joins the account, the partner's OZNAKA and a part chosen by account type. Because
        ' the partner join is outer, a posting without a partner gets '000000'. Account type 3
        ' takes the other branch in both CASE expressions.
        strSQL &= " tblGKMaster.KONTO + N'-' + ISNULL(OZNAKA,'000000') + N'-' + CASE WHEN ISNULL(KontoTypeID,0)=3 THEN '0000' ELSE '0443' END + N'-1956004' AS KONTA, "
        strSQL &= " DUGUJE, POTRAZUJE, OPISLOC AS OPIS, VNID + '-' + CAST(NALOG AS NVARCHAR) + N' ' + OPISENG AS NAPOMENA  "
        strSQL &= " FROM dbo.tblGKMaster "
        strSQL &= " INNER JOIN tblKonta ON tblGKMaster.Konto = tblKonta.Konto "
        strSQL &= " LEFT OUTER JOIN tblPartners ON tblGKMaster.PartnerID=tblPartners.PartnerID "
        strSQL &= " WHERE DATDOK <= @DoDat "
        ' Postings whose description ends with a full stop are left out, as in the printed form.
        strSQL &= " AND RIGHT(ISNULL(OPISLOC,''),1)<>'.' "
        ' The filter text and its parameter are added under the same test, so the command never
        ' refers to an undeclared @ProjectID.
        If ProjectID <> "%" Then
            strSQL &= " AND tblGKMaster.ProjectID=@ProjectID "
        End If
        strSQL &= " ORDER BY DATDOK, ID "

        cmd = New SqlClient.SqlCommand(strSQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        ' One SmallDateTime parameter serves both the DATDOK bound and the PERIOD column.
        Dim prm As New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        prm.Value = DoDat
        cmd.Parameters.Add(prm)
        If ProjectID <> "%" Then
            cmd.Parameters.AddWithValue("@ProjectID", ProjectID)
        End If
        Dim da As New SqlClient.SqlDataAdapter(cmd)
        da.Fill(dt)
        da.Dispose()
        cmd.Dispose()

        For i = 0 To dt.Rows.Count - 1
            ' RBR counts from 1 in DATDOK, then ID, order.
            dt.Rows(i)("RBR") = i + 1
        Next
        dt.AcceptChanges()

        lblSubTitle.Text = NazivProjekta
        lblSubTitle2.Text = Ministarstvo
        ' The query bounds only the end date, so OdDat reaches the report only through this
        ' subtitle.
        lblSubTitle3.Text = "za period od " & FormatDateTime(OdDat, DateFormat.ShortDate) & " do " & FormatDateTime(DoDat, DateFormat.ShortDate)

        DS_IZVJESTAJIX1.Tables.Clear()
        DS_IZVJESTAJIX1.Tables.Add(dt.Copy)
        dt.Dispose()

        Footer()
    End Sub

    Private Sub Footer()
        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = ShowUser(False, False)
    End Sub
End Class
