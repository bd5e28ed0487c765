' Builds report data for this options form and hands it to OpenReport as a DataSet. There are two
' kinds of output: a daily list of signed tenders with nothing paid, and five Place reports
' fetched through stored procedures. Daily_D runs one parameterized query, then rewrites each
' row's status text, and the partner column when rb2 is checked, before opening the report. The
' ledger helpers sum POTRAZUJE from tblGkMaster joined to tblKonta for one tender: invoiced uses
' account type 2, paid uses types 3 or 4 with TRANS 5, and each can be limited by a cutoff date.
' Place picks the procedure and report from the checked radio button and reads its inputs from the
' PlaceFBIH or PlaceRS list, depending on MojaFirma.Lokalizacija.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPivotGrid

Partial Public Class OptionsForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the daily report rows for the selected project and current user, converts each row's
    ''' status code into display text, and opens "DailyReport" with report ID 1, or 2 when rb2 is
    ''' checked.
    ''' </summary>
    Private Sub Daily_D()
        Dim strSQL As String = ""
        Dim DB As SqlCommand
        Dim DS As New DataSet
        Dim DT As New DataTable
        Dim NewRow As DataRow
        Dim Prm As SqlParameter
        Dim Tim1 As Integer
        Dim Naziv As String = ""
        Dim Vr As Double = 0
        Dim RepID As Integer = 1
        Dim i As Integer
        Dim Tekst As String = ""

        Cursor.Current = Cursors.WaitCursor
        ' The column aliased ProjectShortName carries TMPCurrentStatus cast to text so the loop
        ' below can overwrite it with a caption. NazivEng holds the English or local name
        ' depending on @Jezik. UGOVORENO is the contract amount plus the annex amount.
        strSQL = "SELECT     dbo.tblProjects.ProjectShortName AS SUPER, CAST(dbo.tblTenderi.TMPCurrentStatus AS nvarchar) AS ProjectShortName, dbo.tblTenderi.WBCode,  " & vbCrLf
        strSQL += "                      CASE WHEN @Jezik = 'English' THEN dbo.tblTenderi.NazivEng ELSE dbo.tblTenderi.NazivLoc END AS NazivEng, ISNULL(dbo.tblTenderi.SignedOn,  " & vbCrLf
        strSQL += "                      N'') AS SignedOn, dbo.tblPartners.PartnerName AS DETAIL, dbo.tblTenderi.Ugovoreno + dbo.tblTenderi.Aneks AS UGOVORENO,  " & vbCrLf
        strSQL += "                      ISNULL(Tenderi_Fakture_fn.FAKTURIRANO, 0) AS FAKTURIRANO, ISNULL(Tenderi_Placanja_fn.PLACENO, 0) AS PLACENO, dbo.tblTenderi.Received,  " & vbCrLf
        strSQL += "                      dbo.tblTenderi.NODate, dbo.tblTenderi.Archive, dbo.tblTenderi.Completed, dbo.tblTenderi.TMPCurrentStatus " & vbCrLf
        strSQL += " FROM dbo.tblTenderi INNER JOIN " & vbCrLf
        strSQL += " dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID INNER JOIN " & vbCrLf
        strSQL += " dbo.ProjectsFilter_fn(@UserID) ProjectsFilter_fn ON dbo.tblProjects.ProjectID = ProjectsFilter_fn.ProjectID LEFT OUTER JOIN " & vbCrLf
        strSQL += " dbo.tblPartners ON dbo.tblTenderi.PartnerID = dbo.tblPartners.PartnerID LEFT OUTER JOIN " & vbCrLf
        strSQL += " dbo.Tenderi_Placanja_fn() Tenderi_Placanja_fn ON dbo.tblTenderi.TenderID = Tenderi_Placanja_fn.UgovorID LEFT OUTER JOIN " & vbCrLf
        strSQL += " dbo.Tenderi_Fakture_fn() Tenderi_Fakture_fn ON dbo.tblTenderi.TenderID = Tenderi_Fakture_fn.UgovorID " & vbCrLf
        ' Rows with a null or empty SignedOn are dropped. The project is matched with LIKE on its
        ' text form, so the ID value acts as a pattern. Rows with any paid amount are also
        ' excluded.
        strSQL += " WHERE (ISNULL(dbo.tblTenderi.SignedOn, N'') <> N'') AND (CAST(dbo.tblTenderi.ProjectID AS nvarchar)  " & vbCrLf
        strSQL += " LIKE @ProjectID) AND (ISNULL(Tenderi_Placanja_fn.PLACENO, 0)=0) " & vbCrLf

        DB = New SqlCommand(strSQL, AppGetDB)
        DB.CommandType = CommandType.Text

        ' The project ID is sent as nvarchar(16) because the query compares it to the text form of
        ' ProjectID.
        Prm = New SqlParameter("@ProjectID", SqlDbType.NVarChar, 16)
        Prm.Value = Me.cboProject.SelectedItem.ID
        DB.Parameters.Add(Prm)

        Prm = New SqlParameter("@Jezik", SqlDbType.NVarChar, 16)
        Prm.Value = CurrentUser.Language
        DB.Parameters.Add(Prm)

        Prm = New SqlParameter("@UserID", SqlDbType.Int)
        ' Passed to ProjectsFilter_fn, whose INNER JOIN keeps only projects that function returns
        ' for this user.
        Prm.Value = gUserID
        DB.Parameters.Add(Prm)

        Dim DA As SqlDataAdapter
        DA = New SqlDataAdapter(DB)
        DA.Fill(DT)
        DA.Dispose()

        'napravi mi string
        For Tim1 = 0 To DT.Rows.Count - 1
            Tekst = ""
            ' Only codes 162, 163, 164, 165 and 750 produce text: the LoadRes result for the code,
            ' a space, then the short date from the matching column. For example, code "164"
            ' yields that text followed by SignedOn's date. Any other code leaves Tekst empty. The
            ' chosen date column must hold a value, because CType cannot turn DBNull into Date.
            Select Case DT.Rows(Tim1)("ProjectShortName")
                Case "162"
                    Tekst = LoadRes(CType(DT.Rows(Tim1)("ProjectShortName"), String), -1) & " " & FormatDateTime(CType(DT.Rows(Tim1)("Received"), Date), DateFormat.ShortDate)
                Case "163"
                    Tekst = LoadRes(CType(DT.Rows(Tim1)("ProjectShortName"), String), -1) & " " & FormatDateTime(CType(DT.Rows(Tim1)("NoDate"), Date), DateFormat.ShortDate)
                Case "164"
                    Tekst = LoadRes(CType(DT.Rows(Tim1)("ProjectShortName"), String), -1) & " " & FormatDateTime(CType(DT.Rows(Tim1)("SignedOn"), Date), DateFormat.ShortDate)
                Case "165"
                    Tekst = LoadRes(CType(DT.Rows(Tim1)("ProjectShortName"), String), -1) & " " & FormatDateTime(CType(DT.Rows(Tim1)("Archive"), Date), DateFormat.ShortDate)
                Case "750"
                    Tekst = LoadRes(CType(DT.Rows(Tim1)("ProjectShortName"), String), -1) & " " & FormatDateTime(CType(DT.Rows(Tim1)("Completed"), Date), DateFormat.ShortDate)
            End Select
            ' Replaces the code with the caption in place, so the report shows the text. The raw
            ' code is still in TMPCurrentStatus.
            DT.Rows(Tim1)("ProjectShortName") = Tekst

            ' With rb2, DETAIL no longer shows the partner name but the paid share of the contract
            ' in percent. For example, PLACENO 500 and UGOVORENO 2000 give 25, shown as "25.00".
            If (Me.rb2.Checked) Then
                RepID = 2
                ' A zero contract total gives 0 instead of dividing by zero.
                If (CDbl(DT.Rows(Tim1).Item("UGOVORENO"))) <> 0 Then
                    Vr = (DT.Rows(Tim1).Item("PLACENO") / DT.Rows(Tim1).Item("UGOVORENO")) * 100
                Else
                    Vr = 0
                End If
                DT.Rows(Tim1)("DETAIL") = FormatNumber(Vr, 2)
            End If

        Next Tim1
        ' DT is added to DS here because OpenReport receives a DataSet, not a table.
        DS.Tables.Add(DT)

        OpenReport("DailyReport", DS, RepID, Me.cboProject.Text, "", "", "", "", "", "", "", "", "")

        ' The table and set are disposed only after OpenReport returns.
        DT.Dispose()
        DS.Dispose()
    End Sub

    ''' <summary>
    ''' Returns the total POTRAZUJE booked against this tender on accounts whose KontoTypeID is 2,
    ''' with no date limit.
    ''' </summary>
    Private Function GetFakturirano(ByVal TenderID As Integer) As Double
        Dim gVr As Double = 0
        Dim strSQL As String = ""
        Dim DB As SqlCommand
        Dim Reader As SqlDataReader
        Dim Prm As SqlParameter

        ' SUM yields NULL when no ledger row matches, so the scalar passes through NullToNula
        ' before it is returned as Double.
        strSQL = "SELECT SUM(dbo.tblGkMaster.POTRAZUJE) "
        strSQL += " FROM dbo.tblGkMaster INNER JOIN "
        strSQL += " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        strSQL += " WHERE (dbo.tblGkMaster.UgovorID = @TenderID) AND (dbo.tblKonta.KontoTypeID = 2) "

        DB = New SqlCommand(strSQL, AppGetDB)
        DB.CommandType = CommandType.Text

        Prm = New SqlParameter("@TenderID", SqlDbType.Int)
        Prm.Value = TenderID
        DB.Parameters.Add(Prm)

        gVr = NullToNula(DB.ExecuteScalar)
        DB.Dispose()
        Return gVr
    End Function

    ''' <summary>
    ''' Same total as GetFakturirano, but counts only entries dated on or before Datum.
    ''' </summary>
    Private Function GetFakturiranoDatum(ByVal TenderID As Integer, ByVal Datum As Date) As Double
        Dim gVr As Double = 0
        Dim strSQL As String = ""
        Dim DB As SqlCommand
        Dim Reader As SqlDataReader
        Dim Prm As SqlParameter
        Dim TT As Boolean = False

        ' When the firm's short name is "BRITENEX", the cutoff compares DatNalog instead of DatDok.
        ' GetPlacenoDatum repeats this rule, so keep both in step.
        If (MojaFirma.ShortName.Trim = "BRITENEX") Then
            TT = True
        End If

        strSQL = "SELECT SUM(dbo.tblGkMaster.POTRAZUJE) "
        strSQL += " FROM dbo.tblGkMaster INNER JOIN "
        strSQL += " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        strSQL += " WHERE (dbo.tblGkMaster.UgovorID = @TenderID) AND (dbo.tblKonta.KontoTypeID = 2) "
        ' The cutoff is inclusive, so entries dated exactly on Datum are counted.
        If (TT = False) Then
            strSQL += " AND (dbo.tblGkMaster.DatDok<=@Datum) "
        Else
            strSQL += " AND (dbo.tblGkMaster.DatNalog<=@Datum) "
        End If
        DB = New SqlCommand(strSQL, AppGetDB)
        DB.CommandType = CommandType.Text

        ' SmallDateTime covers only 1900 through 2079 at minute precision, so Datum must lie in
        ' that range.
        Prm = New SqlParameter("@Datum", SqlDbType.SmallDateTime)
        Prm.Value = Datum
        DB.Parameters.Add(Prm)

        Prm = New SqlParameter("@TenderID", SqlDbType.Int)
        Prm.Value = TenderID
        DB.Parameters.Add(Prm)

        gVr = NullToNula(DB.ExecuteScalar)
        DB.Dispose()
        Return gVr
    End Function

    ''' <summary>
    ''' Returns the total POTRAZUJE for this tender on account types 3 or 4, counting only entries
    ''' whose TRANS is 5.
    ''' </summary>
    Private Function GetPlaceno(ByVal TenderID As Integer) As Double
        Dim gVr As Double = 0
        Dim strSQL As String = ""
        Dim DB As SqlCommand
        Dim Reader As SqlDataReader
        Dim Prm As SqlParameter

        strSQL = "SELECT SUM(dbo.tblGkMaster.POTRAZUJE) "
        strSQL += " FROM dbo.tblGkMaster INNER JOIN "
        strSQL += " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        ' The two account types are wrapped in parentheses so the tender and TRANS conditions
        ' apply to both of them.
        strSQL += " WHERE (dbo.tblGkMaster.UgovorID = @TenderID) AND (dbo.tblKonta.KontoTypeID = 3 OR dbo.tblKonta.KontoTypeID = 4) "
        strSQL += " AND (dbo.tblGkMaster.TRANS=5) "
        DB = New SqlCommand(strSQL, AppGetDB)
        DB.CommandType = CommandType.Text

        Prm = New SqlParameter("@TenderID", SqlDbType.Int)
        Prm.Value = TenderID
        DB.Parameters.Add(Prm)

        gVr = NullToNula(DB.ExecuteScalar)
        DB.Dispose()
        Return gVr
    End Function


    ''' <summary>
    ''' Paid total up to and including Datum, with the same "BRITENEX" date-column rule as
    ''' GetFakturiranoDatum.
    ''' </summary>
    Private Function GetPlacenoDatum(ByVal TenderID As Integer, ByVal Datum As Date) As Double
        Dim gVr As Double = 0
        Dim strSQL As String = ""
        Dim DB As SqlCommand
        Dim Reader As SqlDataReader
        Dim Prm As SqlParameter
        Dim TT As Boolean = False

        ' Trim makes the name check ignore surrounding spaces, and the comparison is otherwise
        ' exact and case-sensitive.
        If (MojaFirma.ShortName.Trim = "BRITENEX") Then
            TT = True
        End If

        strSQL = "SELECT SUM(dbo.tblGkMaster.POTRAZUJE) "
        strSQL += " FROM dbo.tblGkMaster INNER JOIN "
        strSQL += " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        strSQL += " WHERE (dbo.tblGkMaster.UgovorID = @TenderID) AND (dbo.tblKonta.KontoTypeID = 3 OR dbo.tblKonta.KontoTypeID = 4) "
        strSQL += " AND (dbo.tblGkMaster.TRANS=5) "
        ' This adds the date limit on top of the same filters GetPlaceno uses, so the two totals
        ' differ only by that cutoff.
        If (TT = False) Then
            strSQL += " AND (dbo.tblGkMaster.DatDok<=@Datum) "
        Else
            strSQL += " AND (dbo.tblGkMaster.DatNalog<=@Datum) "
        End If

        DB = New SqlCommand(strSQL, AppGetDB)
        DB.CommandType = CommandType.Text

        Prm = New SqlParameter("@Datum", SqlDbType.SmallDateTime)
        Prm.Value = Datum
        DB.Parameters.Add(Prm)

        Prm = New SqlParameter("@TenderID", SqlDbType.Int)
        Prm.Value = TenderID
        DB.Parameters.Add(Prm)

        gVr = NullToNula(DB.ExecuteScalar)
        DB.Dispose()
        Return gVr
    End Function

    ''' <summary>
    ''' Looks up IzvorNazivLoc for one IzvorID and returns it as a string.
    ''' </summary>
    Private Function GetIzvorName(ByVal IzvorID As Integer) As String
        Dim Naziv As String = ""
        Dim strSQL As String = ""
        Dim DB As SqlCommand
        Dim Reader As SqlDataReader
        Dim Prm As SqlParameter

        strSQL = "SELECT IzvorNazivLoc FROM  dbo.tblIzvori WHERE IzvorID=@IzvorID"
        DB = New SqlCommand(strSQL, AppGetDB)
        DB.CommandType = CommandType.Text

        Prm = New SqlParameter("@IzvorID", SqlDbType.Int)
        Prm.Value = IzvorID
        DB.Parameters.Add(Prm)

        ' ExecuteScalar gives Nothing when no row matches and DBNull when the column is null, and
        ' both go through NullToPrazno.
        Naziv = NullToPrazno(DB.ExecuteScalar)
        DB.Dispose()
        Return Naziv
    End Function


    ''' <summary>
    ''' Fills a DataSet from the stored procedure chosen by the checked radio button and opens the
    ''' matching report. The ID and caption come from the selected row of PlaceFBIH.LB when
    ''' Lokalizacija is 1, otherwise from PlaceRS.LB.
    ''' </summary>
    Private Sub Place()

        Dim strSQL As String = ""
        Dim DB As SqlCommand
        Dim DS As New DataSet
        Dim DT As New DataTable
        Dim NewRow As DataRow
        Dim Prm As SqlParameter
        Dim Vr As Double
        Dim RepID As String
        Dim Tim1 As Integer
        Dim a As Integer = 0
        Dim SPNaziv As String
        Dim Parm As String = ""
        Dim Odgovor As Double = 0

        Cursor.Current = Cursors.WaitCursor

        RepID = Me.cboProject.SelectedItem.ID

        ' The branches are tested in order from rb1 to rb5, and the first checked one runs. If
        ' none is checked, no query runs and only DS is disposed.
        If (rb1.Checked = True) Then 'Collect report
            SPNaziv = "PlaceFBIH_Zbirni"

            If (MojaFirma.Lokalizacija = 1) Then 'FBIH
                ' The caption joins sub-items 1, 3 and 4 as "A - B (C)". For example, "A", "B" and
                ' "C" give "A - B (C)". It is passed to OpenReport next to the project text.
                Parm = PlaceFBIH.LB.SelectedItems(0).SubItems(1).Text & " - " & PlaceFBIH.LB.SelectedItems(0).SubItems(3).Text & " (" & _
                           PlaceFBIH.LB.SelectedItems(0).SubItems(4).Text & ")"
            Else
                Parm = PlaceRS.LB.SelectedItems(0).SubItems(1).Text & " - " & PlaceRS.LB.SelectedItems(0).SubItems(3).Text & " (" & _
                           PlaceRS.LB.SelectedItems(0).SubItems(4).Text & ")"
            End If

            DB = New SqlCommand(SPNaziv, AppGetDB)
            DB.CommandType = CommandType.StoredProcedure

            ' @PLZID is typed Int but receives the text of the selected item's first column. That
            ' text must convert to an integer when the command runs.
            Prm = New SqlParameter("@PLZID", SqlDbType.Int)
            If (MojaFirma.Lokalizacija = 1) Then 'FBIH
                ' SelectedItems(0) needs at least one selected row in the list. With no selection,
                ' reading it throws before any query runs.
                Prm.Value = PlaceFBIH.LB.SelectedItems(0).Text
            Else
                Prm.Value = PlaceRS.LB.SelectedItems(0).Text
            End If
            DB.Parameters.Add(Prm)

            Dim DA As SqlDataAdapter
            DA = New SqlDataAdapter(DB)
            DA.Fill(DS)
            DA.Dispose()

            ' The procedure name is passed again as OpenReport's third argument, where Daily_D
            ' passes a numeric report ID.
            OpenReport("PlaceFBIH_Zbirni", DS, SPNaziv, Me.cboProject.Text, Parm, "", "", "", "", "", "", "", "")
        ElseIf (rb2.Checked = True) Then    'Pojedinacni obracuni
            ' rb2 and rb4 run the same procedure and differ only in the report they open.
            SPNaziv = "PlaceFBIH_Pojedinacni"

            If (MojaFirma.Lokalizacija = 1) Then 'FBIH
                Parm = PlaceFBIH.LB.SelectedItems(0).SubItems(1).Text & " - " & PlaceFBIH.LB.SelectedItems(0).SubItems(3).Text & " (" & _
                           PlaceFBIH.LB.SelectedItems(0).SubItems(4).Text & ")"
            Else
                Parm = PlaceRS.LB.SelectedItems(0).SubItems(1).Text & " - " & PlaceRS.LB.SelectedItems(0).SubItems(3).Text & " (" & _
                           PlaceRS.LB.SelectedItems(0).SubItems(4).Text & ")"
            End If

            DB = New SqlCommand(SPNaziv, AppGetDB)
            DB.CommandType = CommandType.StoredProcedure

            Prm = New SqlParameter("@PLZID", SqlDbType.Int)
            If (MojaFirma.Lokalizacija = 1) Then 'FBIH
                Prm.Value = PlaceFBIH.LB.SelectedItems(0).Text
            Else
                Prm.Value = PlaceRS.LB.SelectedItems(0).Text
            End If
            DB.Parameters.Add(Prm)

            Dim DA As SqlDataAdapter
            DA = New SqlDataAdapter(DB)
            DA.Fill(DS)
            DA.Dispose()

            OpenReport("PlaceFBIH_Pojedinacni", DS, SPNaziv, Me.cboProject.Text, Parm, "", "", "", "", "", "", "", "")
        ElseIf (rb3.Checked = True) Then 'Specification
            ' The specification branch is the only one that changes the stored procedure by
            ' localization. FBIH reuses PlaceFBIH_Zbirni with a specification report, while RS
            ' calls PlaceRSSpecifikacija.
            If (MojaFirma.Lokalizacija = 1) Then 'FBIH
                SPNaziv = "PlaceFBIH_Zbirni"

                Parm = PlaceFBIH.LB.SelectedItems(0).SubItems(1).Text & " - " & PlaceFBIH.LB.SelectedItems(0).SubItems(3).Text & " (" & _
                           PlaceFBIH.LB.SelectedItems(0).SubItems(4).Text & ")"

                DB = New SqlCommand(SPNaziv, AppGetDB)
                DB.CommandType = CommandType.StoredProcedure

                Prm = New SqlParameter("@PLZID", SqlDbType.Int)
                Prm.Value = PlaceFBIH.LB.SelectedItems(0).Text
                DB.Parameters.Add(Prm)

                Dim DA As SqlDataAdapter
                DA = New SqlDataAdapter(DB)
                DA.Fill(DS)
                DA.Dispose()

                OpenReport("PlaceFBIH_Specifikacija", DS, SPNaziv, Me.cboProject.Text, Parm, "", "", "", "", "", "", "", "")
            Else
                ' The RS path reads both the ID and the caption only from PlaceRS.LB, with no
                ' localization check inside.
                SPNaziv = "PlaceRSSpecifikacija"
                Parm = PlaceRS.LB.SelectedItems(0).SubItems(1).Text & " - " & PlaceRS.LB.SelectedItems(0).SubItems(3).Text & " (" & _
                           PlaceRS.LB.SelectedItems(0).SubItems(4).Text & ")"

                DB = New SqlCommand(SPNaziv, AppGetDB)
                DB.CommandType = CommandType.StoredProcedure

                Prm = New SqlParameter("@PLZID", SqlDbType.Int)
                Prm.Value = PlaceRS.LB.SelectedItems(0).Text
                DB.Parameters.Add(Prm)

                Dim DA As SqlDataAdapter
                DA = New SqlDataAdapter(DB)
                DA.Fill(DS)
                DA.Dispose()

                OpenReport("PlaceRS_Specifikacija", DS, SPNaziv, Me.cboProject.Text, Parm, "", "", "", "", "", "", "", "")
            End If

        ElseIf (rb4.Checked = True) Then 'platne liste
            ' Uses the same data as rb2 but opens the PlatneListe report.
            SPNaziv = "PlaceFBIH_Pojedinacni"

            If (MojaFirma.Lokalizacija = 1) Then 'FBIH
                Parm = PlaceFBIH.LB.SelectedItems(0).SubItems(1).Text & " - " & PlaceFBIH.LB.SelectedItems(0).SubItems(3).Text & " (" & _
                           PlaceFBIH.LB.SelectedItems(0).SubItems(4).Text & ")"
            Else
                Parm = PlaceRS.LB.SelectedItems(0).SubItems(1).Text & " - " & PlaceRS.LB.SelectedItems(0).SubItems(3).Text & " (" & _
                           PlaceRS.LB.SelectedItems(0).SubItems(4).Text & ")"
            End If

            DB = New SqlCommand(SPNaziv, AppGetDB)
            DB.CommandType = CommandType.StoredProcedure

            Prm = New SqlParameter("@PLZID", SqlDbType.Int)
            If (MojaFirma.Lokalizacija = 1) Then 'FBIH
                Prm.Value = PlaceFBIH.LB.SelectedItems(0).Text
            Else
                Prm.Value = PlaceRS.LB.SelectedItems(0).Text
            End If
            DB.Parameters.Add(Prm)

            Dim DA As SqlDataAdapter
            DA = New SqlDataAdapter(DB)
            DA.Fill(DS)
            DA.Dispose()

            OpenReport("PlaceFBIH_PlatneListe", DS, SPNaziv, Me.cboProject.Text, Parm, "", "", "", "", "", "", "", "")
        ElseIf (rb5.Checked = True) Then 'obustave

            ' PlaceFBIH_Obustave runs for both localizations. Only the list that supplies the ID
            ' and caption changes.
            SPNaziv = "PlaceFBIH_Obustave"

            If (MojaFirma.Lokalizacija = 1) Then 'FBIH
                Parm = PlaceFBIH.LB.SelectedItems(0).SubItems(1).Text & " - " & PlaceFBIH.LB.SelectedItems(0).SubItems(3).Text & " (" & _
                           PlaceFBIH.LB.SelectedItems(0).SubItems(4).Text & ")"
            Else
                Parm = PlaceRS.LB.SelectedItems(0).SubItems(1).Text & " - " & PlaceRS.LB.SelectedItems(0).SubItems(3).Text & " (" & _
                           PlaceRS.LB.SelectedItems(0).SubItems(4).Text & ")"
            End If

            DB = New SqlCommand(SPNaziv, AppGetDB)
            DB.CommandType = CommandType.StoredProcedure

            Prm = New SqlParameter("@PLZID", SqlDbType.Int)
            If (MojaFirma.Lokalizacija = 1) Then 'FBIH
                Prm.Value = PlaceFBIH.LB.SelectedItems(0).Text
            Else
                Prm.Value = PlaceRS.LB.SelectedItems(0).Text
            End If
            DB.Parameters.Add(Prm)

            Dim DA As SqlDataAdapter
            DA = New SqlDataAdapter(DB)
            DA.Fill(DS)
            DA.Dispose()

            OpenReport("PlaceFBIH_Obustave", DS, SPNaziv, Me.cboProject.Text, Parm, "", "", "", "", "", "", "", "")
        End If

        ' DS is disposed after whichever report was opened. When no branch ran, it is still empty.
        DS.Dispose()

    End Sub


End Class
