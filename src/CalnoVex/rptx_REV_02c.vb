''' <summary>
''' Loads one tblRevolving application with its project, source, place and partner data and fills
''' the ID, protocol and call labels from it. It then rewrites the per-evaluator financial totals
''' before handing the row to the report. For each of evaluators 1 to 7, the financial total becomes
''' FIN_TOTAL when the evaluator's name is filled in and 0 otherwise.
''' </summary>
Public Class rptx_REV_02c

    ''' <summary>
    ''' Evaluator sheet summary of one application: the financial, technical and social score of
    ''' each evaluator, the averages and the total. The financial score is the application's own
    ''' FIN_TOTAL, given to every evaluator whose name is filled in.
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
        ' A Nothing TenderID is sent as DBNull. The equality test then matches no row and leaves
        ' an empty table.
        cmd.Parameters.AddWithValue("@TenderID", If(TenderID, CObj(DBNull.Value)))
        Dim da As New SqlClient.SqlDataAdapter(cmd)
        da.Fill(dt)
        da.Dispose()
        cmd.Dispose()

        ' With no row the labels keep their designer text.
        For Each Red As DataRow In dt.Rows
            ' With one matching row this runs once. With several rows, the last one decides the
            ' labels.
            lblID.Text = "ID" & vbCrLf & NullToPrazno(Red("TenderID"))
            lblProtokol.Text = "Protokol" & vbCrLf & NullToPrazno(Red("BrojProtokola"))
            lblRef.Text = "Javni poziv " & NullToPrazno(Red("ProjectShortName"))
        Next

        For Each Red As DataRow In dt.Rows
            For ev As Integer = 1 To 7
                ' An evaluator is skipped unless all three columns exist, so a schema without one
                ' evaluator's columns does not throw.
                If Red.Table.Columns.Contains("FIN_EVALUATOR" & ev) AndAlso Red.Table.Columns.Contains("FIN_EV" & ev & "_TOTAL_BODOVI") AndAlso Red.Table.Columns.Contains("FIN_TOTAL") Then
                    If NullToPrazno(Red("FIN_EVALUATOR" & ev)) = "" Then
                        ' With FIN_TOTAL 42, evaluators 1 and 3 named and evaluator 2 blank, the
                        ' totals become 42, 0 and 42.
                        Red("FIN_EV" & ev & "_TOTAL_BODOVI") = 0D
                    Else
                        Red("FIN_EV" & ev & "_TOTAL_BODOVI") = Red("FIN_TOTAL")
                    End If
                End If
            Next
        Next
        ' The rewritten totals are accepted so the copy carries them as current values.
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
