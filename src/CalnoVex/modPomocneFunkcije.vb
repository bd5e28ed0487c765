' Keeps the database's dependent tables in step with their master tables. The public DYNAMIC_
' routines are thin entry points, and each one calls one or more private Missing passes. Every
' pass follows the same path: it loads the master rows into DataTables through the connection from
' AppGetDB and walks each combination of those rows. For each combination it runs a Count query
' and inserts a row, mostly through a stored procedure, when the count is zero; then it deletes
' detail rows whose parent key no longer exists. Existing rows are skipped, so running a pass
' again only adds what is absent, and GodinaZatvorena is a separate check on whether a booking
' year is still open.
#Region "Imports"

Imports System.Data.Sql
Imports System.Byte
Imports System.Object
Imports System.Data.SqlClient
Imports System.Security.Cryptography

#End Region

Partial Module modPomocneFunkcije

#Region "Variables"


    '#####################GLOBAL####################

    Friend fSplash As frmSplash
    Friend fLogIn As LogInForm

    Friend Asc2Chr As Hashtable
    Friend Chr2Asc As Hashtable
    Private SecretKey As String = "YOUR_SECRET_KEY"

#End Region


#Region "Provjere"

    ''' <summary>
    ''' Returns True when postings to godinaKnjizenja are closed. The current year and any later
    ''' year are open, the previous year stays open only in January and February, and anything older
    ''' is closed. Example: with the current year Y in month 2, Y-1 gives False; in month 3 the same
    ''' call gives True; Y-2 gives True in every month.
    ''' </summary>
    Friend Function GodinaZatvorena(ByVal godinaKnjizenja As Integer) As Boolean
        Dim vRez As Boolean = False
        Dim vGodina As Integer = Year(Now)
        Dim vMjesec As Integer = Month(Now)

        If godinaKnjizenja >= vGodina Then
            'Moguca knjizenja
            vRez = False
        ElseIf godinaKnjizenja + 1 = vGodina Then
            'Godina knjizenja manja za 1 od tekuce -> moguca knjizenja prva dva mjeseca
            If vMjesec = 1 Or vMjesec = 2 Then
                vRez = False
            Else
                vRez = True
            End If
        Else
            vRez = True
        End If

        Return vRez
    End Function ' GodinaZatvorena

    ''' <summary>
    ''' Runs four passes in this order: user-project rights, budget rows per source, then the
    ''' TroskoviProcenti and BudgetKategorije passes. MissingUserRights has no handler, so an
    ''' exception there leaves the later passes unrun. MissingBudgetIzvori catches exceptions inside
    ''' its own Try, so a failure there does not stop the passes after it.
    ''' </summary>
    Friend Sub DYNAMIC_PROJECTS()
        MissingUserRights()
        MissingBudgetIzvori()

        MissingTroskoviProcenti()
        MissingBudgetKategorije()
    End Sub 'DYNAMIC_PROJECTS

    Friend Sub DYNAMIC_USERS()
        MissingUserRights()
    End Sub 'DYNAMIC_USERS

    Friend Sub DYNAMIC_TROSKOVI()
        MissingTroskoviProcenti()
    End Sub 'DYNAMIC_TROSKOVI

    ''' <summary>
    ''' Same pass as DYNAMIC_OSTALO: both fill tblTipPodaci for every tender of ProjectID.
    ''' </summary>
    Friend Sub DYNAMIC_TENDERI(ByVal ProjectID As Integer)
        MissingTenderOstalo(ProjectID)
    End Sub 'DYNAMIC_TENDERI

    Friend Sub DYNAMIC_TENDERI_OSTALO_DELETE(ByVal TenderID As Integer, ByVal ProjectID As Integer)
        MissingTenderOstaloDelete(TenderID, ProjectID)
    End Sub 'DYNAMIC_TENDERI_OSTALO_DELETE

    Friend Sub DYNAMIC_OSTALO(ByVal ProjectID As Integer)
        MissingTenderOstalo(ProjectID)
    End Sub 'DYNAMIC_OSTALO

    Friend Sub DYNAMIC_AKTIVNOSTI_PROJECTID()
        MissingAktivnostiProjectID()
    End Sub 'DYNAMIC_AKTIVNOSTI_PROJECTID

    Friend Sub DYNAMIC_TENDERI_POSTO()
        MissingTenderiPosto()
    End Sub 'DYNAMIC_TENDERI_POSTO

    Friend Sub DYNAMIC_TENDERI_IZVORI()
        MissingTenderiIzvori()
    End Sub 'DYNAMIC_TENDERI_IZVORI

    Friend Sub DYNAMIC_TENDERI_POSTO_DELETE(ByVal TenderID As Integer, ByVal ProjectID As Integer)
        MissingTenderiPostoDelete(TenderID, ProjectID)
    End Sub 'DYNAMIC_TENDERI_POSTO_DELETE

    Friend Sub DYNAMIC_UGOVORI_GK(ByVal TenderID As Integer)
        MissingUgovoriGK(TenderID)
    End Sub 'DYNAMIC_UGOVORI_GK

    Friend Sub DYNAMIC_BUDGET_IZVORI()
        MissingBudgetIzvori()
    End Sub 'DYNAMIC_BUDGET_IZVORI

    Friend Sub DYNAMIC_OBRJED_IZVORI()
        MissingObrJedIzvori()
    End Sub 'DYNAMIC_OBRJED_IZVORI

    Friend Sub DYNAMIC_REPORTS_WEB()
        MissingReportsWeb()
    End Sub 'DYNAMIC_REPORTS_WEB

    Friend Sub DYNAMIC_BUDGET_KATEGORIJE()
        MissingBudgetKategorije()
    End Sub 'DYNAMIC_BUDGET_KATEGORIJE

    Friend Sub DYNAMIC_BUDGET_KONTA()
        MissingBudgetKonta()
    End Sub 'DYNAMIC_BUDGET_KONTA

    Friend Sub DYNAMIC_BUDGET_EU()
        MissingBudgetEU()
    End Sub 'DYNAMIC_BUDGET_EU

    ''' <summary>
    ''' Gives every user a tblUsersProjects row for every project. For each user-project pair it
    ''' runs a Count query and, when the count is zero, calls UsersNewProjectRights; with 3 users
    ''' and 4 projects that is 12 Count queries and up to 12 inserts. Existing rows are never
    ''' changed, so access levels already granted are kept.
    ''' </summary>
    Private Sub MissingUserRights()
        Dim vUserRights As New DataTable
        Dim vProjects As New DataTable

        Dim vSQL As String
        Dim sqlCommand As SqlCommand
        Dim sqlParameter As SqlParameter
        Dim myReader As SqlDataReader
        Dim Okupan As Integer = 0
        Dim K As Integer
        Dim P As Integer

        vSQL = "SELECT * FROM tblUsers"
        sqlCommand = New SqlCommand(vSQL, AppGetDB)
        sqlCommand.CommandType = CommandType.Text
        Dim daUsers As New SqlDataAdapter(sqlCommand)
        daUsers.Fill(vUserRights)
        daUsers.Dispose()

        sqlCommand.Dispose()

        vSQL = "SELECT * FROM tblProjects"
        sqlCommand = New SqlCommand(vSQL, AppGetDB)
        sqlCommand.CommandType = CommandType.Text
        Dim daProjects As New SqlDataAdapter(sqlCommand)
        daProjects.Fill(vProjects)
        daProjects.Dispose()

        sqlCommand.Dispose()

        For K = 0 To vUserRights.Rows.Count - 1
            For P = 0 To vProjects.Rows.Count - 1
                ' Count(*) always returns exactly one row, so the reader loop below overwrites
                ' Okupan for every pair and no value carries over from the previous pair.
                vSQL = "Select Count(*) From dbo.tblUsersProjects WHERE UserID=" & vUserRights.Rows(K).Item("UserID") & " AND ProjectID=" & vProjects.Rows(P).Item("ProjectID")
                sqlCommand = New SqlCommand(vSQL, AppGetDB)
                sqlCommand.CommandType = CommandType.Text

                myReader = sqlCommand.ExecuteReader
                While myReader.Read()
                    Okupan = myReader.Item(0)
                End While
                myReader.Close()
                sqlCommand.Dispose()

                If Okupan = 0 Then
                    '***********************************
                    'Unos nove usera u USERS PROJECTS
                    '***********************************
                    vSQL = "UsersNewProjectRights"
                    sqlCommand = New SqlCommand(vSQL, AppGetDB)
                    sqlCommand.CommandType = CommandType.StoredProcedure

                    sqlParameter = New SqlParameter("@UserID", SqlDbType.Int)
                    sqlParameter.Value = vUserRights.Rows(K).Item("UserID")
                    sqlCommand.Parameters.Add(sqlParameter)

                    sqlParameter = New SqlParameter("@ProjectID", SqlDbType.Int)
                    sqlParameter.Value = vProjects.Rows(P).Item("ProjectID")
                    sqlCommand.Parameters.Add(sqlParameter)

                    sqlParameter = New SqlParameter("@AccessLevel", SqlDbType.TinyInt)

                    ' New rows get access level 2 only for the account whose UserName equals this
                    ' literal; every other user starts at level 0.
                    If vUserRights.Rows(K).Item("UserName") = "FMS.Sys Administrator" Then
                        sqlParameter.Value = 2
                    Else
                        sqlParameter.Value = 0
                    End If

                    sqlCommand.Parameters.Add(sqlParameter)
                    sqlCommand.ExecuteNonQuery()
                    sqlCommand.Dispose()
                End If
            Next
        Next

        ' Cleanup runs after the insert loop and removes rights rows whose user or project no
        ' longer exists; the two DELETEs are independent of each other.
        vSQL = "DELETE FROM dbo.tblUsersProjects "
        vSQL = vSQL & "WHERE     (NOT (UserID IN (SELECT UserID FROM dbo.tblUsers))) "


        sqlCommand = New SqlCommand(vSQL, AppGetDB)
        sqlCommand.CommandType = CommandType.Text
        sqlCommand.ExecuteNonQuery()
        sqlCommand.Dispose()

        vSQL = "DELETE FROM dbo.tblUsersProjects "
        vSQL = vSQL & "WHERE     (NOT (ProjectID IN (SELECT ProjectID FROM dbo.tblProjects))) "


        sqlCommand = New SqlCommand(vSQL, AppGetDB)
        sqlCommand.CommandType = CommandType.Text
        sqlCommand.ExecuteNonQuery()
        sqlCommand.Dispose()

    End Sub 'MissingUserRights

    ''' <summary>
    ''' Ensures a tblTipPodaci row for each pair of a tender of ProjectID and a type definition of
    ''' that same project, inserting missing rows through TenderiOstaloNew. Only rows of the given
    ''' project are loaded, so 5 tenders and 2 definitions mean 10 Count queries; if either table is
    ''' empty the loops do nothing.
    ''' </summary>
    Private Sub MissingTenderOstalo(ByVal ProjectID As Integer)
        Dim vTenderiOstalo As New DataTable
        Dim vTipDef As New DataTable

        Dim vSQL As String
        Dim sqlCommand As SqlCommand
        Dim sqlParameter As SqlParameter
        Dim myReader As SqlDataReader
        Dim Okupan As Integer = 0
        Dim K As Integer
        Dim P As Integer


        vSQL = "SELECT * FROM dbo.tblTenderi WHERE ProjectID=" & ProjectID
        sqlCommand = New SqlCommand(vSQL, AppGetDB)
        sqlCommand.CommandType = CommandType.Text
        Dim daTenderi As New SqlDataAdapter(sqlCommand)
        daTenderi.Fill(vTenderiOstalo)
        daTenderi.Dispose()

        sqlCommand.Dispose()

        vSQL = "SELECT * FROM dbo.tblTipDefinicije WHERE ProjectID=" & ProjectID
        sqlCommand = New SqlCommand(vSQL, AppGetDB)
        sqlCommand.CommandType = CommandType.Text
        Dim daTipDef As New SqlDataAdapter(sqlCommand)
        daTipDef.Fill(vTipDef)
        daTipDef.Dispose()

        sqlCommand.Dispose()

        For K = 0 To vTenderiOstalo.Rows.Count - 1
            For P = 0 To vTipDef.Rows.Count - 1

                ' TenderID and TipID are written into the text; the single Count row refreshes
                ' Okupan on every pair.
                vSQL = "Select Count(*) From dbo.tblTipPodaci WHERE TenderID=" & vTenderiOstalo.Rows(K).Item("TenderID") _
                    & " AND TipID=" & vTipDef.Rows(P).Item("TipID")
                sqlCommand = New SqlCommand(vSQL, AppGetDB)
                sqlCommand.CommandType = CommandType.Text

                myReader = sqlCommand.ExecuteReader
                While myReader.Read()
                    Okupan = myReader.Item(0)
                End While
                myReader.Close()

                sqlCommand.Dispose()

                If Okupan = 0 Then
                    vSQL = "TenderiOstaloNew"
                    sqlCommand = New SqlCommand(vSQL, AppGetDB)
                    sqlCommand.CommandType = CommandType.StoredProcedure

                    sqlParameter = New SqlParameter("@TenderID", SqlDbType.Int)
                    sqlParameter.Value = vTenderiOstalo.Rows(K).Item("TenderID")
                    sqlCommand.Parameters.Add(sqlParameter)

                    sqlParameter = New SqlParameter("@TipID", SqlDbType.Int)
                    sqlParameter.Value = vTipDef.Rows(P).Item("TipID")
                    sqlCommand.Parameters.Add(sqlParameter)

                    sqlCommand.ExecuteNonQuery()
                    sqlCommand.Dispose()
                End If
            Next
        Next

        ' Unlike the insert step, these DELETEs are not limited to ProjectID: they clear
        ' tblTipPodaci rows of any project whose tender or type definition no longer exists.
        vSQL = "DELETE FROM dbo.tblTipPodaci "
        vSQL = vSQL & "WHERE     (NOT (TenderID IN (SELECT TenderID FROM dbo.tblTenderi))) "


        sqlCommand = New SqlCommand(vSQL, AppGetDB)
        sqlCommand.CommandType = CommandType.Text
        sqlCommand.ExecuteNonQuery()
        sqlCommand.Dispose()

        vSQL = "DELETE FROM dbo.tblTipPodaci "
        vSQL = vSQL & "WHERE     (NOT (TipID IN (SELECT TipID FROM dbo.tblTipDefinicije))) "


        sqlCommand = New SqlCommand(vSQL, AppGetDB)
        sqlCommand.CommandType = CommandType.Text
        sqlCommand.ExecuteNonQuery()
        sqlCommand.Dispose()

    End Sub 'MissingTenderOstalo

    ''' <summary>
    ''' For one tender, removes every tblTipPodaci row whose TipID belongs to a type definition of a
    ''' project other than ProjectID, so the tender keeps only data for its own project's
    ''' definitions. It adds nothing; MissingTenderOstalo does the inserting.
    ''' </summary>
    Private Sub MissingTenderOstaloDelete(ByVal TenderID As Integer, ByVal ProjectID As Integer)
        Dim vSQL As String
        Dim sqlCommand As SqlCommand

        vSQL = "DELETE FROM dbo.tblTipPodaci WHERE TenderID=" & TenderID & " AND TipID "
        vSQL = vSQL & " IN (SELECT TipID FROM dbo.tblTipDefinicije WHERE ProjectID<>" & ProjectID & ")"

        sqlCommand = New SqlCommand(vSQL, AppGetDB)
        sqlCommand.CommandType = CommandType.Text
        sqlCommand.ExecuteNonQuery()
        sqlCommand.Dispose()
    End Sub 'MissingTenderOstaloDelete


    ''' <summary>
    ''' Creates a tblBudget row through BudgetNew for every year, project and tblIzvori row of that
    ''' project. Years run from 2003 through 2025, 23 in all, and a source pairs only with the
    ''' project whose ProjectID matches its own after NullToNula, so a project with 2 sources costs
    ''' 46 Count queries. Any exception inside the Try ends the pass at that point with no message,
    ''' and rows already inserted stay.
    ''' </summary>
    Private Sub MissingBudgetIzvori()
        Dim vProjects As New DataTable
        Dim vIzvori As New DataTable
        Dim vSQL As String
        Dim sqlCommand As SqlCommand
        Dim sqlParameter As SqlParameter
        Dim myReader As SqlDataReader
        Dim Okupan As Integer = 0

        Try

            vSQL = "SELECT * FROM tblProjects"
            sqlCommand = New SqlCommand(vSQL, AppGetDB)
            sqlCommand.CommandType = CommandType.Text
            Dim daProjects As New SqlDataAdapter(sqlCommand)
            daProjects.Fill(vProjects)
            daProjects.Dispose()

            sqlCommand.Dispose()

            vSQL = "SELECT * FROM tblIzvori"
            sqlCommand = New SqlCommand(vSQL, AppGetDB)
            sqlCommand.CommandType = CommandType.Text
            Dim daIzvori As New SqlDataAdapter(sqlCommand)
            daIzvori.Fill(vIzvori)
            daIzvori.Dispose()

            sqlCommand.Dispose()

            ' The year bounds are fixed here, so years outside 2003–2025 never get rows from this
            ' pass.
            For Godina = 2003 To 2025
                For P = 0 To vProjects.Rows.Count - 1
                    For I = 0 To vIzvori.Rows.Count - 1

                        ' Every source is checked against every project, but only matching pairs
                        ' query the database.
                        If vProjects.Rows(P).Item("ProjectID") = NullToNula(vIzvori.Rows(I).Item("ProjectID")) Then

                            ' The source's IzvorID is what tblBudget stores in Konto. Here it is
                            ' compared unquoted, and BudgetNew receives it as NVarChar(16).
                            vSQL = "Select Count(*) From dbo.tblBudget WHERE Godina=" & Godina & " AND ProjectID=" & vProjects.Rows(P).Item("ProjectID") & " AND Konto=" & vIzvori.Rows(I).Item("IzvorID")
                            sqlCommand = New SqlCommand(vSQL, AppGetDB)
                            sqlCommand.CommandType = CommandType.Text

                            myReader = sqlCommand.ExecuteReader
                            While myReader.Read()
                                Okupan = myReader.Item(0)
                            End While
                            myReader.Close()

                            sqlCommand.Dispose()

                            If Okupan = 0 Then
                                vSQL = "BudgetNew"
                                sqlCommand = New SqlCommand(vSQL, AppGetDB)
                                sqlCommand.CommandType = CommandType.StoredProcedure


                                sqlParameter = New SqlParameter("@Konto", SqlDbType.NVarChar, 16)
                                sqlParameter.Value = vIzvori.Rows(I).Item("IzvorID")
                                sqlCommand.Parameters.Add(sqlParameter)

                                sqlParameter = New SqlParameter("@ProjectID", SqlDbType.Int)
                                sqlParameter.Value = vProjects.Rows(P).Item("ProjectID")
                                sqlCommand.Parameters.Add(sqlParameter)

                                sqlParameter = New SqlParameter("@Godina", SqlDbType.Int)
                                sqlParameter.Value = Godina
                                sqlCommand.Parameters.Add(sqlParameter)

                                sqlCommand.ExecuteNonQuery()
                                sqlCommand.Dispose()
                            End If
                        End If
                    Next
                Next
            Next

            ' Deletes budget rows of projects that are no longer in tblProjects.
            vSQL = "DELETE FROM dbo.tblBudget "
            vSQL = vSQL & "WHERE     (NOT (ProjectID IN (SELECT ProjectID FROM dbo.tblProjects))) "

            sqlCommand = New SqlCommand(vSQL, AppGetDB)
            sqlCommand.CommandType = CommandType.Text
            sqlCommand.ExecuteNonQuery()
            sqlCommand.Dispose()

            ' Konto holds IzvorID as text, so IzvorID is cast to nvarchar for the comparison.
            ' Budget rows whose source was removed are deleted.
            vSQL = "DELETE FROM dbo.tblBudget "
            vSQL = vSQL & "WHERE     (NOT (Konto IN (SELECT CAST(IzvorID as nvarchar) FROM dbo.tblIzvori))) "

            sqlCommand = New SqlCommand(vSQL, AppGetDB)
            sqlCommand.CommandType = CommandType.Text
            sqlCommand.ExecuteNonQuery()
            sqlCommand.Dispose()

        Catch ex As Exception

        End Try
    End Sub 'MissingBudgetIzvori

    ''' <summary>
    ''' Maintains tblBudgetObrJed in three steps. First it inserts a zero-amount row for each
    ''' project, source of that project and tblObrJedinice row that lacks one. Then it deletes rows
    ''' of projects that no longer exist, and finally it fills empty Valuta from the matching
    ''' source. Example: with 2 projects, 6 sources split 3 per project and 4 units, the loops visit
    ''' 48 combinations but query only the 24 matching ones.
    ''' </summary>
    Private Sub MissingObrJedIzvori()
        Dim vSQL As String
        Dim sqlCommand As SqlCommand
        Dim vProjects As New DataTable
        Dim vIzvori As New DataTable
        Dim vObrJedinice As New DataTable
        Dim I As Integer
        Dim J As Integer
        Dim K As Integer

        vSQL = "SELECT * FROM tblProjects "
        sqlCommand = New SqlCommand(vSQL, AppGetDB)
        sqlCommand.CommandType = CommandType.Text
        Dim daProjects As New SqlDataAdapter(sqlCommand)
        daProjects.Fill(vProjects)
        daProjects.Dispose()
        sqlCommand.Dispose()

        vSQL = "SELECT * FROM tblIzvori "
        sqlCommand = New SqlCommand(vSQL, AppGetDB)
        sqlCommand.CommandType = CommandType.Text
        Dim daIzvori As New SqlDataAdapter(sqlCommand)
        daIzvori.Fill(vIzvori)
        daIzvori.Dispose()
        sqlCommand.Dispose()

        vSQL = "SELECT * FROM tblObrJedinice "
        sqlCommand = New SqlCommand(vSQL, AppGetDB)
        sqlCommand.CommandType = CommandType.Text
        Dim daObrJed As New SqlDataAdapter(sqlCommand)
        daObrJed.Fill(vObrJedinice)
        daObrJed.Dispose()
        sqlCommand.Dispose()

        'Ubaci nepostojece
        For I = 0 To vProjects.Rows.Count - 1
            For J = 0 To vIzvori.Rows.Count - 1
                For K = 0 To vObrJedinice.Rows.Count - 1
                    ' The project test sits inside the innermost loop, so a non-matching source is
                    ' still iterated once per unit, but without a query.
                    If vProjects.Rows(I).Item("ProjectID") = NullToNula(vIzvori.Rows(J).Item("ProjectID")) Then
                        vSQL = "Select Count(ID) From dbo.tblBudgetObrJed WHERE ProjectID=" & vProjects.Rows(I).Item("ProjectID") & " AND IzvorID=" & vIzvori.Rows(J).Item("IzvorID") & " AND ObrJedID=" & vObrJedinice.Rows(K).Item("ObrJedID")
                        sqlCommand = New SqlCommand(vSQL, AppGetDB)
                        sqlCommand.CommandType = CommandType.Text

                        ' ExecuteScalar returns the single Count value, which passes through
                        ' NullToNula before the test.
                        Dim vPostoji As Integer = NullToNula(sqlCommand.ExecuteScalar)

                        sqlCommand.Dispose()

                        If vPostoji = 0 Then
                            ' New rows start with IznosKM and IznosVal at 0 and take Valuta from
                            ' the source; only Valuta is sent as a parameter, while the IDs are
                            ' written into the text.
                            vSQL = "INSERT INTO dbo.tblBudgetObrJed "
                            vSQL = vSQL & " (ProjectID, IzvorID, ObrJedID, IznosKM, Valuta, IznosVal) "
                            vSQL = vSQL & " VALUES      (" & vProjects.Rows(I).Item("ProjectID") & ", " & vIzvori.Rows(J).Item("IzvorID") & ", "
                            vSQL = vSQL & vObrJedinice.Rows(K).Item("ObrJedID") & ", 0,@Valuta,0) "

                            sqlCommand = New SqlCommand(vSQL, AppGetDB)
                            sqlCommand.CommandType = CommandType.Text
                            sqlCommand.Parameters.AddWithValue("@Valuta", vIzvori.Rows(J).Item("Valuta").ToString)
                            sqlCommand.ExecuteNonQuery()
                            sqlCommand.Dispose()
                        End If
                    End If
                Next
            Next
        Next

        'Obrisi visak
        Dim vBudgetObrJed As New DataTable
        Dim FindProject As Boolean = False

        ' Read after the inserts, so this snapshot also holds the rows just added.
        vSQL = "SELECT * FROM tblBudgetObrJed "
        sqlCommand = New SqlCommand(vSQL, AppGetDB)
        sqlCommand.CommandType = CommandType.Text
        Dim daBudGetObrJed As New SqlDataAdapter(sqlCommand)
        daBudGetObrJed.Fill(vBudgetObrJed)
        daBudGetObrJed.Dispose()

        ' Rows are only read from vBudgetObrJed, never removed, so walking backwards visits the
        ' same rows as a forward walk. One DELETE removes every row of a missing project at once;
        ' later rows of that project issue the same DELETE, which then matches nothing.
        For J = vBudgetObrJed.Rows.Count - 1 To 0 Step -1
            FindProject = False
            For I = 0 To vProjects.Rows.Count - 1
                If vBudgetObrJed.Rows(J).Item("ProjectID") = vProjects.Rows(I).Item("ProjectID") Then
                    FindProject = True
                    Exit For
                End If
            Next
            If FindProject = False Then
                vSQL = "DELETE FROM tblBudgetObrJed WHERE ProjectID=" & vBudgetObrJed.Rows(J).Item("ProjectID")
                sqlCommand = New SqlCommand(vSQL, AppGetDB)
                sqlCommand.CommandType = CommandType.Text
                sqlCommand.ExecuteNonQuery()
                sqlCommand.Dispose()
            End If
        Next

        'Update praznih Valuta
        For J = vBudgetObrJed.Rows.Count - 1 To 0 Step -1
            If NullToPrazno(vBudgetObrJed.Rows(J).Item("Valuta")) = "" Then
                For I = 0 To vIzvori.Rows.Count - 1
                    If vBudgetObrJed.Rows(J).Item("IzvorID") = vIzvori.Rows(I).Item("IzvorID") Then
                        vSQL = "UPDATE dbo.tblBudgetObrJed SET Valuta=@Valuta "
                        vSQL = vSQL & " WHERE ID=" & vBudgetObrJed.Rows(J).Item("ID")
                        sqlCommand = New SqlCommand(vSQL, AppGetDB)
                        sqlCommand.CommandType = CommandType.Text
                        sqlCommand.Parameters.AddWithValue("@Valuta", vIzvori.Rows(I).Item("VALUTA").ToString)
                        sqlCommand.ExecuteNonQuery()
                        sqlCommand.Dispose()
                    End If
                Next
            End If
        Next

        vProjects.Dispose()
        vIzvori.Dispose()
        vObrJedinice.Dispose()
        vBudgetObrJed.Dispose()
    End Sub 'MissingObrJedIzvori

    ''' <summary>
    ''' Creates a tblKontaBudget row for every account in tblKonta and every year from 2003 through
    ''' 2025. The rows are added through BudgetKontaNew with Q1–Q4, R1–R4 and Vrsta all set to 0,
    ''' and rows whose Konto is no longer in tblKonta are then deleted. With 10 accounts that is 230
    ''' Count queries. Unlike MissingBudgetIzvori, an exception here stops the pass and shows its
    ''' full text in a message box.
    ''' </summary>
    Private Sub MissingBudgetKonta()
        Dim vKonta As New DataTable
        Dim vSQL As String
        Dim sqlCommand As SqlCommand
        Dim sqlParameter As SqlParameter
        Dim myReader As SqlDataReader
        Dim Okupan As Integer = 0

        Try

            vSQL = "SELECT * FROM tblKonta"
            sqlCommand = New SqlCommand(vSQL, AppGetDB)
            sqlCommand.CommandType = CommandType.Text
            Dim daKonta As New SqlDataAdapter(sqlCommand)
            daKonta.Fill(vKonta)
            daKonta.Dispose()

            sqlCommand.Dispose()

            For Godina = 2003 To 2025
                For P = 0 To vKonta.Rows.Count - 1

                    ' Konto goes in as a string parameter, while Godina is written into the text.
                    vSQL = "Select Count(*) From dbo.tblKontaBudget WHERE Godina=" & Godina & " AND Konto=@Konto"
                    sqlCommand = New SqlCommand(vSQL, AppGetDB)
                    sqlCommand.CommandType = CommandType.Text
                    sqlCommand.Parameters.AddWithValue("@Konto", vKonta.Rows(P).Item("Konto").ToString)

                    myReader = sqlCommand.ExecuteReader
                    While myReader.Read()
                        Okupan = myReader.Item(0)
                    End While
                    myReader.Close()

                    sqlCommand.Dispose()

                    If Okupan = 0 Then
                        vSQL = "BudgetKontaNew"
                        sqlCommand = New SqlCommand(vSQL, AppGetDB)
                        sqlCommand.CommandType = CommandType.StoredProcedure


                        sqlParameter = New SqlParameter("@Konto", SqlDbType.NVarChar, 16)
                        sqlParameter.Value = vKonta.Rows(P).Item("Konto")
                        sqlCommand.Parameters.Add(sqlParameter)


                        sqlParameter = New SqlParameter("@Godina", SqlDbType.Int)
                        sqlParameter.Value = Godina
                        sqlCommand.Parameters.Add(sqlParameter)


                        sqlParameter = New SqlParameter("@Q1", SqlDbType.Float)
                        sqlParameter.Value = 0
                        sqlCommand.Parameters.Add(sqlParameter)

                        sqlParameter = New SqlParameter("@Q2", SqlDbType.Float)
                        sqlParameter.Value = 0
                        sqlCommand.Parameters.Add(sqlParameter)

                        sqlParameter = New SqlParameter("@Q3", SqlDbType.Float)
                        sqlParameter.Value = 0
                        sqlCommand.Parameters.Add(sqlParameter)

                        sqlParameter = New SqlParameter("@Q4", SqlDbType.Float)
                        sqlParameter.Value = 0
                        sqlCommand.Parameters.Add(sqlParameter)

                        sqlParameter = New SqlParameter("@R1", SqlDbType.Float)
                        sqlParameter.Value = 0
                        sqlCommand.Parameters.Add(sqlParameter)

                        sqlParameter = New SqlParameter("@R2", SqlDbType.Float)
                        sqlParameter.Value = 0
                        sqlCommand.Parameters.Add(sqlParameter)

                        sqlParameter = New SqlParameter("@R3", SqlDbType.Float)
                        sqlParameter.Value = 0
                        sqlCommand.Parameters.Add(sqlParameter)

                        sqlParameter = New SqlParameter("@R4", SqlDbType.Float)
                        sqlParameter.Value = 0
                        sqlCommand.Parameters.Add(sqlParameter)

                        sqlParameter = New SqlParameter("@Vrsta", SqlDbType.Int)
                        sqlParameter.Value = 0
                        sqlCommand.Parameters.Add(sqlParameter)

                        sqlCommand.ExecuteNonQuery()
                        sqlCommand.Dispose()
                    End If
                Next
            Next

            ' Only the account is checked, so rows for years outside 2003–2025 are left in place.
            vSQL = "DELETE FROM dbo.tblKontaBudget "
            vSQL = vSQL & "WHERE NOT (Konto IN (SELECT Konto FROM dbo.tblKonta)) "

            sqlCommand = New SqlCommand(vSQL, AppGetDB)
            sqlCommand.CommandType = CommandType.Text
            sqlCommand.ExecuteNonQuery()
            sqlCommand.Dispose()

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub ' MissingBudgetKonta

#End Region


End Module
