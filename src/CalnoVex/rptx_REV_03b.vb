''' <summary>
''' Loads the applications for a comma-separated list of TenderIDs with their joined project,
''' source, place and partner data, first in TenderID order. The rows are then re-sorted by the
''' points that Bodovi reads from SVE and imported into a cloned table that carries a RANG column.
''' Only that ranked table reaches the report dataset.
''' </summary>
Public Class rptx_REV_03b

    ''' <summary>
    ''' List of the applications whose TenderIDs are in TenderIDs, a comma-separated list, proposed
    ''' for financing: ranked by total points (SVE), RANG 1 for the most points.
    ''' </summary>
    Public Sub New(ByVal TenderIDs As String)
        MyBase.New()
        InitializeComponent()

        Dim strSQL As String
        Dim cmd As SqlClient.SqlCommand
        Dim dt As New DataTable("DTX_Revolving")
        Dim ids() As String = Split(TenderIDs, ",")
        Dim paramNames As New List(Of String)

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        For i As Integer = 0 To ids.Length - 1
            paramNames.Add("@T" & i)
        Next

        strSQL = "SELECT dbo.tblRevolving.*, "
        strSQL &= " dbo.tblProjects.ProjectShortName, dbo.tblProjects.ProjectLongNameLoc, dbo.tblIzvori.IzvorNazivLoc, " & vbCrLf
        strSQL &= " dbo.tblPartners.PartnerName, dbo.tblPartners.PartnerAddress, dbo.tblPartners.PartnerPhone, " & vbCrLf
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
            cmd.Parameters.AddWithValue(paramNames(i), Trim(ids(i)))
        Next
        Dim da As New SqlClient.SqlDataAdapter(cmd)
        da.Fill(dt)
        da.Dispose()
        cmd.Dispose()

        ' The first row in TenderID order supplies the call reference.
        If dt.Rows.Count > 0 Then lblRef.Text = "Javni poziv " & NullToPrazno(dt.Rows(0)("ProjectShortName"))

        ' The rows are copied in rank order; equal points keep their TenderID order.
        Dim Redovi As New List(Of DataRow)(dt.Select())
        ' Clone copies the schema without rows. RANG is added only when the query did not already
        ' return it, so every imported row has the column.
        Dim Rangirano As DataTable = dt.Clone
        If Not Rangirano.Columns.Contains("RANG") Then Rangirano.Columns.Add("RANG", GetType(Integer))
        ' Points 12, 30 and 30 for TenderIDs 5, 7 and 9 give RANG 1 to 7, 2 to 9 and 3 to 5.
        Redovi = Redovi.OrderByDescending(Function(r) Bodovi(r)).ToList()
        For i As Integer = 0 To Redovi.Count - 1
            ' ImportRow appends at the end, so Rows(i) is the row just imported.
            Rangirano.ImportRow(Redovi(i))
            Rangirano.Rows(i)("RANG") = i + 1
        Next
        Rangirano.AcceptChanges()
        dt.Dispose()
        ' dt now refers to the ranked table, which is copied into the dataset below and then
        ' disposed.
        dt = Rangirano

        DS_IZVJESTAJIX1.Tables.Clear()
        DS_IZVJESTAJIX1.Tables.Add(dt.Copy)
        dt.Dispose()

        Footer()
    End Sub

    ''' <summary>
    ''' The total points of a row; an empty or non-numeric SVE counts as 0.
    ''' </summary>
    Private Function Bodovi(ByVal Red As DataRow) As Double
        ' Without an SVE column every row scores 0, so the TenderID order stands as the ranking.
        If Not Red.Table.Columns.Contains("SVE") Then Return 0
        ' A numeric string also counts, converted by CDbl under the current culture.
        If IsNumeric(Red("SVE")) Then Return CDbl(Red("SVE"))
        Return 0
    End Function

    Private Sub Footer()
        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = ShowUser(False, False)
    End Sub
End Class
