''' <summary>
''' Loads one tblRevolving application by TenderID with its project, source, place and partner
''' columns. It sets the ID, protocol and call labels from that row and copies the table unchanged
''' into the report dataset for the evaluation and proposal fields. The outer joins keep the
''' application even when a related record is missing.
''' </summary>
Public Class rptx_REV_03a

    ''' <summary>
    ''' Summary of the technical evaluation of one application and the proposal for its
    ''' co-financing: amounts, scores, total points and the proposed amount.
    ''' </summary>
    Public Sub New(ByVal TenderID As String)
        MyBase.New()
        InitializeComponent()

        Dim strSQL As String
        Dim cmd As SqlClient.SqlCommand
        Dim dt As New DataTable("DTX_Revolving")

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        strSQL = "SELECT dbo.tblRevolving.*, "
        strSQL &= " dbo.tblProjects.ProjectShortName, dbo.tblProjects.ProjectLongNameLoc, dbo.tblIzvori.IzvorNazivLoc, " & vbCrLf
        strSQL &= " dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerAddress, dbo.tblPartners.PartnerPhone, " & vbCrLf
        strSQL &= " ISNULL(dbo.tblGradovi.GradNaziv,'') + ' ' + IsNull(Regija,'') AS GradNaziv "
        strSQL &= " FROM dbo.tblRevolving LEFT OUTER JOIN " & vbCrLf
        strSQL &= " dbo.tblIzvori ON dbo.tblRevolving.IzvorID = dbo.tblIzvori.IzvorID LEFT OUTER JOIN " & vbCrLf
        strSQL &= " dbo.tblProjects ON dbo.tblRevolving.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN " & vbCrLf
        strSQL &= " dbo.tblGradovi ON dbo.tblRevolving.LokacijaID = dbo.tblGradovi.GradID LEFT OUTER JOIN " & vbCrLf
        strSQL &= " dbo.tblPartners ON dbo.tblRevolving.PartnerID = dbo.tblPartners.PartnerID " & vbCrLf
        strSQL &= " WHERE (dbo.tblRevolving.TenderID = @TenderID) " & vbCrLf

        cmd = New SqlClient.SqlCommand(strSQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        ' If TenderID is Nothing, it is sent as DBNull, and the equality test then returns no row.
        cmd.Parameters.AddWithValue("@TenderID", If(TenderID, CObj(DBNull.Value)))
        Dim da As New SqlClient.SqlDataAdapter(cmd)
        da.Fill(dt)
        da.Dispose()
        cmd.Dispose()

        ' With no row the labels keep their designer text.
        For Each Red As DataRow In dt.Rows
            ' Each label keeps its caption on the first line and puts the value on a second line
            ' through vbCrLf.
            lblID.Text = "ID" & vbCrLf & NullToPrazno(Red("TenderID"))
            lblProtokol.Text = "Protokol" & vbCrLf & NullToPrazno(Red("BrojProtokola"))
            lblRef.Text = "Javni poziv " & NullToPrazno(Red("ProjectShortName"))
        Next

        DS_IZVJESTAJIX1.Tables.Clear()
        ' No values are computed here, so the report shows the stored scores and proposed amount
        ' as read.
        DS_IZVJESTAJIX1.Tables.Add(dt.Copy)
        dt.Dispose()

        Footer()
    End Sub

    Private Sub Footer()
        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = ShowUser(False, False)
    End Sub
End Class
