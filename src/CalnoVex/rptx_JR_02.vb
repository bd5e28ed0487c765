''' <summary>
''' Prints a ranked list of public-lighting evaluations chosen by ID. Each ID gets its own numbered
''' parameter in the IN list, and the rows return sorted by points, highest first. A loop then
''' numbers them 1, 2, 3 in that order. The project subtitle is looked up only when ProjectID is not
''' "%". The filled table is copied into the evaluation dataset before Footer runs.
''' </summary>
Public Class rptx_JR_02

    ''' <summary>
    ''' List of the public-lighting projects in IDs proposed for detailed energy audits: cost,
    ''' consumption and CO2 emission of the lighting, ranked by total points.
    ''' </summary>
    Public Sub New(ByVal IDs() As String, ByVal ProjectID As String)
        MyBase.New()
        InitializeComponent()

        Dim strSQL As String
        Dim cmd As SqlClient.SqlCommand
        Dim dt As New DataTable("JR2_DT")
        Dim paramNames As New List(Of String)
        Dim i As Integer = 0

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        ' "%" means all projects and leaves the subtitle empty. Any other value goes to
        ' GetNazivProjekta, which takes an Integer, so it must convert to a number.
        lblSubTitle.Text = If(ProjectID = "%", "", GetNazivProjekta(ProjectID))

        ' One placeholder per entry keeps the ID values out of the SQL text. IDs needs at least
        ' one entry for the IN list to be valid SQL.
        For i = 0 To IDs.Length - 1
            paramNames.Add("@ID" & i)
        Next

        strSQL = "SELECT 0 AS RBR, dbo.tblEvaluacijaEfikasnost.Naziv AS NAZIV, dbo.tblGradovi.Regija AS KANTON, dbo.tblGradovi.GradNaziv AS OPCINA, " & vbCrLf
        strSQL &= " ISNULL(dbo.tblEvaluacijaEfikasnost.JP_TroskoviElEnergije, 0) AS TROSKOVI, ISNULL(dbo.tblEvaluacijaEfikasnost.JP_PotrosnjaElEnergije, 0) AS POTROSNJA, " & vbCrLf
        strSQL &= " ISNULL(dbo.tblEvaluacijaEfikasnost.JP_EmisijaCO2, 0) AS EMISIJA, ISNULL(dbo.tblEvaluacijaEfikasnost.JPU_BB, 0) AS BODOVI " & vbCrLf
        strSQL &= " FROM dbo.tblEvaluacijaEfikasnost INNER JOIN " & vbCrLf
        strSQL &= " dbo.tblGradovi ON dbo.tblEvaluacijaEfikasnost.LokacijaID = dbo.tblGradovi.GradID " & vbCrLf
        strSQL &= " WHERE dbo.tblEvaluacijaEfikasnost.ID IN (" & String.Join(", ", paramNames) & ") " & vbCrLf
        ' Equal points have no second sort key, so the server decides their relative order, and
        ' with it their RBR.
        strSQL &= " ORDER BY ISNULL(dbo.tblEvaluacijaEfikasnost.JPU_BB, 0) DESC "

        cmd = New SqlClient.SqlCommand(strSQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        For i = 0 To IDs.Length - 1
            ' Names and values stay paired by index. Trimming makes " 12" and "12" bind the same
            ' value.
            cmd.Parameters.AddWithValue(paramNames(i), Trim(IDs(i)))
        Next
        Dim da As New SqlClient.SqlDataAdapter(cmd)
        da.Fill(dt)
        da.Dispose()

        ' RBR is the rank, 1 for the most points.
        For i = 0 To dt.Rows.Count - 1
            ' Rows with 40, 35 and 35 points get RBR 1, 2 and 3.
            dt.Rows(i)("RBR") = i + 1
        Next
        dt.AcceptChanges()

        IzvjestajiEvaluacija_DS1.Tables.Clear()
        IzvjestajiEvaluacija_DS1.Tables.Add(dt.Copy)
        dt.Dispose()

        Footer()
    End Sub

    ''' <summary>
    ''' Returns the project's long local name, passed through NullToPrazno so a missing row or null
    ''' name does not reach the label as Nothing.
    ''' </summary>
    Private Function GetNazivProjekta(ByVal ProjectID As Integer) As String
        Dim cmd As New SqlClient.SqlCommand("SELECT ProjectLongNameLoc FROM dbo.tblProjects WHERE ProjectID=@ProjectID", AppGetDB())
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@ProjectID", ProjectID)
        Dim Naziv As String = NullToPrazno(cmd.ExecuteScalar)
        cmd.Dispose()
        Return Naziv
    End Function

    Private Sub Footer()
        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = ShowUser(False, False)
    End Sub
End Class
