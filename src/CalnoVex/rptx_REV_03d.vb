''' <summary>
''' Loads the report's single table from the database and binds it to the report dataset. The
''' comma-separated tender IDs become one SQL parameter each, so no ID text is placed in the query
''' itself. The matching revolving rows are joined with their source, project, location and partner
''' details. The boolean flag picks the title, and the first row sets the reference label. The table
''' is then copied into the report dataset, and the footer is filled.
''' </summary>
Public Class rptx_REV_03d

    ''' <summary>
    ''' List of the applications whose TenderIDs are in TenderIDs, a comma-separated list, that do
    ''' not meet the banks' criteria or, with MinimalniUslovi, the minimum conditions for financing.
    ''' </summary>
    Public Sub New(ByVal TenderIDs As String, ByVal MinimalniUslovi As Boolean)
        MyBase.New()
        InitializeComponent()

        Dim strSQL As String
        Dim cmd As SqlClient.SqlCommand
        Dim dt As New DataTable("DTX_Revolving")
        Dim ids() As String = Split(TenderIDs, ",")
        Dim paramNames As New List(Of String)

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        ' One name per ID, in the same order as ids. For "5, 7" the names are @T0 and @T1, and the
        ' filter reads IN (@T0, @T1).
        For i As Integer = 0 To ids.Length - 1
            paramNames.Add("@T" & i)
        Next

        strSQL = "SELECT dbo.tblRevolving.*, "
        strSQL &= " dbo.tblProjects.ProjectShortName, dbo.tblProjects.ProjectLongNameLoc, dbo.tblIzvori.IzvorNazivLoc, " & vbCrLf
        strSQL &= " dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerAddress, dbo.tblPartners.PartnerPhone, " & vbCrLf
        ' ISNULL on both parts keeps a missing city or region from making the whole column null.
        ' It becomes an empty string, and a space is still inserted between the parts.
        strSQL &= " ISNULL(dbo.tblGradovi.GradNaziv,'') + ' ' + IsNull(Regija,'') AS GradNaziv "
        strSQL &= " FROM dbo.tblRevolving LEFT OUTER JOIN " & vbCrLf
        strSQL &= " dbo.tblIzvori ON dbo.tblRevolving.IzvorID = dbo.tblIzvori.IzvorID LEFT OUTER JOIN " & vbCrLf
        strSQL &= " dbo.tblProjects ON dbo.tblRevolving.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN " & vbCrLf
        strSQL &= " dbo.tblGradovi ON dbo.tblRevolving.LokacijaID = dbo.tblGradovi.GradID LEFT OUTER JOIN " & vbCrLf
        strSQL &= " dbo.tblPartners ON dbo.tblRevolving.PartnerID = dbo.tblPartners.PartnerID " & vbCrLf
        strSQL &= " WHERE dbo.tblRevolving.TenderID IN (" & String.Join(", ", paramNames) & ") " & vbCrLf
        strSQL &= " ORDER BY dbo.tblRevolving.TenderID "

        cmd = New SqlClient.SqlCommand(strSQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        For i As Integer = 0 To ids.Length - 1
            ' Trim drops the spaces around each comma-separated ID, so "5, 7" binds "5" and "7".
            cmd.Parameters.AddWithValue(paramNames(i), Trim(ids(i)))
        Next
        Dim da As New SqlClient.SqlDataAdapter(cmd)
        da.Fill(dt)
        da.Dispose()
        cmd.Dispose()

        If MinimalniUslovi Then
            lblTitle.Text = "Lista projekata - Neispunjenost minimalnih uslova za finansiranje (E-RFEE-03d)"
        Else
            lblTitle.Text = "Lista projekata - Neispunjenost kriterija Banaka (E-RFEE-03c)"
        End If
        ' Rows are ordered by TenderID, so the reference comes from the row of the lowest tender.
        ' With no rows, the label keeps the text it already has.
        If dt.Rows.Count > 0 Then lblRef.Text = "Javni poziv " & NullToPrazno(dt.Rows(0)("ProjectShortName"))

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
