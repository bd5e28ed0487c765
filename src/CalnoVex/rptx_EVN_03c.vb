''' <summary>
''' Loads the evaluations named in a comma-separated ID list and works out, for each, the average
''' expert score per criterion and in total. The query returns the joined evaluation rows plus six
''' zero columns, N_PP1 to N_PPU. The loop then counts the evaluators with a filled N_EV{n}_IME
''' among the seven slots and writes each average into the matching zero column. After that the
''' table is copied into the report's dataset.
''' </summary>
Public Class rptx_EVN_03c

    ''' <summary>
    ''' Summary of the expert scores of every evaluation whose ID is in EvIDs, a comma-separated
    ''' list: per criterion (N_PP1 to N_PP5) and in total (N_PPU), the average over the evaluators
    ''' whose name is filled in.
    ''' </summary>
    Public Sub New(ByVal EvIDs As String)
        MyBase.New()
        InitializeComponent()

        Dim strSQL As String
        Dim cmd As SqlClient.SqlCommand
        Dim dt As New DataTable("DTX_EvaluacijaNova")
        Dim ids() As String = Split(EvIDs, ",")
        Dim paramNames As New List(Of String)
        ' Kriteriji and Prosjeci pair by index: the scores read from N_EV{n}_{Kriteriji(k)}, such
        ' as N_EV3_01BODOVI or N_EV3_BODOVI, are averaged into Prosjeci(k).
        Dim Kriteriji() As String = {"01BODOVI", "02BODOVI", "03BODOVI", "04BODOVI", "05BODOVI", "BODOVI"}
        Dim Prosjeci() As String = {"N_PP1", "N_PP2", "N_PP3", "N_PP4", "N_PP5", "N_PPU"}
        Dim brEvaluatora As Integer = 0
        Dim Suma As Decimal = 0

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        For i As Integer = 0 To ids.Length - 1
            paramNames.Add("@ev" & i)
        Next

        strSQL = "SELECT dbo.tblEvaluacija.*, dbo.tblPartners.PartnerName AS Partner, dbo.tblProjects.ProjectShortName, "
        strSQL &= " dbo.tblEvaluacija.NAZIV AS Projekat, dbo.tblGradovi.GradNaziv AS Lokacija, " & vbCrLf
        ' These columns are in the query so that the loop below has somewhere to store the
        ' averages.
        strSQL &= " 0.00 AS N_PP1,0.00 AS N_PP2,0.00 AS N_PP3,0.00 AS N_PP4,0.00 AS N_PP5,0.00 AS N_PPU " & vbCrLf
        strSQL &= " FROM dbo.tblPartners INNER JOIN " & vbCrLf
        strSQL &= " dbo.tblEvaluacija ON dbo.tblPartners.PartnerID = dbo.tblEvaluacija.PartnerID INNER JOIN " & vbCrLf
        strSQL &= " dbo.tblProjects ON dbo.tblEvaluacija.ProjectID = dbo.tblProjects.ProjectID INNER JOIN " & vbCrLf
        strSQL &= " dbo.tblGradovi ON dbo.tblEvaluacija.LokacijaID = dbo.tblGradovi.GradID " & vbCrLf
        strSQL &= " WHERE dbo.tblEvaluacija.EvID IN (" & String.Join(", ", paramNames) & ") " & vbCrLf

        cmd = New SqlClient.SqlCommand(strSQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        For i As Integer = 0 To ids.Length - 1
            cmd.Parameters.AddWithValue(paramNames(i), Trim(ids(i)).Trim("'"c))
        Next
        Dim da As New SqlClient.SqlDataAdapter(cmd)
        da.Fill(dt)
        da.Dispose()

        For Each Red As DataRow In dt.Rows
            brEvaluatora = 0
            For ev As Integer = 1 To 7
                If NullToPrazno(Red("N_EV" & ev & "_IME")) <> "" Then brEvaluatora += 1
            Next
            ' Rows without a named evaluator keep 0.00.
            If brEvaluatora > 0 Then
                For k As Integer = 0 To Kriteriji.Length - 1
                    Suma = 0
                    For ev As Integer = 1 To 7
                        If NullToPrazno(Red("N_EV" & ev & "_IME")) <> "" Then
                            Suma += CDec(NullToNula(Red("N_EV" & ev & "_" & Kriteriji(k))))
                        End If
                    Next
                    ' Only evaluators with a name count, both in the sum and in the divisor. With
                    ' evaluators 1 and 3 named and 01BODOVI scores of 8 and 6, N_PP1 is 14 / 2 =
                    ' 7. A named evaluator whose score is DBNull still counts in the divisor, with
                    ' the score taken through NullToNula.
                    Red(Prosjeci(k)) = Suma / brEvaluatora
                Next
            End If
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
