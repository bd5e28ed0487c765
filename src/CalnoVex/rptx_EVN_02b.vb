Public Class rptx_EVN_02b

    ''' <summary>
    ''' Lists the minimum conditions of every evaluation whose ID is in EvIDs, a
    ''' comma-separated list, one row per evaluation.
    ''' </summary>
    Public Sub New(ByVal EvIDs As String)
        MyBase.New()
        InitializeComponent()

        Dim strSQL As String
        Dim cmd As SqlClient.SqlCommand
        Dim dt As New DataTable("DTX_EvaluacijaNova")
        ' Split works on commas only; an input of "3,7" gives two IDs and so two parameters, and
        ' spaces and quotes are removed when the values are bound.
        Dim ids() As String = Split(EvIDs, ",")
        Dim paramNames As New List(Of String)

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        For i As Integer = 0 To ids.Length - 1
            paramNames.Add("@ev" & i)
        Next

        strSQL = "SELECT dbo.tblEvaluacija.*, dbo.tblPartners.PartnerName AS Partner, dbo.tblProjects.ProjectShortName, "
        strSQL &= " dbo.tblEvaluacija.NAZIV AS Projekat, dbo.tblGradovi.GradNaziv AS Lokacija " & vbCrLf
        strSQL &= " FROM dbo.tblPartners INNER JOIN " & vbCrLf
        strSQL &= " dbo.tblEvaluacija ON dbo.tblPartners.PartnerID = dbo.tblEvaluacija.PartnerID INNER JOIN " & vbCrLf
        strSQL &= " dbo.tblProjects ON dbo.tblEvaluacija.ProjectID = dbo.tblProjects.ProjectID INNER JOIN " & vbCrLf
        strSQL &= " dbo.tblGradovi ON dbo.tblEvaluacija.LokacijaID = dbo.tblGradovi.GradID " & vbCrLf
        ' The query has no ORDER BY, so it sets no order for the rows.
        strSQL &= " WHERE dbo.tblEvaluacija.EvID IN (" & String.Join(", ", paramNames) & ") " & vbCrLf

        cmd = New SqlClient.SqlCommand(strSQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        For i As Integer = 0 To ids.Length - 1
            cmd.Parameters.AddWithValue(paramNames(i), Trim(ids(i)).Trim("'"c))
        Next
        Dim da As New SqlClient.SqlDataAdapter(cmd)
        da.Fill(dt)
        da.Dispose()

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
