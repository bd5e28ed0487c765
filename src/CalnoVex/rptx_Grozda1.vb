Public Class rptx_Grozda1

    ''' <summary>
    ''' Overview of the obligations of one contract: every posted entry of its receivable accounts
    ''' (KontoTypeID 1) in date order, with the running balance.
    ''' </summary>
    Public Sub New(ByVal TenderID As Integer)
        MyBase.New()
        InitializeComponent()

        Dim strSQL As String
        Dim cmd As SqlClient.SqlCommand
        Dim dt As New DataTable("DTX_Grozda1")
        Dim Saldo As Decimal = 0

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        strSQL = "SELECT dbo.tblPartners.PartnerName, ISNULL(dbo.tblTenderiKupci.NazivLoc, N'') AS NazivLoc " & vbCrLf
        strSQL &= " FROM dbo.tblTenderiKupci INNER JOIN " & vbCrLf
        strSQL &= " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID " & vbCrLf
        strSQL &= " WHERE dbo.tblTenderiKupci.TenderID=@TenderID "
        cmd = New SqlClient.SqlCommand(strSQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@TenderID", TenderID)
        Dim dbRead As SqlClient.SqlDataReader = cmd.ExecuteReader
        ' When the contract has no partner row, both labels still get text, so the report prints
        ' the contract number alone.
        If dbRead.Read Then
            lblPartner.Text = NullToPrazno(dbRead.Item("PartnerName"))
            lblUgovor.Text = "Ugovor " & TenderID.ToString & " " & NullToPrazno(dbRead.Item("NazivLoc"))
        Else
            lblPartner.Text = ""
            lblUgovor.Text = "Ugovor " & TenderID.ToString
        End If
        dbRead.Close()
        cmd.Dispose()

        strSQL = "SELECT dbo.tblGkMaster.DATDOK, dbo.tblGkMaster.VNID AS VN, dbo.tblGkMaster.NALOG, dbo.tblGkMaster.DOK, dbo.tblGkMaster.KONTO, " & vbCrLf
        ' The constant 0.00 only creates a SALDO column for the loop to fill. ISNULL turns missing
        ' amounts into 0, so CDec below never meets DBNull.
        strSQL &= " dbo.tblGkMaster.OPISLOC AS OPIS, ISNULL(dbo.tblGkMaster.DUGUJE, 0) AS DUGUJE, ISNULL(dbo.tblGkMaster.POTRAZUJE, 0) AS POTRAZUJE, 0.00 AS SALDO " & vbCrLf
        strSQL &= " FROM dbo.tblGkMaster INNER JOIN " & vbCrLf
        strSQL &= " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto " & vbCrLf
        strSQL &= " WHERE dbo.tblGkMaster.UgovorID=@TenderID AND dbo.tblGkMaster.Knjizeno=1 AND dbo.tblKonta.KontoTypeID=1 " & vbCrLf
        ' ID breaks ties between entries of the same day and fixes the order the running balance
        ' follows.
        strSQL &= " ORDER BY dbo.tblGkMaster.DATDOK, dbo.tblGkMaster.ID "
        cmd = New SqlClient.SqlCommand(strSQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@TenderID", TenderID)
        Dim da As New SqlClient.SqlDataAdapter(cmd)
        da.Fill(dt)
        da.Dispose()
        cmd.Dispose()

        ' SALDO is the balance after each entry: debit 100 then credit 40 give 100 and 60.
        For Each Red As DataRow In dt.Rows
            Saldo += CDec(Red("DUGUJE")) - CDec(Red("POTRAZUJE"))
            Red("SALDO") = Saldo
        Next
        ' The computed balances are accepted as current values before the table is copied.
        dt.AcceptChanges()

        DS_IZVJESTAJIX1.Tables.Clear()
        ' The copy keeps the table name given when dt was created, and dt itself is disposed right
        ' after.
        DS_IZVJESTAJIX1.Tables.Add(dt.Copy)
        dt.Dispose()

        Footer()
    End Sub

    Private Sub Footer()
        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = ShowUser(False, False)
    End Sub
End Class
