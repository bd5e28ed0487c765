''' <summary>
''' Reads one year's customs import rows from tblCarinaEEPodaci, either row by row or summed per
''' importer, numbers them and hands them to the report's dataset. The constructor picks the query
''' text and subtitle from Vrsta, fills a table with the year passed as a parameter, writes the
''' running number into RBR, then swaps that table into DS_IZVJESTAJIX1 before Footer sets the
''' footer labels.
''' </summary>
Public Class rptx_CarinaEE

    ''' <summary>
    ''' Lists the customs import rows of tblCarinaEEPodaci for Godina. Vrsta 0 prints every row,
    ''' Vrsta 1 sums the quantities per importer.
    ''' </summary>
    Public Sub New(ByVal Godina As Integer, ByVal Vrsta As Integer)
        MyBase.New()
        InitializeComponent()

        Dim strSQL As String
        Dim cmd As SqlClient.SqlCommand
        Dim dt As New DataTable("DTX_CarinaEE")
        Dim i As Integer = 0

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        ' Only 1 selects the per-importer sum; any other Vrsta value, not just 0, lists single
        ' rows.
        If Vrsta = 1 Then
            ' Tarifa comes back as an empty string so both queries give the same columns, and RBR
            ' starts at 0 to be filled in after the read.
            strSQL = "SELECT 0 AS RBR, JIB, Uvoznik, Mjesto, N'' AS Tarifa, SUM(Kolicina) AS Kolicina " & vbCrLf
            strSQL &= " FROM dbo.tblCarinaEEPodaci " & vbCrLf
            strSQL &= " WHERE Godina=@Godina " & vbCrLf
            strSQL &= " GROUP BY JIB, Uvoznik, Mjesto " & vbCrLf
            strSQL &= " ORDER BY Uvoznik "
            lblSubTitle.Text = "za " & Godina.ToString & ". godinu (zbirno po uvozniku)"
        Else
            strSQL = "SELECT 0 AS RBR, JIB, Uvoznik, Mjesto, Tarifa, Kolicina " & vbCrLf
            strSQL &= " FROM dbo.tblCarinaEEPodaci " & vbCrLf
            strSQL &= " WHERE Godina=@Godina " & vbCrLf
            strSQL &= " ORDER BY Uvoznik, Tarifa "
            lblSubTitle.Text = "za " & Godina.ToString & ". godinu"
        End If

        cmd = New SqlClient.SqlCommand(strSQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@Godina", Godina)
        Dim da As New SqlClient.SqlDataAdapter(cmd)
        da.Fill(dt)
        da.Dispose()
        cmd.Dispose()

        ' Rows are numbered 1 to n in the order of the query.
        For i = 0 To dt.Rows.Count - 1
            dt.Rows(i)("RBR") = i + 1
        Next
        dt.AcceptChanges()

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
