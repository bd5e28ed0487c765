' Builds the data for four reports from SQL Server and hands each result to OpenReport under a
' report name. Each routine reads filters from the form's combos, radio buttons and date box,
' fills a DataSet or DataTable through a SqlDataAdapter, then rewrites columns in memory
' (localised names, status text, percentages, per-date totals) before the report sees them.
' Pregledi and Pregledi_Ostalo call stored procedures; Daily and Daily_C build SQL text with
' parameters. The routines share no state except the form controls, the current user's language
' and the connection from AppGetDB.
Imports System.Data.SqlClient

Partial Public Class OptionsForm
    Inherits System.Windows.Forms.Form

#Region "Pregledi"
    ''' <summary>
    ''' Runs one summary procedure chosen by the checked radio button and opens the "Pregledi"
    ''' report, passing the procedure name so the report can tell which summary it received.
    ''' </summary>
    Private Sub Pregledi()
        ' 27.02.2018. - U03
        Dim strSelectSP As String = ""
        Dim cmdSelect As SqlCommand
        ' 27.02.2018.end
        Dim parProjectID As SqlParameter
        Dim parDo As SqlParameter
        Dim dtsSumProjects As New DataSet
        Dim dtaSumProjecs As SqlDataAdapter

        ' Normalises the cut-off date first, because its text is sent as the @Datum parameter and
        ' shown on the report. Empty or unparsable text becomes today's short date; valid text is
        ' reformatted, so a valid date entered in a longer form comes back in short form.
        If txtDoDat.Text = "" Then
            txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)
        ElseIf Not (IsDate(txtDoDat.Text)) Then
            txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)
        Else
            txtDoDat.Text = FormatDateTime(CDate(txtDoDat.Text), DateFormat.ShortDate)
        End If

        Cursor.Current = Cursors.WaitCursor

        ' 7.01.2013 - dodato
        If (Me.rb1.Checked) Then
            strSelectSP = "Pregledi_Partner"
        ElseIf (Me.rb2.Checked) Then
            strSelectSP = "Pregledi_Troskovi"
        ElseIf (Me.rb3.Checked) Then
            strSelectSP = "Pregledi_Aktivnosti"
        ElseIf (Me.rb4.Checked) Then
            strSelectSP = "Pregledi_Regionalni"

        ElseIf (Me.rb5.Checked) Then
            strSelectSP = "Pregledi_TipoviUgovora"

            ' 22.12.2016.
        ElseIf (Me.rb6.Checked) Then
            strSelectSP = "Pregledi_UgovoriIzvori"

            ' 19.08.2019
        ElseIf (Me.rb7.Checked) Then
            strSelectSP = "Pregledi_UgovoriObrJed"
        End If

        ' If none of rb1 to rb7 is checked, the command is created with an empty procedure name.
        cmdSelect = New SqlClient.SqlCommand(strSelectSP, AppGetDB())
        cmdSelect.CommandType = CommandType.StoredProcedure

        ' The rb6 procedure takes only @ProjectID; every other procedure also takes @IzvorID and
        ' @Datum. For rb6, a project combo left at index 0 shows a message and returns before the
        ' procedure runs.
        If Me.rb6.Checked Then
            parProjectID = New SqlParameter("@ProjectID", SqlDbType.NVarChar, 16)
            parProjectID.Value = cboProject.SelectedItem.ID
            cmdSelect.Parameters.Add(parProjectID)
            If Me.cboProject.SelectedIndex = 0 Then
                MsgBox("Molimo odaberite Projekat")
                Return
            End If
        Else
            parProjectID = New SqlParameter("@ProjectID", SqlDbType.NVarChar, 16)
            parProjectID.Value = cboProject.SelectedItem.ID
            cmdSelect.Parameters.Add(parProjectID)

            parProjectID = New SqlParameter("@IzvorID", SqlDbType.NVarChar, 16)
            parProjectID.Value = cboIzvor.SelectedItem.ID
            cmdSelect.Parameters.Add(parProjectID)

            parDo = New SqlParameter("@Datum", SqlDbType.SmallDateTime)
            parDo.Value = txtDoDat.Text
            cmdSelect.Parameters.Add(parDo)
        End If     ' 22.12.2016.             
        dtaSumProjecs = New SqlDataAdapter(cmdSelect)
        dtaSumProjecs.Fill(dtsSumProjects)

        ' For any language other than English, localised columns are copied over the columns the
        ' report prints. SUPER is replaced only for rb2, rb3 and rb6, each from its own localised
        ' source column, and NazivEng is always replaced from NazivLoc.
        If UserStuff.CurrentUser.Language <> "English" Then
            Dim imax As Integer
            Dim ix As Integer

            If Me.rb2.Checked Then
                imax = dtsSumProjects.Tables(0).Rows.Count - 1
                For ix = 0 To imax
                    dtsSumProjects.Tables(0).Rows(ix)("SUPER") = dtsSumProjects.Tables(0).Rows(ix)("TrosakNazivLOC")
                Next
            ElseIf Me.rb3.Checked Then
                imax = dtsSumProjects.Tables(0).Rows.Count - 1
                For ix = 0 To imax
                    dtsSumProjects.Tables(0).Rows(ix)("SUPER") = dtsSumProjects.Tables(0).Rows(ix)("SubAktivnostNazivLOC")
                Next
            ElseIf Me.rb6.Checked Then
                imax = dtsSumProjects.Tables(0).Rows.Count - 1
                For ix = 0 To imax
                    dtsSumProjects.Tables(0).Rows(ix)("SUPER") = dtsSumProjects.Tables(0).Rows(ix)("IzvorNazivLoc")
                Next
            End If
            imax = dtsSumProjects.Tables(0).Rows.Count - 1
            For ix = 0 To imax
                dtsSumProjects.Tables(0).Rows(ix)("NazivEng") = dtsSumProjects.Tables(0).Rows(ix)("NazivLoc")
            Next
        End If
        ' 13.01.2015. - Ugovori kod kojih nema nista da se ne stampaju 
        Dim ix2 As Integer
        ' Walks backwards so RemoveAt does not shift rows that are still to be visited. Only rb1
        ' and rb5 drop rows, and only when Ugovoreno, Fakturirano and Placeno are all zero. For
        ' example, a row holding 0, 0 and 0 is removed, but 0, 0 and 5 is kept. CDec fails on a
        ' DBNull value in any of the three columns.
        For ix2 = dtsSumProjects.Tables(0).Rows.Count - 1 To 0 Step -1
            If Me.rb1.Checked Or Me.rb5.Checked Then
                If CDec(dtsSumProjects.Tables(0).Rows(ix2)("Ugovoreno")) = 0 And CDec(dtsSumProjects.Tables(0).Rows(ix2)("Fakturirano")) = 0 And _
                CDec(dtsSumProjects.Tables(0).Rows(ix2)("Placeno")) = 0 Then
                    dtsSumProjects.Tables(0).Rows.RemoveAt(ix2)
                End If
            End If
        Next
        ' 13.01.2015.
        dtsSumProjects.AcceptChanges()

        dtaSumProjecs.Dispose()

        Me.lblIzvjestaj.Text = "Pregledi"
        OpenReport("Pregledi", dtsSumProjects, strSelectSP, cboProject.Text, cboIzvor.Text, txtDoDat.Text, "", "", "", "", "", "", "")

        dtsSumProjects.Dispose()
    End Sub
