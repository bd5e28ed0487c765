' Periodic consistency routines that keep link and budget tables in line with their parent tables.
' The insert-style routines load the parent tables into DataTables, then for each qualifying
' combination of rows they count matching link rows and insert a default row when the count is
' zero, so a rerun adds nothing new. Most of them then delete link rows whose parent no longer
' exists, and some delete combinations that the project's PosebnoTroskovi value does not allow.
' Every statement runs separately on the connection from AppGetDB with no transaction, so a
' failure partway through leaves the earlier inserts and deletes in place. The order inside each
' routine matters because the delete passes remove rows that the insert loops add.
Imports System.Data.SqlClient 'rad sa bazom

Partial Module modPomocneFunkcije
    ''' <summary>
    ''' Adds a zero-amount tblBudgetEU row for each project, cost group and activity that share one
    ''' ProjectID. For example, project 7 with 2 cost groups and 3 activities gives 6 count queries
    ''' and up to 6 inserts with Iznos 0. Existing rows, whatever their Iznos, are never changed or
    ''' deleted here.
    ''' </summary>
    Private Sub MissingBudgetEU() 'periodic check
        Dim strSQL As String
        Dim sqlCmd As SqlCommand
        Dim dtProjekti As New DataTable
        Dim dtTroskoviGrupe As New DataTable
        Dim dtAktivnosti As New DataTable

        ' Only projects that own at least one row in tblTroskoviGrupe are loaded, so projects with
        ' no cost groups skip the inner loops entirely.
        strSQL = "SELECT * FROM tblProjects WHERE ProjectID IN (SELECT ProjectID FROM tblTroskoviGrupe) "
        sqlCmd = New SqlCommand(strSQL, AppGetDB)
        sqlCmd.CommandType = CommandType.Text
        Dim da1 As New SqlDataAdapter(sqlCmd)
        da1.Fill(dtProjekti)
        da1.Dispose()
        sqlCmd.Dispose()

        ' Groups with ProjectID 0 or below are left out, so groups with ProjectID -1 never get
        ' tblBudgetEU rows from this routine.
        strSQL = "SELECT * FROM tblTroskoviGrupe WHERE ProjectID>0"
        sqlCmd = New SqlCommand(strSQL, AppGetDB)
        sqlCmd.CommandType = CommandType.Text
        Dim da2 As New SqlDataAdapter(sqlCmd)
        da2.Fill(dtTroskoviGrupe)
        da2.Dispose()
        sqlCmd.Dispose()

        ' Activities are not filtered here; the ProjectID match inside the loop pairs them with
        ' their project.
        strSQL = "SELECT * FROM tblAktivnosti"
        sqlCmd = New SqlCommand(strSQL, AppGetDB)
        sqlCmd.CommandType = CommandType.Text
        Dim da3 As New SqlDataAdapter(sqlCmd)
        da3.Fill(dtAktivnosti)
        da3.Dispose()
        sqlCmd.Dispose()

        ' The triple loop visits every combination before testing ProjectID, so its cost is
        ' projects × groups × activities, but only matching triples reach the database.
        Dim i, j, h, k As Integer
        For i = 0 To dtProjekti.Rows.Count - 1
            For j = 0 To dtTroskoviGrupe.Rows.Count - 1
                For k = 0 To dtAktivnosti.Rows.Count - 1
                    ' The project's ProjectID must equal both the group's and the activity's, so
                    ' the group and the activity always belong to the same project.
                    If dtProjekti.Rows(i)("ProjectID") = dtTroskoviGrupe.Rows(j)("ProjectID") And _
                        dtProjekti.Rows(i)("ProjectID") = dtAktivnosti.Rows(k)("ProjectID") Then
                        strSQL = "Select Count(*) From dbo.tblBudgetEU WHERE ProjectID=@ProjectID" & _
                            " AND KatID=@KatID AND KompID=@KompID"
                        sqlCmd = New SqlCommand(strSQL, AppGetDB)
                        sqlCmd.CommandType = CommandType.Text
                        sqlCmd.Parameters.AddWithValue("@ProjectID", dtProjekti.Rows(i)("ProjectID"))
                        sqlCmd.Parameters.AddWithValue("@KatID", dtTroskoviGrupe.Rows(j)("TrosakGrupaID"))
                        sqlCmd.Parameters.AddWithValue("@KompID", dtAktivnosti.Rows(k)("AktivnostID"))
                        ' A count of zero is the only case that inserts, so a combination that
                        ' already has a row, even one with a non-zero amount, is left as it is.
                        h = NullToNula(sqlCmd.ExecuteScalar)
                        sqlCmd.Dispose()
                        If h = 0 Then
                            strSQL = "INSERT INTO dbo.tblBudgetEU "
                            strSQL += " (ProjectID, KatID, KompID, Iznos) "
                            strSQL = strSQL & " VALUES      (@ProjectID, @KatID, @KompID, 0) "
                            sqlCmd = New SqlCommand(strSQL, AppGetDB)
                            sqlCmd.CommandType = CommandType.Text
                            sqlCmd.Parameters.AddWithValue("@ProjectID", dtProjekti.Rows(i)("ProjectID"))
                            sqlCmd.Parameters.AddWithValue("@KatID", dtTroskoviGrupe.Rows(j)("TrosakGrupaID"))
                            sqlCmd.Parameters.AddWithValue("@KompID", dtAktivnosti.Rows(k)("AktivnostID"))
                            sqlCmd.ExecuteNonQuery()
                            sqlCmd.Dispose()
                        End If
                    End If
                Next
            Next
        Next
        dtProjekti.Dispose()
        dtTroskoviGrupe.Dispose()
        dtAktivnosti.Dispose()
    End Sub

    ''' <summary>
    ''' For every year from 2003 to 2025, project and cost group, it makes sure a
    ''' tblBudgetKategorije row exists by calling BudgetKategorijeNew. It then deletes orphans and
    ''' the combinations that the project's PosebnoTroskovi value excludes. With 2 projects and 5
    ''' groups that is 23 × 2 × 5 = 230 count queries before any deletes.
    ''' </summary>
    Private Sub MissingBudgetKategorije() 'periodic check
        Dim strSQL As String
        Dim sqlCmd As SqlCommand
        Dim sqlParameter As SqlParameter
        Dim dtTroskoviGrupe As New DataTable
        Dim dtProjekti As New DataTable
        Dim rdr As SqlDataReader
        Dim nValue As Integer = 0

        strSQL = "SELECT * FROM tblProjects"
        sqlCmd = New SqlCommand(strSQL, AppGetDB)
        sqlCmd.CommandType = CommandType.Text
        Dim da2 As New SqlDataAdapter(sqlCmd)
        da2.Fill(dtProjekti)
        da2.Dispose()
        sqlCmd.Dispose()

        strSQL = "SELECT * FROM tblTroskoviGrupe"
        sqlCmd = New SqlCommand(strSQL, AppGetDB)
        sqlCmd.CommandType = CommandType.Text
        Dim da3 As New SqlDataAdapter(sqlCmd)
        da3.Fill(dtTroskoviGrupe)
        da3.Dispose()
        sqlCmd.Dispose()


        Dim k, j, i As Integer
        ' Both bounds are inclusive, so the range covers 23 years.
        For k = 2003 To 2025
            For i = 0 To dtProjekti.Rows.Count - 1
                For j = 0 To dtTroskoviGrupe.Rows.Count - 1
                    strSQL = "Select Count(*) From dbo.tblBudgetKategorije WHERE Godina=@Godina AND ProjectID=@ProjectID" & _
                        " AND KategorijaID=@KategorijaID"
                    sqlCmd = New SqlCommand(strSQL, AppGetDB)
                    sqlCmd.CommandType = CommandType.Text
                    sqlCmd.Parameters.AddWithValue("@Godina", k)
                    sqlCmd.Parameters.AddWithValue("@ProjectID", dtProjekti.Rows(i)("ProjectID"))
                    sqlCmd.Parameters.AddWithValue("@KategorijaID", dtTroskoviGrupe.Rows(j)("TrosakGrupaID"))
                    ' Count(*) always returns exactly one row, so the loop assigns nValue once per
                    ' query and no value carries over from the previous combination.
                    rdr = sqlCmd.ExecuteReader
                    Do While rdr.Read
                        'Provjerava postoji li vec kategorija u nekoj od godina
                        nValue = rdr(0)
                    Loop
                    rdr.Close()
                    sqlCmd.Dispose()
                    ' Inserts here ignore which project a group belongs to. Every project gets
                    ' every group, and the last pass below prunes the combinations that are not
                    ' allowed.
                    If nValue = 0 Then
                        strSQL = "BudgetKategorijeNew"
                        sqlCmd = New SqlCommand(strSQL, AppGetDB)
                        sqlCmd.CommandType = CommandType.StoredProcedure
                        sqlParameter = New SqlParameter("@KategorijaID", SqlDbType.Int)
                        sqlParameter.Value = dtTroskoviGrupe.Rows(j)("TrosakGrupaID")
                        sqlCmd.Parameters.Add(sqlParameter)

                        sqlParameter = New SqlParameter("@ProjectID", SqlDbType.Int)
                        sqlParameter.Value = dtProjekti.Rows(i)("ProjectID")
                        sqlCmd.Parameters.Add(sqlParameter)

                        sqlParameter = New SqlParameter("@Godina", SqlDbType.Int)
                        sqlParameter.Value = k
                        sqlCmd.Parameters.Add(sqlParameter)

                        sqlCmd.ExecuteNonQuery()
                        sqlCmd.Dispose()
                    End If
                Next
            Next
        Next

        ' Removes rows whose project has been deleted. The insert loop only uses projects that
        ' exist now, so these rows can only come from earlier runs.
        strSQL = "DELETE FROM dbo.tblBudgetKategorije "
        strSQL += "WHERE     (NOT (ProjectID IN (SELECT ProjectID FROM dbo.tblProjects))) "
        sqlCmd = New SqlCommand(strSQL, AppGetDB)
        sqlCmd.CommandType = CommandType.Text
        sqlCmd.ExecuteNonQuery()
        sqlCmd.Dispose()

        ' The same orphan cleanup as above, applied to categories that are no longer in
        ' tblTroskoviGrupe.
        strSQL = "DELETE FROM dbo.tblBudgetKategorije "
        strSQL += "WHERE     (NOT (KategorijaID IN (SELECT TrosakGrupaID FROM dbo.tblTroskoviGrupe))) "
        sqlCmd = New SqlCommand(strSQL, AppGetDB)
        sqlCmd.CommandType = CommandType.Text
        sqlCmd.ExecuteNonQuery()
        sqlCmd.Dispose()

        For i = 0 To dtProjekti.Rows.Count - 1
            For j = 0 To dtTroskoviGrupe.Rows.Count - 1
                ' This pass must run after the insert loop above, which adds rows for every cost
                ' group with no check on group type. Here a project with PosebnoTroskovi 0 loses
                ' rows for non-shared groups and one with 1 loses rows for every group that is not
                ' its own, shared ones (ProjectID -1) included. Moved before the inserts, the removed
                ' rows would simply be added back.
                If dtProjekti.Rows(i)("PosebnoTroskovi") = 0 And dtTroskoviGrupe.Rows(j)("ProjectID") <> -1 Then
                    ' The delete has no Godina filter, so it removes all 23 yearly rows for this
                    ' project and group in one statement.
                    strSQL = "DELETE FROM dbo.tblBudgetKategorije "
                    strSQL = strSQL & "WHERE KategorijaID=@KategorijaID AND ProjectID=@ProjectID"
                    sqlCmd = New SqlCommand(strSQL, AppGetDB)
                    sqlCmd.CommandType = CommandType.Text
                    sqlCmd.Parameters.AddWithValue("@KategorijaID", dtTroskoviGrupe.Rows(j)("TrosakGrupaID"))
                    sqlCmd.Parameters.AddWithValue("@ProjectID", dtProjekti.Rows(i)("ProjectID"))
                    sqlCmd.ExecuteNonQuery()
                    sqlCmd.Dispose()
                ElseIf dtProjekti.Rows(i)("PosebnoTroskovi") = 1 And dtTroskoviGrupe.Rows(j)("ProjectID") <> dtProjekti.Rows(i)("ProjectID") Then
                    strSQL = "DELETE FROM dbo.tblBudgetKategorije "
                    strSQL = strSQL & "WHERE KategorijaID=@KategorijaID AND ProjectID=@ProjectID"
                    sqlCmd = New SqlCommand(strSQL, AppGetDB)
                    sqlCmd.CommandType = CommandType.Text
                    sqlCmd.Parameters.AddWithValue("@KategorijaID", dtTroskoviGrupe.Rows(j)("TrosakGrupaID"))
                    sqlCmd.Parameters.AddWithValue("@ProjectID", dtProjekti.Rows(i)("ProjectID"))
                    sqlCmd.ExecuteNonQuery()
                    sqlCmd.Dispose()
                End If
            Next
        Next
        dtProjekti.Dispose()
        dtTroskoviGrupe.Dispose()
    End Sub

    ''' <summary>
    ''' Gives projects a tblTroskoviProcenti row for each qualifying cost item by calling
    ''' TroskoviProcentiNew, with Posto 100 and a fixed date. A project with PosebnoTroskovi 0
    ''' qualifies for items whose group has ProjectID -1. A project with 1 qualifies for items from
    ''' its own groups. Unlike MissingBudgetKategorije, only qualifying pairs are inserted, and the
    ''' delete passes afterwards remove orphans and pairs that no longer fit.
    ''' </summary>
    Private Sub MissingTroskoviProcenti() 'periodic check
        Dim strSQL As String
        Dim sqlCmd As SqlCommand
        Dim sqlParameter As SqlParameter
        Dim dtTroskovi As New DataTable
        Dim dtProjekti As New DataTable
        Dim rdr As SqlDataReader
        Dim nValue As Integer = 0

        strSQL = "SELECT * FROM tblProjects"
        sqlCmd = New SqlCommand(strSQL, AppGetDB)
        sqlCmd.CommandType = CommandType.Text
        Dim da2 As New SqlDataAdapter(sqlCmd)
        da2.Fill(dtProjekti)
        da2.Dispose()
        sqlCmd.Dispose()

        ' The join adds the owning group's ProjectID to each cost item. Because it is an inner
        ' join, items whose group is missing do not appear in either loop.
        strSQL = "SELECT dbo.tblTroskovi.*, dbo.tblTroskoviGrupe.ProjectID "
        strSQL += "FROM dbo.tblTroskovi INNER JOIN "
        strSQL += " dbo.tblTroskoviGrupe ON dbo.tblTroskovi.TrosakGrupaID = dbo.tblTroskoviGrupe.TrosakGrupaID "
        sqlCmd = New SqlCommand(strSQL, AppGetDB)
        sqlCmd.CommandType = CommandType.Text
        Dim da3 As New SqlDataAdapter(sqlCmd)
        da3.Fill(dtTroskovi)
        da3.Dispose()
        sqlCmd.Dispose()

        Dim i, j As Integer
        For i = 0 To dtProjekti.Rows.Count - 1
            For j = 0 To dtTroskovi.Rows.Count - 1
                ' Example: for a project with PosebnoTroskovi 0, an item in a group with ProjectID
                ' -1 is checked, and an item in a group owned by project 5 is skipped.
                If dtProjekti.Rows(i)("PosebnoTroskovi") = 0 And dtTroskovi.Rows(j)("ProjectID") = -1 Then
                    strSQL = "Select Count(*) From dbo.tblTroskoviProcenti WHERE ProjectID=@ProjectID" & _
                        " AND TrosakID=@TrosakID"
                    sqlCmd = New SqlCommand(strSQL, AppGetDB)
                    sqlCmd.CommandType = CommandType.Text
                    sqlCmd.Parameters.AddWithValue("@ProjectID", dtProjekti.Rows(i)("ProjectID"))
                    sqlCmd.Parameters.AddWithValue("@TrosakID", dtTroskovi.Rows(j)("TrosakID"))
                    ' Count(*) returns a single row, so nValue holds the count for this pair only.
                    rdr = sqlCmd.ExecuteReader
                    Do While rdr.Read
                        nValue = rdr(0)
                    Loop
                    rdr.Close()
                    sqlCmd.Dispose()
                    If nValue = 0 Then
                        strSQL = "TroskoviProcentiNew"
                        sqlCmd = New SqlCommand(strSQL, AppGetDB)
                        sqlCmd.CommandType = CommandType.StoredProcedure

                        ' The procedure takes an output @ID. Its returned value is not read here.
                        sqlParameter = New SqlParameter("@ID", SqlDbType.Int)
                        sqlParameter.Direction = ParameterDirection.Output
                        sqlCmd.Parameters.Add(sqlParameter)

                        sqlParameter = New SqlParameter("@TrosakID", SqlDbType.Int)
                        sqlParameter.Value = dtTroskovi.Rows(j)("TrosakID")
                        sqlCmd.Parameters.Add(sqlParameter)

                        sqlParameter = New SqlParameter("@ProjectID", SqlDbType.Int)
                        sqlParameter.Value = dtProjekti.Rows(i)("ProjectID")
                        sqlCmd.Parameters.Add(sqlParameter)

                        sqlParameter = New SqlParameter("@Posto", SqlDbType.Float)
                        ' Every row inserted here starts at Posto 100 with the same date below. An
                        ' existing row keeps its own values because the count check skips it.
                        sqlParameter.Value = 100
                        sqlCmd.Parameters.Add(sqlParameter)

                        sqlParameter = New SqlParameter("@Datum", SqlDbType.SmallDateTime)
                        sqlParameter.Value = "1/1/2007"
                        sqlCmd.Parameters.Add(sqlParameter)
                        sqlCmd.ExecuteNonQuery()
                        sqlCmd.Dispose()
                    End If
                ElseIf dtProjekti.Rows(i)("PosebnoTroskovi") = 1 And dtTroskovi.Rows(j)("ProjectID") = dtProjekti.Rows(i)("ProjectID") Then
                    ' Same count-then-insert sequence as the first branch, applied here to items
                    ' from the project's own groups.
                    strSQL = "Select Count(*) From dbo.tblTroskoviProcenti WHERE ProjectID=@ProjectID" & _
                        " AND TrosakID=@TrosakID"
                    sqlCmd = New SqlCommand(strSQL, AppGetDB)
                    sqlCmd.CommandType = CommandType.Text
                    sqlCmd.Parameters.AddWithValue("@ProjectID", dtProjekti.Rows(i)("ProjectID"))
                    sqlCmd.Parameters.AddWithValue("@TrosakID", dtTroskovi.Rows(j)("TrosakID"))
                    rdr = sqlCmd.ExecuteReader
                    Do While rdr.Read
                        nValue = rdr(0)
                    Loop
                    rdr.Close()
                    sqlCmd.Dispose()
                    If nValue = 0 Then
                        strSQL = "TroskoviProcentiNew"
                        sqlCmd = New SqlCommand(strSQL, AppGetDB)
                        sqlCmd.CommandType = CommandType.StoredProcedure

                        sqlParameter = New SqlParameter("@ID", SqlDbType.Int)
                        sqlParameter.Direction = ParameterDirection.Output
                        sqlCmd.Parameters.Add(sqlParameter)

                        sqlParameter = New SqlParameter("@TrosakID", SqlDbType.Int)
                        sqlParameter.Value = dtTroskovi.Rows(j)("TrosakID")
                        sqlCmd.Parameters.Add(sqlParameter)

                        sqlParameter = New SqlParameter("@ProjectID", SqlDbType.Int)
                        sqlParameter.Value = dtProjekti.Rows(i)("ProjectID")
                        sqlCmd.Parameters.Add(sqlParameter)

                        sqlParameter = New SqlParameter("@Posto", SqlDbType.Float)
                        sqlParameter.Value = 100
                        sqlCmd.Parameters.Add(sqlParameter)

                        sqlParameter = New SqlParameter("@Datum", SqlDbType.SmallDateTime)
                        sqlParameter.Value = "1/1/2007"
                        sqlCmd.Parameters.Add(sqlParameter)
                        sqlCmd.ExecuteNonQuery()
                        sqlCmd.Dispose()
                    End If
                End If
            Next
        Next

        ' Removes percentage rows whose cost item has been deleted.
        strSQL = "DELETE FROM dbo.tblTroskoviProcenti "
        strSQL += "WHERE     (NOT (TrosakID IN (SELECT TrosakID FROM dbo.tblTroskovi))) "
        sqlCmd = New SqlCommand(strSQL, AppGetDB)
        sqlCmd.CommandType = CommandType.Text
        sqlCmd.ExecuteNonQuery()
        sqlCmd.Dispose()

        ' Removes percentage rows whose project has been deleted.
        strSQL = "DELETE FROM dbo.tblTroskoviProcenti "
        strSQL += "WHERE     (NOT (ProjectID IN (SELECT ProjectID FROM dbo.tblProjects))) "
        sqlCmd = New SqlCommand(strSQL, AppGetDB)
        sqlCmd.CommandType = CommandType.Text
        sqlCmd.ExecuteNonQuery()
        sqlCmd.Dispose()

        ' Removes pairs that no longer qualify, for example after a project's PosebnoTroskovi
        ' changes. PosebnoTroskovi 0 loses items from groups other than -1, and 1 loses items from
        ' -1 groups. Rows a project with 1 holds for another project's items are not matched by
        ' either branch.
        For i = 0 To dtProjekti.Rows.Count - 1
            For j = 0 To dtTroskovi.Rows.Count - 1
                If dtProjekti.Rows(i)("PosebnoTroskovi") = 0 And dtTroskovi.Rows(j)("ProjectID") <> -1 Then
                    strSQL = "DELETE FROM dbo.tblTroskoviProcenti "
                    strSQL = strSQL & "WHERE TrosakID=@TrosakID AND ProjectID=@ProjectID"
                    sqlCmd = New SqlCommand(strSQL, AppGetDB)
                    sqlCmd.CommandType = CommandType.Text
                    sqlCmd.Parameters.AddWithValue("@TrosakID", dtTroskovi.Rows(j)("TrosakID"))
                    sqlCmd.Parameters.AddWithValue("@ProjectID", dtProjekti.Rows(i)("ProjectID"))
                    sqlCmd.ExecuteNonQuery()
                    sqlCmd.Dispose()
                ElseIf dtProjekti.Rows(i)("PosebnoTroskovi") = 1 And dtTroskovi.Rows(j)("ProjectID") = -1 Then
                    strSQL = "DELETE FROM dbo.tblTroskoviProcenti "
                    strSQL = strSQL & "WHERE TrosakID=@TrosakID AND ProjectID=@ProjectID"
                    sqlCmd = New SqlCommand(strSQL, AppGetDB)
                    sqlCmd.CommandType = CommandType.Text
                    sqlCmd.Parameters.AddWithValue("@TrosakID", dtTroskovi.Rows(j)("TrosakID"))
                    sqlCmd.Parameters.AddWithValue("@ProjectID", dtProjekti.Rows(i)("ProjectID"))
                    sqlCmd.ExecuteNonQuery()
                    sqlCmd.Dispose()
                End If
            Next
        Next
        dtProjekti.Dispose()
        dtTroskovi.Dispose()
    End Sub


    ''' <summary>
    ''' Copies each sub-activity's ProjectID from its parent row in tblAktivnosti. The update has no
    ''' WHERE clause, so it rewrites every row. A sub-activity whose AktivnostID has no parent gets
    ''' NULL, because a scalar subquery that returns no rows yields NULL.
    ''' </summary>
    Private Sub MissingAktivnostiProjectID() 'periodic check
        Dim strSQL As String = ""
        strSQL = "UPDATE dbo.tblAktivnostiSub "
        strSQL += "SET ProjectID =(SELECT ProjectID FROM dbo.tblAktivnosti "
        strSQL += "WHERE dbo.tblAktivnosti.AktivnostID = dbo.tblAktivnostiSub.AktivnostID) "
        Dim sqlCmd As New SqlCommand(strSQL, AppGetDB) With {
            .CommandType = CommandType.Text
        }
        sqlCmd.ExecuteNonQuery()
        sqlCmd.Dispose()
    End Sub

    ''' <summary>
    ''' For each tender and each source (tblIzvori) with the same ProjectID, it makes sure a
    ''' tblTenderiPosto row exists by calling TenderiPostoNew with Posto 0. It then deletes rows
    ''' whose tender or source has been removed. The wait cursor is shown while this runs.
    ''' </summary>
    Private Sub MissingTenderiPosto() 'periodic check 
        Dim strSQL As String
        Dim sqlCmd As SqlCommand
        Dim sqlParameter As SqlParameter
        Dim dtTrosak As New DataTable
        Dim dtIzvori As New DataTable
        Cursor.Current = Cursors.WaitCursor
        strSQL = "SELECT * FROM dbo.tblTenderi"
        sqlCmd = New SqlCommand(strSQL, AppGetDB)
        sqlCmd.CommandType = CommandType.Text
        Dim da As New SqlDataAdapter(sqlCmd)
        da.Fill(dtTrosak)
        da.Dispose()
        sqlCmd.Dispose()

        strSQL = "SELECT * FROM dbo.tblIzvori"
        sqlCmd = New SqlCommand(strSQL, AppGetDB)
        sqlCmd.CommandType = CommandType.Text
        Dim da2 As New SqlDataAdapter(sqlCmd)
        da2.Fill(dtIzvori)
        da2.Dispose()
        sqlCmd.Dispose()

        Dim i As Integer
        Dim j As Integer
        Dim nValue As Integer = 0
        'Provjerava se postoji li vec kombinacija TenderID i IzvorID
        'Ako ne postoji dodaje se s postotkom 0
        For i = 0 To dtTrosak.Rows.Count - 1
            For j = 0 To dtIzvori.Rows.Count - 1
                ' The source's ProjectID is passed through NullToNula before the comparison, and
                ' the tender's is used as read. Example: 3 tenders and 5 sources give 15 tests,
                ' and only pairs sharing a ProjectID are queried.
                If dtTrosak.Rows(i)("ProjectID") = NullToNula(dtIzvori.Rows(j)("ProjectID")) Then
                    strSQL = "Select Count(*) From dbo.tblTenderiPosto WHERE TenderID=@TenderID" & _
                        " AND IzvorID=@IzvorID"
                    sqlCmd = New SqlCommand(strSQL, AppGetDB)
                    sqlCmd.CommandType = CommandType.Text
                    sqlCmd.Parameters.AddWithValue("@TenderID", dtTrosak.Rows(i)("TenderID"))
                    sqlCmd.Parameters.AddWithValue("@IzvorID", dtIzvori.Rows(j)("IzvorID"))
                    ' ExecuteScalar gets the single count value directly, where the routines above
                    ' use a reader for the same query shape.
                    nValue = NullToNula(sqlCmd.ExecuteScalar)
                    sqlCmd.Dispose()
                    If nValue = 0 Then
                        strSQL = "TenderiPostoNew"
                        sqlCmd = New SqlCommand(strSQL, AppGetDB)
                        sqlCmd.CommandType = CommandType.StoredProcedure

                        ' The procedure takes an output @ID. Its returned value is not read here.
                        sqlParameter = New SqlParameter("@ID", SqlDbType.Int)
                        sqlParameter.Direction = ParameterDirection.Output
                        sqlCmd.Parameters.Add(sqlParameter)

                        sqlParameter = New SqlParameter("@TenderID", SqlDbType.Int)
                        sqlParameter.Value = dtTrosak.Rows(i)("TenderID")
                        sqlCmd.Parameters.Add(sqlParameter)

                        sqlParameter = New SqlParameter("@IzvorID", SqlDbType.Int)
                        sqlParameter.Value = dtIzvori.Rows(j)("IzvorID")
                        sqlCmd.Parameters.Add(sqlParameter)

                        sqlParameter = New SqlParameter("@Posto", SqlDbType.Float)
                        sqlParameter.Value = 0
                        sqlCmd.Parameters.Add(sqlParameter)
                        sqlCmd.ExecuteNonQuery()
                        sqlCmd.Dispose()
                    End If
                End If
            Next
        Next

        ' Only orphans are deleted here. Rows left after a tender moves to a different project are
        ' removed per tender by MissingTenderiPostoDelete.
        strSQL = "DELETE FROM dbo.tblTenderiPosto "
        strSQL += "WHERE (NOT (TenderID IN (SELECT TenderID FROM dbo.tblTenderi))) "
        sqlCmd = New SqlCommand(strSQL, AppGetDB)
        sqlCmd.CommandType = CommandType.Text
        sqlCmd.ExecuteNonQuery()
        sqlCmd.Dispose()

        ' Rows for sources that have been deleted go the same way.
        strSQL = "DELETE FROM dbo.tblTenderiPosto "
        strSQL += "WHERE (NOT (IzvorID IN (SELECT IzvorID FROM dbo.tblIzvori))) "
        sqlCmd = New SqlCommand(strSQL, AppGetDB)
        sqlCmd.CommandType = CommandType.Text
        sqlCmd.ExecuteNonQuery()
        sqlCmd.Dispose()
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub MissingTenderiPostoDelete(ByVal TenderID As Integer, ByVal ProjectID As Integer)
        Dim strSQL As String = "DELETE FROM dbo.tblTenderiPosto WHERE TenderID=@TenderID AND IzvorID "
        strSQL += " IN (SELECT IzvorID FROM dbo.tblIzvori WHERE ProjectID<>@ProjectID)"
        Dim sqlCmd As New SqlCommand(strSQL, AppGetDB) With {
            .CommandType = CommandType.Text
        }
        sqlCmd.Parameters.AddWithValue("@TenderID", TenderID)
        sqlCmd.Parameters.AddWithValue("@ProjectID", ProjectID)
        sqlCmd.ExecuteNonQuery()
        sqlCmd.Dispose()
    End Sub

    ''' <summary>
    ''' Sets each tender's tmpIzvor to the IzvorID of its tblTenderiPosto row with the highest
    ''' non-zero Plan, or to 0 when there is none. Example: Plans 0, 40 and 60 on sources 2, 3 and 4
    ''' give tmpIzvor 4. Negative Plans pass the &lt;&gt; 0 test, so a tender whose only non-zero
    ''' Plan is -5 gets that source.
    ''' </summary>
    Private Sub MissingTenderiIzvori()
        Dim strSQL As String = "UPDATE dbo.tblTenderi "
        strSQL += " SET tmpIzvor = ISNULL "
        strSQL += " ((SELECT TOP 1 IzvorID "
        strSQL += " FROM dbo.tblTenderiPosto "
        ' Plan is a reserved word in T-SQL, so it needs the brackets. When two rows share the top
        ' Plan, TOP 1 with ORDER BY may return either one.
        strSQL += " WHERE [Plan] <> 0 AND dbo.tblTenderiPosto.TenderID = dbo.tblTenderi.TenderID ORDER BY [Plan] DESC), 0) "
        Dim sqlCmd As New SqlCommand(strSQL, AppGetDB) With {
            .CommandType = CommandType.Text
        }
        sqlCmd.ExecuteNonQuery()
        sqlCmd.Dispose()
    End Sub

End Module
