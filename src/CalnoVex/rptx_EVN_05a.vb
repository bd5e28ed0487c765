''' <summary>
''' Produces the rank list of the evaluations named in a comma-separated ID list, based either on
''' the expert committee's figures or on the total score and the director's proposal. Vrsta decides
''' which stored columns feed the fixed output columns N_UKUPNO and PRIJEDLOG, and it sets the
''' matching labels. PoKantonima decides whether rows carry the region as GRUPA, are sorted within
''' it and show the group header and footer. The query then runs with one parameter per ID, and its
''' rows are copied into the report's dataset.
''' </summary>
Public Class rptx_EVN_05a

    ''' <summary>
    ''' Overview of the applications whose IDs are in EvIDs, a comma-separated list, ranked by
    ''' score. Vrsta "05" shows the expert committee's score and the requested amount, "06" the
    ''' total score and the director's proposal. PoKantonima groups the rows by canton.
    ''' </summary>
    Public Sub New(ByVal EvIDs As String, ByVal Vrsta As String, ByVal PoKantonima As Boolean)
        MyBase.New()
        InitializeComponent()

        Dim strSQL As String
        Dim strBodovi As String
        Dim strIznos As String
        Dim cmd As SqlClient.SqlCommand
        Dim dt As New DataTable("DTX_EvaluacijaNova")
        Dim ids() As String = Split(EvIDs, ",")
        Dim paramNames As New List(Of String)

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        ' Only the exact text "06" picks the total-score view; any other value, "05" included,
        ' falls to the committee view.
        If Vrsta = "06" Then
            strBodovi = "dbo.tblEvaluacija.N_UKUPNO"
            strIznos = "dbo.tblEvaluacija.PRIJEDLOG"
            lblTitle.Text = "Izvještaj - Pregled aplikacija - prijedlog direktora"
            lblIznos.Text = "Prijedlog direktora"
            lblBodovi.Text = "Ukupno bodova"
        Else
            strBodovi = "dbo.tblEvaluacija.N_KOM_UKUPNO"
            strIznos = "dbo.tblEvaluacija.TRAZENO"
            lblTitle.Text = "Izvještaj - Pregled aplikacija - stručna ocjena"
            lblIznos.Text = "Traženo"
            lblBodovi.Text = "Bodovi stručne komisije"
        End If
        If PoKantonima Then
            lblSubTitle.Text = "po kantonima"
        Else
            lblSubTitle.Text = ""
        End If

        For i As Integer = 0 To ids.Length - 1
            paramNames.Add("@ev" & i)
        Next

        strSQL = "SELECT dbo.tblEvaluacija.EvID, dbo.tblEvaluacija.RedniBroj, dbo.tblEvaluacija.BrojProtokola, dbo.tblPartners.PartnerName AS Partner, "
        strSQL &= " dbo.tblEvaluacija.NAZIV AS Projekat, dbo.tblGradovi.GradNaziv AS Lokacija, dbo.tblProjects.ProjectShortName, " & vbCrLf
        If PoKantonima Then
            ' A city with no region gets an empty GRUPA, so all such rows form one group of their
            ' own.
            strSQL &= " ISNULL(dbo.tblGradovi.Regija, N'') AS GRUPA, " & vbCrLf
        Else
            strSQL &= " N'' AS GRUPA, " & vbCrLf
        End If
        strSQL &= " ISNULL(dbo.tblEvaluacija.VRIJEDNOST, 0) AS VRIJEDNOST, ISNULL(dbo.tblEvaluacija.SUFINANSIRANJE, 0) AS SUFINANSIRANJE, " & vbCrLf
        ' Both choices are aliased to PRIJEDLOG and N_UKUPNO, so the layout binds the same two
        ' columns whichever Vrsta is used, and ISNULL prints 0 where nothing is stored.
        strSQL &= " ISNULL(" & strIznos & ", 0) AS PRIJEDLOG, ISNULL(" & strBodovi & ", 0) AS N_UKUPNO " & vbCrLf
        strSQL &= " FROM dbo.tblPartners INNER JOIN " & vbCrLf
        strSQL &= " dbo.tblEvaluacija ON dbo.tblPartners.PartnerID = dbo.tblEvaluacija.PartnerID INNER JOIN " & vbCrLf
        strSQL &= " dbo.tblProjects ON dbo.tblEvaluacija.ProjectID = dbo.tblProjects.ProjectID INNER JOIN " & vbCrLf
        strSQL &= " dbo.tblGradovi ON dbo.tblEvaluacija.LokacijaID = dbo.tblGradovi.GradID " & vbCrLf
        strSQL &= " WHERE dbo.tblEvaluacija.EvID IN (" & String.Join(", ", paramNames) & ") " & vbCrLf
        ' The rank list: highest score first, within each canton when grouped.
        If PoKantonima Then
            strSQL &= " ORDER BY ISNULL(dbo.tblGradovi.Regija, N''), " & strBodovi & " DESC "
        Else
            ' The sort uses the raw column, not the ISNULL copy, so in SQL Server a missing score
            ' sorts after every stored score in this descending order, while the report shows it
            ' as 0.
            strSQL &= " ORDER BY " & strBodovi & " DESC "
        End If

        cmd = New SqlClient.SqlCommand(strSQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        For i As Integer = 0 To ids.Length - 1
            cmd.Parameters.AddWithValue(paramNames(i), Trim(ids(i)).Trim("'"c))
        Next
        Dim da As New SqlClient.SqlDataAdapter(cmd)
        da.Fill(dt)
        da.Dispose()

        ' Without cantons there is one group, so its header and footer are not printed.
        GroupHeader1.Visible = PoKantonima
        GroupFooter1.Visible = PoKantonima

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
