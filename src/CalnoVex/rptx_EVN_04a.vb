''' <summary>
''' Loads evaluation rows for a comma-separated list of IDs, joined with partner, project and city
''' names, and shows them in the report. The constructor turns the IDs into numbered SQL parameters,
''' fills a table through a data adapter, puts a copy into the report's dataset and then fills the
''' footer.
''' </summary>
Public Class rptx_EVN_04a

    Public Sub New(ByVal EvIDs As String)
        InitializeComponent()

        Dim SqlQ As String
        Dim DataCmd As SqlClient.SqlCommand

        Dim dt As New DataTable()
        Cursor.Current = Cursors.WaitCursor

        Dim idValues As New List(Of String)
        ' Blank parts are dropped, so "5, ,7," yields two IDs, "5" and "7". A Nothing argument
        ' yields none.
        For Each idPart As String In If(EvIDs, "").Split(","c)
            If idPart.Trim() <> "" Then idValues.Add(idPart.Trim())
        Next
        Dim idNames As New List(Of String)
        ' Each name shares its index with its value, so "@EvID1" is later bound to idValues(1).
        For i As Integer = 0 To idValues.Count - 1
            idNames.Add("@EvID" & i)
        Next

        SqlQ = "SELECT dbo.tblEvaluacija.*, dbo.tblPartners.PartnerName AS Partner, dbo.tblProjects.ProjectShortName, "
        SqlQ &= " dbo.tblEvaluacija.NAZIV AS Projekat, dbo.tblGradovi.GradNaziv AS Lokacija " & vbNewLine
        SqlQ &= " FROM dbo.tblPartners INNER JOIN " & vbNewLine
        SqlQ &= " dbo.tblEvaluacija ON dbo.tblPartners.PartnerID = dbo.tblEvaluacija.PartnerID INNER JOIN " & vbNewLine
        SqlQ &= " dbo.tblProjects ON dbo.tblEvaluacija.ProjectID = dbo.tblProjects.ProjectID INNER JOIN " & vbNewLine
        SqlQ &= " dbo.tblGradovi ON dbo.tblEvaluacija.LokacijaID = dbo.tblGradovi.GradID " & vbNewLine
        ' With no IDs the list is "IN (NULL)", which matches no row, so the report is empty.
        SqlQ &= " WHERE dbo.tblEvaluacija.EvID IN (" & If(idNames.Count = 0, "NULL", String.Join(", ", idNames)) & ") " & vbNewLine

        DataCmd = New SqlClient.SqlCommand(SqlQ, AppGetDB())
        DataCmd.CommandType = CommandType.Text
        ' The IDs are bound as string parameters and never written into the SQL text.
        For i As Integer = 0 To idValues.Count - 1
            DataCmd.Parameters.AddWithValue(idNames(i), idValues(i))
        Next
        Dim da As New SqlClient.SqlDataAdapter(DataCmd)
        da.Fill(dt)
        da.Dispose()

        ' Clearing first leaves the new table as the dataset's only table. The copy stays usable
        ' after dt is disposed.
        DS_IZVJESTAJIX1.Tables.Clear()
        DS_IZVJESTAJIX1.Tables.Add(dt.Copy())
        dt.Dispose()
        Footer()

    End Sub

    Private Sub Footer()
        txtCopyRight.Text = My.Application.Info.Copyright
        txtUser.Text = ShowUser(False, False)
    End Sub

End Class