#End Region

#Region "Pregledi_Ostalo"    ' Izdvojeno iz Pregledi jer se izmijenio izvjestaj 14.12.2011.

    ''' <summary>
    ''' Opens the "Pregledi_Ostalo" report from the TEH_IzvjestajneGrupe procedure when rb1 is
    ''' checked. The checks on rb2 to rb6 all leave the procedure name empty.
    ''' </summary>
    Private Sub Pregledi_Ostalo()
        Dim strSelectSP As String = ""
        Dim cmdSelect As SqlCommand
        Dim parIzvor As SqlParameter
        Dim dtsSumProjects As New DataSet
        Dim dtaSumProjecs As SqlDataAdapter

        Cursor.Current = Cursors.WaitCursor

        If (Me.rb1.Checked) Then
            strSelectSP = "TEH_IzvjestajneGrupe"
        ElseIf (Me.rb2.Checked) Then
            strSelectSP = ""
        ElseIf (Me.rb3.Checked) Then
            strSelectSP = ""
        ElseIf (Me.rb4.Checked) Then
            strSelectSP = ""

        ElseIf (Me.rb5.Checked) Then
            strSelectSP = ""

            ' 22.12.2016.
        ElseIf (Me.rb6.Checked) Then
            strSelectSP = ""
        End If

        cmdSelect = New SqlClient.SqlCommand(strSelectSP, AppGetDB())
        cmdSelect.CommandType = CommandType.StoredProcedure

        ' Here @ProjectID is typed Int, unlike the NVarChar used by the other routines, so the
        ' selected item's ID must convert to an integer.
        parIzvor = New SqlParameter("@ProjectID", SqlDbType.Int)
        parIzvor.Value = cboProject.SelectedItem.ID
        cmdSelect.Parameters.Add(parIzvor)

        dtaSumProjecs = New SqlDataAdapter(cmdSelect)
        dtaSumProjecs.Fill(dtsSumProjects)

        cmdSelect.Dispose()
        dtaSumProjecs.Dispose()

        Dim ix As Integer

        ' The order in each row matters. Localised names overwrite IZVOR and NAZIV first, so the
        ' tender prefix added below goes in front of the localised name.
        For ix = 0 To dtsSumProjects.Tables(0).Rows.Count - 1
            If (UserStuff.CurrentUser.Language <> "English") Then
                dtsSumProjects.Tables(0).Rows(ix)("IZVOR") = dtsSumProjects.Tables(0).Rows(ix)("IzvorNazivLoc")
                dtsSumProjects.Tables(0).Rows(ix)("NAZIV") = dtsSumProjects.Tables(0).Rows(ix)("NazivLoc")
            End If
            ' A null or empty GRUPA becomes "n/a", so the report never gets a blank group.
            If modPomocneFunkcije.NullToPrazno(dtsSumProjects.Tables(0).Rows(ix)("GRUPA")) = "" Then
                dtsSumProjects.Tables(0).Rows(ix)("GRUPA") = "n/a"
            End If
            ' Puts the tender value in front of the name. For example, TENDER "12" and NAZIV
            ' "Road" give "12 - Road".
            dtsSumProjects.Tables(0).Rows(ix)("NAZIV") = dtsSumProjects.Tables(0).Rows(ix)("TENDER") & " - " & dtsSumProjects.Tables(0).Rows(ix)("NAZIV")
        Next

        Me.lblIzvjestaj.Text = "Pregledi_Ostalo"
        OpenReport("Pregledi_Ostalo", dtsSumProjects, cboProject.Text, "", "", "", "", "", "", "", "", "", "")
        dtsSumProjects.Dispose()
    End Sub
#End Region

    ''' <summary>
    ''' Lists signed tenders for the projects the user may see and opens "DailyReport". The second
    ''' report argument, xt, is "2" when rb2 is checked and "1" otherwise.
    ''' </summary>
    Private Sub Daily()
        Dim strSelectSP As String = ""
        Dim cmdSelect As SqlCommand
        Dim parProjectID As SqlParameter
        Dim dtsSumProjects As New DataSet
        Dim dtaSumProjecs As SqlDataAdapter
        Dim dtb As New DataTable
        Dim izvor As String = ""

        Cursor.Current = Cursors.WaitCursor

        ' ProjectShortName here carries the tender's status code cast to nvarchar rather than a
        ' project name, and the loop below turns that code into display text. The language choice
        ' between NazivEng and NazivLoc is made inside the query through @Jezik.
        strSelectSP = "SELECT     dbo.tblProjects.ProjectShortName AS SUPER, CAST(dbo.tblTenderi.TMPCurrentStatus AS nvarchar) AS ProjectShortName, dbo.tblTenderi.WBCode,  " & vbNewLine
        strSelectSP &= "                      CASE WHEN @Jezik = 'English' THEN dbo.tblTenderi.NazivEng ELSE dbo.tblTenderi.NazivLoc END AS NazivEng, ISNULL(dbo.tblTenderi.SignedOn,  " & vbNewLine
        strSelectSP &= "                      N'') AS SignedOn, dbo.tblPartners.PartnerName AS DETAIL, dbo.tblTenderi.Ugovoreno + dbo.tblTenderi.Aneks AS UGOVORENO,  " & vbNewLine
        strSelectSP &= "                      ISNULL(Tenderi_Fakture_fn.FAKTURIRANO, 0) AS FAKTURIRANO, ISNULL(Tenderi_Placanja_fn.PLACENO, 0) AS PLACENO, dbo.tblTenderi.Received,  " & vbNewLine
        strSelectSP &= "                      dbo.tblTenderi.NODate, dbo.tblTenderi.Archive, dbo.tblTenderi.Completed " & vbNewLine
        strSelectSP &= "FROM         dbo.tblTenderi INNER JOIN " & vbNewLine
        strSelectSP &= "                      dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID INNER JOIN " & vbNewLine
        ' Joining ProjectsFilter_fn(@UserID) limits rows to the projects that function returns for
        ' the current user. The two LEFT JOINs with ISNULL give 0 for invoiced or paid totals on
        ' tenders that have none.
        strSelectSP &= "                      dbo.ProjectsFilter_fn(@UserID) ProjectsFilter_fn ON dbo.tblProjects.ProjectID = ProjectsFilter_fn.ProjectID LEFT OUTER JOIN " & vbNewLine
        strSelectSP &= "                      dbo.tblPartners ON dbo.tblTenderi.PartnerID = dbo.tblPartners.PartnerID LEFT OUTER JOIN " & vbNewLine
        strSelectSP &= "                      dbo.Tenderi_Placanja_fn() Tenderi_Placanja_fn ON dbo.tblTenderi.TenderID = Tenderi_Placanja_fn.UgovorID LEFT OUTER JOIN " & vbNewLine
        strSelectSP &= "                      dbo.Tenderi_Fakture_fn() Tenderi_Fakture_fn ON dbo.tblTenderi.TenderID = Tenderi_Fakture_fn.UgovorID " & vbNewLine
        ' Only tenders with a non-empty SignedOn are returned. The project ID is compared with
        ' LIKE on its text form, so the combo's ID value is matched as a pattern rather than as an
        ' exact number.
        strSelectSP &= "WHERE     (ISNULL(dbo.tblTenderi.SignedOn, N'') <> N'') " & " AND (CAST(dbo.tblTenderi.ProjectID AS nvarchar) LIKE @ProjectID) " & vbNewLine

        ' When chkU03DodatniTekst is not checked, tenders whose status is 165 are left out.
        If Not chkU03DodatniTekst.Checked Then
            strSelectSP &= " AND (dbo.tblTenderi.TMPCurrentStatus <> 165) "
        End If
        cmdSelect = New SqlClient.SqlCommand(strSelectSP, AppGetDB())
        cmdSelect.CommandType = CommandType.Text

        parProjectID = New SqlParameter("@ProjectID", SqlDbType.NVarChar, 16)
        parProjectID.Value = cboProject.SelectedItem.ID
        cmdSelect.Parameters.Add(parProjectID)

        parProjectID = New SqlParameter("@Jezik", SqlDbType.NVarChar, 16)
        parProjectID.Value = UserStuff.CurrentUser.Language
        cmdSelect.Parameters.Add(parProjectID)

        parProjectID = New SqlParameter("@UserID", SqlDbType.Int)
        parProjectID.Value = gUserID
        cmdSelect.Parameters.Add(parProjectID)

        dtaSumProjecs = New SqlDataAdapter(cmdSelect)
        dtaSumProjecs.Fill(dtb)

        dtaSumProjecs.Dispose()
        Dim postoPlaceno As Double
        Dim xt As Integer
        xt = 1
        If Me.rb2.Checked Then xt = 2
        Dim iz As String
        Dim i As Integer
        For i = 0 To dtb.Rows.Count - 1
            izvor = ""
            ' The status text is matched as a string. Each listed status takes its label from
            ' JeziciStuff.LoadRes and a date from its own column, for example 164 uses SignedOn
            ' and 750 uses Completed. Any other status leaves an empty string. CDate fails if the
            ' chosen date column is null.
            Select Case dtb.Rows(i)("ProjectShortName")
                Case "162"   'Draft
                    iz = JeziciStuff.LoadRes(dtb.Rows(i)("ProjectShortName"), -1)
                    izvor = iz + " " + FormatDateTime(CDate(dtb.Rows(i)("Received")), DateFormat.ShortDate)
                Case "163"  'NoDate
                    iz = JeziciStuff.LoadRes(dtb.Rows(i)("ProjectShortName"), -1)
                    izvor = iz + " " + FormatDateTime(CDate(dtb.Rows(i)("NoDate")), DateFormat.ShortDate)
                Case "164"  'Final
                    iz = JeziciStuff.LoadRes(dtb.Rows(i)("ProjectShortName"), -1)
                    izvor = iz + " " + FormatDateTime(CDate(dtb.Rows(i)("SignedOn")), DateFormat.ShortDate)
                Case "165"  'Completed
                    iz = JeziciStuff.LoadRes(dtb.Rows(i)("ProjectShortName"), -1)
                    izvor = iz + " " + FormatDateTime(CDate(dtb.Rows(i)("Archive")), DateFormat.ShortDate)
                Case "750"  'Completed 
                    iz = JeziciStuff.LoadRes(dtb.Rows(i)("ProjectShortName"), -1)
                    izvor = iz + " " + FormatDateTime(CDate(dtb.Rows(i)("Completed")), DateFormat.ShortDate)
            End Select
            ' Overwrites the status code with the label and date text built above, for example the
            ' resource text followed by a short date.
            dtb.Rows(i)("ProjectShortName") = izvor

            ' In rb2 mode, DETAIL (the partner name) is replaced with the percentage paid. For
            ' example, PLACENO 250 and UGOVORENO 1000 give 25, stored as "25.00". A zero contract
            ' amount gives 0 instead of dividing by zero.
            If Me.rb2.Checked Then   '-- Mjesecni pregled izvršenja 20.05.2013.
                xt = 2
                If CDbl(dtb.Rows(i)("UGOVORENO")) <> 0.0 Then
                    postoPlaceno = (dtb.Rows(i)("PLACENO") / dtb.Rows(i)("UGOVORENO")) * 100
                Else
                    postoPlaceno = 0.0
                End If
                dtb.Rows(i)("DETAIL") = FormatNumber(postoPlaceno, 2)

            End If
        Next
        ' The table is put into a DataSet because OpenReport takes a DataSet.
        dtsSumProjects.Tables.Add(dtb)
        Me.lblIzvjestaj.Text = "DailyReport"
        modReports.OpenReport("DailyReport", dtsSumProjects, CStr(xt), Me.cboProject.Text, "", "", "", "", "", "", "", "", "")

        dtb.Dispose()

        dtsSumProjects.Dispose()
    End Sub

    ''' <summary>
    ''' Lists tenders signed on or before the cut-off date and opens "DailyReportC" with invoiced
    ''' and paid totals worked out as of that date.
    ''' </summary>
    Private Sub Daily_C()
        ' Verzija za uze kriterije

        Dim strSelectSP As String = ""
        Dim cmdSelect As SqlCommand
        Dim parProjectID As SqlParameter
        Dim parStatus As SqlParameter = Nothing
        Dim dtbSumProjects As DataTable

        Dim ix As Integer
        Dim imax As Integer
        Dim privremo As String = "0"

        ' Unlike in Pregledi, a valid date is left as typed and not reformatted.
        If txtDoDat.Text = "" Then
            txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)
        ElseIf Not (IsDate(txtDoDat.Text)) Then
            txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)
        End If

        Cursor.Current = Cursors.WaitCursor

        strSelectSP = "SELECT dbo.tblPartners.PartnerName AS PARTNER, dbo.tblProjects.ProjectShortName AS PROJECT, CAST(dbo.tblTenderi.TenderID as nvarchar) AS TENDER,  "
        ' Development Department 29.01.2013. 15:45 - dodat WBCode  U03 367/13
        strSelectSP &= " dbo.tblTenderi.WBCode AS WBCODE, "
        ' The name column is chosen here in the SQL text by the user's language, instead of
        ' through a parameter as in Daily.
        If UserStuff.CurrentUser.Language = "English" Then
            strSelectSP &= " ISNULL(dbo.tblTenderi.NazivEng,N'') AS NAZIV, "
        Else
            strSelectSP &= " ISNULL(dbo.tblTenderi.NazivLoc,N'') AS NAZIV, "
        End If
        strSelectSP &= " dbo.tblTenderi.PL_FOND AS FOND,  "
        ' FAKTURIRANO and PLACENO start as 0.00 placeholders, and the loop below fills them for
        ' each row for the cut-off date.
        strSelectSP &= " dbo.tblTenderi.Ugovoreno + dbo.tblTenderi.Aneks AS UGOVORENO, 0.00 AS FAKTURIRANO, 0.00 AS PLACENO, tmpIzvor, "
        strSelectSP &= " dbo.tblTenderi.TMPCurrentStatus "
        strSelectSP &= " FROM dbo.tblTenderi INNER JOIN "
        strSelectSP &= " dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN "
        strSelectSP &= " dbo.tblPartners ON dbo.tblTenderi.PartnerID = dbo.tblPartners.PartnerID "
        strSelectSP &= " WHERE (CAST(dbo.tblTenderi.ProjectID AS nvarchar) LIKE @ProjectID) "
        strSelectSP &= " AND (CAST(dbo.tblTenderi.tmpIzvor AS nvarchar) LIKE @IzvorID)"
        strSelectSP &= " AND (dbo.tblTenderi.SignedOn<=@Datum) "

        ' Status combo index 0 adds no filter. Index 1 excludes statuses 165, 610 and 750, and
        ' index 2 keeps only those three. Any higher index filters on the selected item's ID
        ' through @Status.
        If cboStatus.SelectedIndex <> 0 Then
            If cboStatus.SelectedIndex = 1 Then
                strSelectSP &= " AND NOT(TMPCurrentStatus IN (165,610,750)) "
            ElseIf cboStatus.SelectedIndex = 2 Then
                strSelectSP &= " AND TMPCurrentStatus IN (165,610,750) "
            Else
                strSelectSP &= " AND TMPCurrentStatus=@Status "
                parStatus = New SqlParameter("@Status", SqlDbType.Int)
                parStatus.Value = Me.cboStatus.SelectedItem.ID
            End If
        End If

        cmdSelect = New SqlClient.SqlCommand(strSelectSP, AppGetDB())
        cmdSelect.CommandType = CommandType.Text

        parProjectID = New SqlParameter("@ProjectID", SqlDbType.NVarChar, 16)
        parProjectID.Value = cboProject.SelectedItem.ID
        cmdSelect.Parameters.Add(parProjectID)

        parProjectID = New SqlParameter("@IzvorID", SqlDbType.NVarChar, 16)
        parProjectID.Value = cboIzvor.SelectedItem.ID
        cmdSelect.Parameters.Add(parProjectID)

        Dim parDo As New SqlParameter("@Datum", SqlDbType.SmallDateTime)
        parDo.Value = txtDoDat.Text
        cmdSelect.Parameters.Add(parDo)

        ' @Status is added only when the SQL text refers to it, since the parameter object exists
        ' only in that branch.
        If parStatus IsNot Nothing Then
            cmdSelect.Parameters.Add(parStatus)
        End If

        Dim dtaSumProjecs1 As New SqlDataAdapter(cmdSelect)
        dtbSumProjects = New DataTable
        dtaSumProjecs1.Fill(dtbSumProjects)

        dtaSumProjecs1.Dispose()
        cmdSelect.Dispose()

        imax = dtbSumProjects.Rows.Count - 1

        ' Each row needs two extra lookups, GetFakturiranoDatum and GetPlacenoDatum, both keyed by
        ' tender and the cut-off date, so large result sets make many calls.
        For ix = 0 To imax
            dtbSumProjects.Rows(ix)("FAKTURIRANO") = GetFakturiranoDatum(dtbSumProjects.Rows(ix)("TENDER"), CDate(txtDoDat.Text))
            dtbSumProjects.Rows(ix)("PLACENO") = GetPlacenoDatum(dtbSumProjects.Rows(ix)("TENDER"), CDate(txtDoDat.Text))
            ' When a specific project is chosen and the source combo is at index 0, PROJECT is
            ' replaced by the source name from GetIzvorName. privremo is then set to "1", which
            ' tells the report that the column now holds sources.
            If cboProject.SelectedIndex > 0 And cboIzvor.SelectedIndex = 0 Then
                dtbSumProjects.Rows(ix)("PROJECT") = GetIzvorName(dtbSumProjects.Rows(ix)("tmpIzvor"))
                privremo = "1"
            End If
        Next
        Dim dtst1 As New DataSet
        dtst1.Tables.Add(dtbSumProjects)

        ' The report receives the project text, the source text, the privremo flag and the cut-off
        ' date as its first four extra arguments.
        OpenReport("DailyReportC", dtst1, cboProject.Text, cboIzvor.Text, privremo, txtDoDat.Text, "", "", "", "", "", "", "")
        ' Development Department 29.01.2013. 15:45 - dodat dtbSumProjects.Dispose() U03 367/13
        dtbSumProjects.Dispose()
        dtst1.Dispose()
    End Sub

End Class
