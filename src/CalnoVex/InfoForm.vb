''' <summary>
''' Builds a reminder list in LV for the signed-in user and opens the matching form when an entry is
''' double-clicked. On load the caption and link text are set, the form is placed near the top right
''' of MainForm, and PopulateLV runs a series of SQL queries, each gated by the user's rights or the
''' company's Lokalizacija setting. Every entry carries a Tag string that LV_DoubleClick uses to
''' choose the target form. ToolTipText holds the record ID that form needs, and Name holds VRSTA
''' for contract entries. PopulateLV also starts a version-check thread each time, and a second
''' thread only under conditions; entries tagged "-1" and "-2" are appended through the public
''' VerzijaThreadEnd and KursThreadEnd.
''' </summary>
Public Class InfoForm

    ''' <summary>
    ''' Runs once when the form is shown. Caption and link text come first, then placement, and only
    ''' then are the queries run.
    ''' </summary>
    Private Sub InfoForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        Lokacija()
        PopulateLV()
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Resursi()
        ' The caption is resource text followed by today's date in the current culture's short
        ' format. Only Load sets it, so a refresh does not update the date.
        Me.Text = LoadRes(782, -1) & ": " & FormatDateTime(Now, DateFormat.ShortDate)
        Me.lnkDodaj.Text = LoadRes(41, -1)
    End Sub

    Private Sub Lokacija()
        ' Aligns the form's right edge 20 pixels inside MainForm's width, with a fixed top of 10.
        ' For example, if MainForm is 1280 wide and this form is 400 wide, X = 1280 - 400 - 20 =
        ' 860. X goes negative when this form is wider than MainForm minus 20.
        Dim intX As Integer = MainForm.Width - Me.Width - 20
        Dim intY As Integer = 10
        Me.Location = New Point(intX, intY)
    End Sub

    ''' <summary>
    ''' Rebuilds the whole list from scratch. Load, the refresh link and DeletePoruku call it, and
    ''' being Friend it can also be called from elsewhere in the assembly. Sections run in a fixed
    ''' order, so entries appear grouped by source. The variable i is used first as a count and
    ''' later as a loop index.
    ''' </summary>
    Friend Sub PopulateLV()
        Dim IT As ListViewItem
        Dim s As String

        Dim DbC As SqlClient.SqlCommand
        Dim DbR As SqlClient.SqlDataReader

        Dim i As Integer
        Dim n As Integer = 0

        ' The list is cleared before the background threads start, so entries they append later
        ' through VerzijaThreadEnd or KursThreadEnd are not removed by this pass.
        LV.Items.Clear()

        'global verzija
        VerzijaThreadStart()

        ' The rate thread starts only when Lokalizacija is 1 or 3 and the user's SA right equals
        ' 2. In every other case no "-2" entry can appear.
        If MojaFirma.Lokalizacija = 1 Or MojaFirma.Lokalizacija = 3 Then
            If CurrentUser.SA = 2 Then
                KursThreadStart()
            End If
        End If

        'Glavna knjiga - nalozi za provjeru - glavni k.
        If CurrentUser.GL = 2 Then
            ' Counts distinct VNID/NALOG pairs that are not yet posted. The '-' separator keeps
            ' pairs such as (1,23) and (12,3) apart, giving "1-23" and "12-3" rather than the same
            ' "123".
            s = "SELECT COUNT(DISTINCT CAST(VNID as nvarchar) + '-' + CAST(NALOG as nvarchar)) FROM dbo.tblGKMaster WHERE knjizeno=0"
            DbC = New SqlClient.SqlCommand(s, AppGetDB)
            With DbC
                .CommandType = CommandType.Text
                ' The scalar goes through NullToNula before it is stored in n. A count of zero
                ' adds no entry.
                n = NullToNula(.ExecuteScalar)
                .Dispose()
            End With

            ' One summary entry shows the count in brackets. Tag "1" makes a double-click open
            ' GKDnevniForm.
            If n <> 0 Then
                IT = New ListViewItem
                IT.Text = "  • " & LoadRes(785, -1) & " (" & n & ")"
                IT.Tag = "1"
                LV.Items.Add(IT)
            End If

            '************** 0 Ugovori -> prijemi i isporuke -> slanje opomena******************
            Try
                ' This section sits inside the GL = 2 branch, so only those users get Tag "77"
                ' entries. DD is the number of days since F12_DATUM_PRIJEMA. A date 10 days ago
                ' gives DD = 10 and is kept. A date 31 days ago, or a future date (negative DD),
                ' is dropped by the BETWEEN 0 AND 30 filter.
                s = "SELECT TenderID, VRSTA, DATEDIFF(day,F12_DATUM_PRIJEMA,getdate()) AS DD, F12_DATUM_PRIJEMA FROM dbo.tblTenderiKupci "
                s = s & " WHERE ISNULL(F12_DATUM_PRIJEMA,'')<>'' "
                s = s & " AND DATEDIFF(day,F12_DATUM_PRIJEMA,getdate()) BETWEEN 0 AND 30 "

                DbC = New SqlClient.SqlCommand(s, AppGetDB)
                With DbC
                    .CommandType = CommandType.Text

                    Dim RS As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(DbC)
                    Dim DT As DataTable = New DataTable

                    ' Fill opens and closes the connection itself if it is closed. The rows are
                    ' then held in memory, so the command and adapter can be disposed before the
                    ' loop.
                    RS.Fill(DT)

                    .Dispose()
                    RS.Dispose()

                    For i = 0 To DT.Rows.Count - 1

                        IT = New ListViewItem
                        IT.Text = "  • Ugv." & DT.Rows(i)("TenderID") & "   Slanj.Opom. dana: " & DT.Rows(i)("DD") & "  (" & DT.Rows(i)("F12_DATUM_PRIJEMA") & ")"
                        IT.Tag = "77"
                        IT.ToolTipText = DT.Rows(i)("TenderID")
                        ' Name carries VRSTA. LV_DoubleClick compares it with "0" to choose which
                        ' contract form opens.
                        IT.Name = DT.Rows(i)("VRSTA")
                        LV.Items.Add(IT)
                    Next

                    DT.Dispose()
                End With
            Catch ex As Exception
                ' Only this section is wrapped in Try. A failure here shows the message and the
                ' remaining sections still run, while an error in any other query stops
                ' PopulateLV.
                MsgBox(ex.Message)
            End Try
        End If

        If CurrentUser.FA = 2 Then
            ' Same counting as the GL section, but over tblSSMaster and gated by the FA right. Tag
            ' "2" opens SSDnevni.
            s = "SELECT COUNT(DISTINCT CAST(VNID as nvarchar) + '-' + CAST(NALOG as nvarchar)) FROM dbo.tblSSMaster WHERE knjizeno=0"
            DbC = New SqlClient.SqlCommand(s, AppGetDB)
            With DbC
                .CommandType = CommandType.Text
                n = NullToNula(.ExecuteScalar)
                .Dispose()
            End With

            If n <> 0 Then
                IT = New ListViewItem
                IT.Text = "  • " & LoadRes(786, -1) & " (" & n & ")"
                IT.Tag = "2"
                LV.Items.Add(IT)
            End If
        End If

        'Poruke korisnika
        s = "SELECT * FROM dbo.tblPoruke WHERE UserID=" & gUserID & " OR DelegateID=" & gUserID
        ' Lists every message where the current user is the recipient or the delegate. Each entry
        ' gets Tag "3" and its row ID in ToolTipText. ModifyPoruku and DeletePoruku act only on
        ' Tag "3" entries and use that ID.
        DbC = New SqlClient.SqlCommand(s, AppGetDB)
        With DbC
            .CommandType = CommandType.Text
            DbR = .ExecuteReader
            While DbR.Read
                IT = New ListViewItem
                IT.Text = "  • " & DbR("Predmet")
                IT.Tag = "3"
                IT.ToolTipText = DbR("ID")

                LV.Items.Add(IT)
            End While
            ' The reader is closed before the next command is built. While a reader stays open on
            ' a SqlConnection, other commands on that same connection cannot run.
            DbR.Close()
            .Dispose()
        End With

        'ROKOVI ZA PLAN !
        If MojaFirma.Lokalizacija = 3 Or MojaFirma.OnLineFirma = "BEEPFBH" Then
            ' Runs for Lokalizacija 3 or for that one OnLineFirma code. A document is kept only
            ' while it is unfinished and today falls between Datum1 and Datum2, so the window is
            ' currently open. The loop below reads "OPIS" while the query returns "Opis";
            ' DataTable column lookup ignores case, so both refer to the same column.
            s = "SELECT TenderID, DATEDIFF(day,getdate(),Datum2) AS DD, Datum2, Opis FROM dbo.tblTenderiDokumenti WHERE "
            s = s & " ISNULL(Zavreno,0)=0 "
            s = s & " AND ISNULL(Datum2,N'')<>N'' "
            s = s & " AND Datum2>=GetDate() "
            s = s & " AND Datum1<=GetDate() "
            DbC = New SqlClient.SqlCommand(s, AppGetDB)
            With DbC
                .CommandType = CommandType.Text

                Dim RS As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(DbC)
                Dim DT As DataTable = New DataTable

                RS.Fill(DT)

                .Dispose()
                RS.Dispose()

                For i = 0 To DT.Rows.Count - 1

                    IT = New ListViewItem
                    IT.Text = "  • Ugovor: " & DT.Rows(i)("TenderID") & " " & DT.Rows(i)("OPIS") & "  (" & DT.Rows(i)("Datum2") & ")"
                    IT.Tag = "4"
                    IT.ToolTipText = DT.Rows(i)("TenderID")
                    LV.Items.Add(IT)
                Next

                DT.Dispose()
            End With
        End If

        ' Counts credit projects (Krediti = 1) that the current user can access with AccessLevel
        ' above 0. The result goes into i and decides whether the next section runs.
        s = "SELECT COUNT(dbo.tblProjects.ProjectID) AS iCount "
        s &= " FROM dbo.tblUsersProjects INNER JOIN "
        s &= " dbo.tblProjects ON dbo.tblUsersProjects.ProjectID = dbo.tblProjects.ProjectID "
        s &= " WHERE (dbo.tblProjects.Krediti = 1) AND (dbo.tblUsersProjects.UserID = " & CurrentUser.UserID & ") AND (dbo.tblUsersProjects.AccessLevel > 0) "

        DbC = New SqlClient.SqlCommand(s, AppGetDB)
        With DbC
            .CommandType = CommandType.Text
            i = NullToNula(.ExecuteScalar)
            .Dispose()
        End With

        ' Unlike the Lokalizacija 3 query above, this one has no date window, so every unfinished
        ' document with a Datum2 is listed. It uses the same Tag "4". A company matching the
        ' OnLineFirma code with Lokalizacija other than 3 can therefore get both lists.
        If i > 0 AndAlso MojaFirma.Lokalizacija <> 3 Then
            s = "SELECT TenderID, DATEDIFF(day,getdate(),Datum2) AS DD, Datum2 FROM dbo.tblTenderiDokumenti WHERE "
            s = s & " ISNULL(Zavreno,0)=0 AND ISNULL(Datum2,N'')<>N'' "

            DbC = New SqlClient.SqlCommand(s, AppGetDB)
            With DbC
                .CommandType = CommandType.Text

                Dim RS As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(DbC)
                Dim DT As DataTable = New DataTable

                RS.Fill(DT)

                .Dispose()
                RS.Dispose()

                ' Reusing i as the loop index is fine here because the project count was only
                ' needed for the test above.
                For i = 0 To DT.Rows.Count - 1

                    IT = New ListViewItem
                    IT.Text = "  • Ugovor: " & DT.Rows(i)("TenderID") & "   Rok dana: " & DT.Rows(i)("DD") & "  (" & DT.Rows(i)("Datum2") & ")"
                    IT.Tag = "4"
                    IT.ToolTipText = DT.Rows(i)("TenderID")
                    LV.Items.Add(IT)
                Next

                DT.Dispose()
            End With
        End If

        ' These three queries all use Tag "5", so each opens TenderSingleForm. The first has only
        ' an upper bound (DD < 30). An overdue document, with DD of -100 for example, keeps
        ' showing until Zavreno is set.
        If CurrentUser.EV <> 0 And MojaFirma.Lokalizacija <> 3 Then
            s = "SELECT TenderID, DATEDIFF(day,getdate(),Datum2) AS DD, Datum2 FROM dbo.tblTenderiDokumenti WHERE "
            s = s & " ISNULL(Zavreno,0)=0 AND ISNULL(Datum2,N'')<>N'' "
            s = s & " AND DATEDIFF(day,getdate(),Datum2)<30 "

            DbC = New SqlClient.SqlCommand(s, AppGetDB)
            With DbC
                .CommandType = CommandType.Text

                Dim RS As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(DbC)
                Dim DT As DataTable = New DataTable

                RS.Fill(DT)

                .Dispose()
                RS.Dispose()

                For i = 0 To DT.Rows.Count - 1

                    IT = New ListViewItem
                    IT.Text = "  • Ugovor: " & DT.Rows(i)("TenderID") & "   Rok dana: " & DT.Rows(i)("DD") & "  (" & DT.Rows(i)("Datum2") & ")"
                    IT.Tag = "5"
                    IT.ToolTipText = DT.Rows(i)("TenderID")
                    LV.Items.Add(IT)
                Next

                DT.Dispose()
            End With

            ' DD is CompletedPlan minus today. Tenders ending up to 30 days ahead, or that ended
            ' up to 90 days ago, are listed unless Archive is filled. DD = -90 is kept and DD = 31
            ' is not.
            s = "SELECT TenderID, DATEDIFF(day,getdate(),CompletedPlan) AS DD, CompletedPlan FROM dbo.tblTenderi WHERE "
            s = s & " ISNULL(CompletedPlan,N'')<>N'' "
            s = s & " AND DATEDIFF(day,getdate(),CompletedPlan) BETWEEN -90 AND 30 "
            s = s & " AND ISNULL(Archive,N'')=N'' "

            DbC = New SqlClient.SqlCommand(s, AppGetDB)
            With DbC
                .CommandType = CommandType.Text

                Dim RS As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(DbC)
                Dim DT As DataTable = New DataTable

                RS.Fill(DT)

                .Dispose()
                RS.Dispose()

                For i = 0 To DT.Rows.Count - 1

                    IT = New ListViewItem
                    IT.Text = "  • Ug." & DT.Rows(i)("TenderID") & "   Završava za dana: " & DT.Rows(i)("DD") & "  (" & DT.Rows(i)("CompletedPlan") & ")"
                    IT.Tag = "5"
                    IT.ToolTipText = DT.Rows(i)("TenderID")
                    LV.Items.Add(IT)
                Next

                DT.Dispose()
            End With

            ' DD is today minus (NoDatePlan + 180 days), and only unsigned tenders are considered.
            ' If NoDatePlan was 170 days ago, the 180-day mark is 10 days ahead, so DD = -10,
            ' which falls within ±15 and is listed.
            s = "SELECT TenderID, DATEDIFF(day,dateadd(day,180,NoDatePlan),GetDate()) AS DD, CompletedPlan FROM dbo.tblTenderi  "
            s = s & " WHERE ISNULL(SignedOn,N'')= N'' "
            s = s & " AND ISNULL(NoDatePlan,N'')<>N'' "
            s = s & " AND DATEDIFF(day,dateadd(day,180,NoDatePlan),GetDate()) BETWEEN -15 AND 15 "

            DbC = New SqlClient.SqlCommand(s, AppGetDB)
            With DbC
                .CommandType = CommandType.Text

                Dim RS As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(DbC)
                Dim DT As DataTable = New DataTable

                RS.Fill(DT)

                .Dispose()
                RS.Dispose()

                For i = 0 To DT.Rows.Count - 1

                    IT = New ListViewItem
                    IT.Text = "  • Tn." & DT.Rows(i)("TenderID") & "    Ističe (6) mjeseci za dana: " & DT.Rows(i)("DD")
                    IT.Tag = "5"
                    IT.ToolTipText = DT.Rows(i)("TenderID")
                    LV.Items.Add(IT)
                Next

                DT.Dispose()
            End With
        End If

        ' The five queries below share one filter. The contract's balance (sum of DUGUJE minus
        ' POTRAZUJE over ledger rows on KontoTypeID 1 accounts with that UgovorID) must be
        ' nonzero, with ISNULL turning "no rows" into 0 so such contracts are left out. The last
        ' query, for F16, has no balance filter.
        If GetBRITENEXRight(BRITENEXRight.BRITENEX_PravnaSluzba) = 2 Then
            '1.PRIJEM dana
            s = "SELECT TenderID, VRSTA, DATEDIFF(day, F03_DATUM_PRIJEMA, getdate()) AS DD, F03_DATUM_PRIJEMA FROM dbo.tblTenderiKupci "
            ' Kept when F03_DATUM_PRIJEMA is set, F12_BROJ is still empty and at least 20 days
            ' have passed. A date 19 days ago is not shown yet; on day 20 it is. Tag "6".
            s = s & " WHERE ISNULL(F03_DATUM_PRIJEMA,'')<>'' "
            s = s & " AND ISNULL(F12_BROJ,'')='' "
            s = s & " AND DATEDIFF(day, F03_DATUM_PRIJEMA, getdate()) >= 20 "
            s = s & " AND ISNULL(( "
            s = s & "   SELECT SUM(dbo.tblGkMaster.DUGUJE - dbo.tblGkMaster.POTRAZUJE) AS SALDO "
            s = s & "   FROM dbo.tblGkMaster INNER JOIN "
            s = s & "   dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
            s = s & "   WHERE (dbo.tblKonta.KontoTypeID = 1) AND (dbo.tblGkMaster.UgovorID = dbo.tblTenderiKupci.TenderID) "
            s = s & "),0)<>0 "

            DbC = New SqlClient.SqlCommand(s, AppGetDB)
            With DbC
                .CommandType = CommandType.Text

                Dim RS As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(DbC)
                Dim DT As DataTable = New DataTable

                RS.Fill(DT)

                .Dispose()
                RS.Dispose()

                For i = 0 To DT.Rows.Count - 1

                    IT = New ListViewItem
                    IT.Text = "  • Ug." & DT.Rows(i)("TenderID") & "   1.Prij.rješenja dana: " & DT.Rows(i)("DD") & "  (" & DT.Rows(i)("F03_DATUM_PRIJEMA") & ")"
                    IT.Tag = "6"
                    IT.ToolTipText = DT.Rows(i)("TenderID")
                    ' NullToPrazno is applied to VRSTA before it goes into Name, which
                    ' LV_DoubleClick then compares with "0".
                    IT.Name = NullToPrazno(DT.Rows(i)("VRSTA"))
                    LV.Items.Add(IT)
                Next

                DT.Dispose()
            End With

            ' The threshold here is 38 days after F12_DATUM_PRIJEMA, and only while F17_DATUM is
            ' empty. Tag "8".
            s = "SELECT TenderID, VRSTA, DATEDIFF(day,F12_DATUM_PRIJEMA,getdate()) AS DD, F12_DATUM_PRIJEMA FROM dbo.tblTenderiKupci "
            s = s & " WHERE ISNULL(F12_DATUM_PRIJEMA,'')<>'' "
            s = s & " AND ISNULL(F17_DATUM,'')='' "
            s = s & " AND DATEDIFF(day,F12_DATUM_PRIJEMA,getdate()) >= 38 "
            s = s & " AND ISNULL(( "
            s = s & "   SELECT SUM(dbo.tblGkMaster.DUGUJE - dbo.tblGkMaster.POTRAZUJE) AS SALDO  "
            s = s & "   FROM dbo.tblGkMaster INNER JOIN "
            s = s & "   dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
            s = s & "   WHERE (dbo.tblKonta.KontoTypeID = 1) AND (dbo.tblGkMaster.UgovorID = dbo.tblTenderiKupci.TenderID) "
            s = s & "),0)<>0 "

            DbC = New SqlClient.SqlCommand(s, AppGetDB)
            With DbC
                .CommandType = CommandType.Text

                Dim RS As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(DbC)
                Dim DT As DataTable = New DataTable

                RS.Fill(DT)

                .Dispose()
                RS.Dispose()

                For i = 0 To DT.Rows.Count - 1

                    IT = New ListViewItem
                    IT.Text = "  • Ug." & DT.Rows(i)("TenderID") & "   3.Prij.prin. dana: " & DT.Rows(i)("DD") & "  (" & DT.Rows(i)("F12_DATUM_PRIJEMA") & ")"
                    IT.Tag = "8"
                    IT.ToolTipText = DT.Rows(i)("TenderID")
                    IT.Name = NullToPrazno(DT.Rows(i)("VRSTA"))
                    LV.Items.Add(IT)
                Next

                DT.Dispose()
            End With

            ' The threshold is 15 days after F09_DATUM_ZAPRIMANJA, and only while F17_DATUM is
            ' empty. Tag "9".
            s = "SELECT TenderID, VRSTA, DATEDIFF(day,F09_DATUM_ZAPRIMANJA, getdate()) AS DD, F09_DATUM_ZAPRIMANJA FROM dbo.tblTenderiKupci "
            s = s & " WHERE ISNULL(F09_DATUM_ZAPRIMANJA,'')<>'' "
            s = s & " AND ISNULL(F17_DATUM,'')='' "
            s = s & " AND DATEDIFF(day,F09_DATUM_ZAPRIMANJA, getdate()) >=15 "
            s = s & " AND ISNULL(( "
            s = s & "   SELECT SUM(dbo.tblGkMaster.DUGUJE - dbo.tblGkMaster.POTRAZUJE) AS SALDO  "
            s = s & "   FROM dbo.tblGkMaster INNER JOIN "
            s = s & "   dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
            s = s & "   WHERE (dbo.tblKonta.KontoTypeID = 1) AND (dbo.tblGkMaster.UgovorID = dbo.tblTenderiKupci.TenderID) "
            s = s & "),0)<>0 "

            DbC = New SqlClient.SqlCommand(s, AppGetDB)
            With DbC
                .CommandType = CommandType.Text

                Dim RS As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(DbC)
                Dim DT As DataTable = New DataTable

                RS.Fill(DT)

                .Dispose()
                RS.Dispose()

                For i = 0 To DT.Rows.Count - 1

                    IT = New ListViewItem
                    IT.Text = "  • Ug." & DT.Rows(i)("TenderID") & "   4.Dat.zapr.rješ.: " & DT.Rows(i)("DD") & "  (" & DT.Rows(i)("F09_DATUM_ZAPRIMANJA") & ")"
                    IT.Tag = "9"
                    IT.ToolTipText = DT.Rows(i)("TenderID")
                    IT.Name = NullToPrazno(DT.Rows(i)("VRSTA"))
                    LV.Items.Add(IT)
                Next

                DT.Dispose()
            End With

            ' The same 15-day rule, applied to F10_DATUM_ZAPRIMANJA. Tag "10".
            s = "SELECT TenderID, VRSTA, DATEDIFF(day,F10_DATUM_ZAPRIMANJA, getdate()) AS DD, F10_DATUM_ZAPRIMANJA FROM dbo.tblTenderiKupci "
            s = s & " WHERE ISNULL(F10_DATUM_ZAPRIMANJA,'')<>'' "
            s = s & " AND ISNULL(F17_DATUM,'')='' "
            s = s & " AND DATEDIFF(day,F10_DATUM_ZAPRIMANJA, getdate()) >= 15 "
            s = s & " AND ISNULL(( "
            s = s & "   SELECT SUM(dbo.tblGkMaster.DUGUJE - dbo.tblGkMaster.POTRAZUJE) AS SALDO  "
            s = s & "   FROM dbo.tblGkMaster INNER JOIN "
            s = s & "   dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
            s = s & "   WHERE (dbo.tblKonta.KontoTypeID = 1) AND (dbo.tblGkMaster.UgovorID = dbo.tblTenderiKupci.TenderID) "
            s = s & "),0)<>0 "

            DbC = New SqlClient.SqlCommand(s, AppGetDB)
            With DbC
                .CommandType = CommandType.Text

                Dim RS As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(DbC)
                Dim DT As DataTable = New DataTable

                RS.Fill(DT)

                .Dispose()
                RS.Dispose()

                For i = 0 To DT.Rows.Count - 1

                    IT = New ListViewItem
                    IT.Text = "  • Ug." & DT.Rows(i)("TenderID") & "   5.Dat.zapr.II-step.: " & DT.Rows(i)("DD") & "  (" & DT.Rows(i)("F10_DATUM_ZAPRIMANJA") & ")"
                    IT.Tag = "10"
                    IT.ToolTipText = DT.Rows(i)("TenderID")
                    IT.Name = NullToPrazno(DT.Rows(i)("VRSTA"))
                    LV.Items.Add(IT)
                Next

                DT.Dispose()
            End With

            ' Lists rows whose F16_DATUM_ISTORIJAT is within three days either way of today. DD is
            ' positive once the date has passed, so a date two days ahead shows -2. Tag "11".
            s = "SELECT TenderID, VRSTA, DATEDIFF(day,F16_DATUM_ISTORIJAT, getdate()) AS DD, F16_DATUM_ISTORIJAT FROM dbo.tblTenderiKupci "
            s = s & " WHERE ISNULL(F16_DATUM_ISTORIJAT,'')<>'' "
            s = s & " AND DATEDIFF(day,F16_DATUM_ISTORIJAT, getdate()) BETWEEN -3 AND 3 "

            DbC = New SqlClient.SqlCommand(s, AppGetDB)
            With DbC
                .CommandType = CommandType.Text

                Dim RS As SqlClient.SqlDataAdapter = New SqlClient.SqlDataAdapter(DbC)
                Dim DT As DataTable = New DataTable

                RS.Fill(DT)

                .Dispose()
                RS.Dispose()

                For i = 0 To DT.Rows.Count - 1

                    IT = New ListViewItem
                    IT.Text = "  • Ug." & DT.Rows(i)("TenderID") & "   6.Rok Op.ističe: " & DT.Rows(i)("DD") & "  (" & DT.Rows(i)("F16_DATUM_ISTORIJAT") & ")"
                    IT.Tag = "11"
                    IT.ToolTipText = DT.Rows(i)("TenderID")
                    IT.Name = NullToPrazno(DT.Rows(i)("VRSTA"))
                    LV.Items.Add(IT)
                Next

                DT.Dispose()
            End With

        End If

        ' Selecting the first entry lets Enter and Delete in LV_KeyDown act without a click first.
        ' Nothing is selected when the list is empty.
        If LV.Items.Count > 0 Then
            LV.Items.Item(0).Selected = True
        End If

    End Sub


    ''' <summary>
    ''' Dispatches on the Tag string of the first selected entry, and unknown tags do nothing. Each
    ''' branch closes the form's default instance and then uses it again. The close is wrapped in an
    ''' empty Catch, so any error from it is ignored, and the next reference gives a new instance
    ''' that is opened and brought to the front.
    ''' </summary>
    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick

        If LV.SelectedItems.Count = 0 Then Exit Sub

        Select Case LV.SelectedItems(0).Tag

            Case "-2" 'valute
                Try
                    ValuteForm.Close()
                Catch ex As Exception
                End Try

                ValuteForm.MdiParent = MainForm
                ValuteForm.SetPosiljalac("Sifrarnik")
                ValuteForm.Show()
                ValuteForm.BringToFront()

            Case "-1" 'Global verzija
                ' A Tag "-1" entry comes only from VerzijaThreadEnd.
                Call modPomocneFunkcije.UpdateNow("MainForm")

            Case "1" 'Knjigovodstvo - Nalozi za provjeru - Glavna knjigovodstvo
                Try
                    GKDnevniForm.Close()
                Catch ex As Exception
                End Try

                GKDnevniForm.MdiParent = MainForm
                GKDnevniForm.Show()
                GKDnevniForm.BringToFront()

            Case "2" 'Služba za finansije - Provjeriti salda i usklađenost saldo
                Try
                    SSDnevni.Close()
                Catch ex As Exception
                End Try

                SSDnevni.MdiParent = MainForm
                SSDnevni.Show()
                SSDnevni.BringToFront()

            Case "3" 'Novo u porukama
                ModifyPoruku()

            Case "4", "5" 'planirane isporuke i rokovi za plan
                Try
                    TenderSingleForm.Close()
                Catch ex As Exception
                End Try

                ' Tags "4" and "5" both open the tender form. The tender ID comes from
                ' ToolTipText, and the form is told its caller is "Plan".
                TenderSingleForm.Owner = Me
                TenderSingleForm.SetID(LV.SelectedItems(0).ToolTipText)
                TenderSingleForm.SetPosiljalac("Plan")
                TenderSingleForm.Show()
                TenderSingleForm.BringToFront()
            Case "77", "6", "8", "9", "10", "11" 'rokovi za 0.Slanj.Opom. dana i pravne službe
                ' Name holds VRSTA from the contract queries. "0" opens UgovoriKupcizagadjivaci, and
                ' any other value opens UgovoriKupciAmbalaza.
                If LV.SelectedItems(0).Name = "0" Then 'nabavke
                    Try
                        UgovoriKupcizagadjivaci.Close()
                    Catch ex As Exception
                    End Try

                    ' The contract form gets the tender ID through its GmyID property before it is
                    ' shown.
                    UgovoriKupcizagadjivaci.GmyID = LV.SelectedItems(0).ToolTipText()
                    UgovoriKupcizagadjivaci.MdiParent = MainForm
                    UgovoriKupcizagadjivaci.Show()
                    UgovoriKupcizagadjivaci.BringToFront()
                Else 'prodaje
                    Try
                        UgovoriKupciAmbalaza.Close()
                    Catch ex As Exception
                    End Try

                    UgovoriKupciAmbalaza.GmyID = LV.SelectedItems(0).ToolTipText()
                    UgovoriKupciAmbalaza.MdiParent = MainForm
                    UgovoriKupciAmbalaza.Show()
                    UgovoriKupciAmbalaza.BringToFront()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter edits and Delete removes the selected entry. Both helpers exit unless its Tag is "3",
    ''' so on any other entry these keys do nothing.
    ''' </summary>
    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        If LV.SelectedItems.Count = 0 Then Exit Sub

        If e.KeyCode = Keys.Enter Then
            ModifyPoruku()
        ElseIf e.KeyCode = Keys.Delete Then
            DeletePoruku()
        End If
    End Sub

    ''' <summary>
    ''' Opens the message editor for a new message. lblCode is set to -1 here, while ModifyPoruku
    ''' sets it to the selected message's ID; that is the only difference between the two paths.
    ''' </summary>
    Private Sub lnkDodaj_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkDodaj.LinkClicked
        Try
            InfoSingleForm.Close()
        Catch ex As Exception
        End Try

        InfoSingleForm.lblCode.Text = -1
        InfoSingleForm.Owner = Me
        InfoSingleForm.Show()
        InfoSingleForm.BringToFront()
    End Sub

    Private Sub ModifyPoruku()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        ' Only message entries (Tag "3") carry a message ID in ToolTipText.
        If LV.SelectedItems(0).Tag <> "3" Then Exit Sub

        Try
            InfoSingleForm.Close()
        Catch ex As Exception
        End Try

        InfoSingleForm.lblCode.Text = LV.SelectedItems(0).ToolTipText
        InfoSingleForm.Owner = Me
        InfoSingleForm.Show()
        InfoSingleForm.BringToFront()
    End Sub

    Private Sub DeletePoruku()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If LV.SelectedItems(0).Tag <> "3" Then Exit Sub

        ' The answer is read from the global gYesNo after ShowYesNo returns, and a nonzero value
        ' goes on to delete.
        Call modPomocneFunkcije.ShowYesNo(LoadRes(58, -1), LV.SelectedItems(0).Text, LoadRes(17, -1))

        If gYesNo <> 0 Then

            Dim DbC As SqlClient.SqlCommand
            ' The message ID from ToolTipText is passed as a parameter rather than joined into the
            ' SQL text.
            Dim SQL As String = "DELETE FROM dbo.tblPoruke WHERE ID=@ID"
            DbC = New SqlClient.SqlCommand(SQL, AppGetDB)
            With DbC
                .CommandType = CommandType.Text
                .Parameters.AddWithValue("@ID", LV.SelectedItems(0).ToolTipText)
                .ExecuteNonQuery()
                .Dispose()
            End With

            ' Rebuilding the list removes the deleted entry and also starts the background threads
            ' again.
            PopulateLV()
        End If
    End Sub

    ''' <summary>
    ''' classSync receives this form, and the thread runs its ProvjeriVerziju. Being a background
    ''' thread, it does not keep the process alive when the application closes.
    ''' </summary>
    Private Sub VerzijaThreadStart()
        Dim aSync As classSync = New classSync(Me)
        Dim t As New Threading.Thread(AddressOf aSync.ProvjeriVerziju)
        With t
            .Name = "Verzija"
            .IsBackground = True
            .Start()
        End With
    End Sub

    Public Sub VerzijaThreadEnd(ByVal MyMessage As String, ByVal MyMessage2 As String)

        If MyMessage = "" Then Exit Sub

        Dim iL As Integer = MyMessage.LastIndexOf(".")
        If iL <> -1 Then MyMessage = MyMessage.Substring(0, iL)

        Dim IT As ListViewItem
        IT = New ListViewItem
        IT.Text = "  • " & LoadRes(783, -1) & " (" & MyMessage & ")"
        IT.Tag = "-1"
        IT.ToolTipText = MyMessage2
        LV.Items.Add(IT)

        ' Selecting the first entry again keeps a selection after the append. Any error from doing
        ' so is swallowed.
        Try
            LV.Items.Item(0).Selected = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as VerzijaThreadStart, using classSyncKurs and its ProvjeriKurs method.
    ''' </summary>
    Private Sub KursThreadStart()
        Dim aSync As classSyncKurs = New classSyncKurs(Me)
        Dim t As New Threading.Thread(AddressOf aSync.ProvjeriKurs)
        With t
            .Name = "Kurs"
            .IsBackground = True
            .Start()
        End With
    End Sub

    ''' <summary>
    ''' An empty message adds nothing. Otherwise the entry gets Tag "-2", which opens ValuteForm
    ''' with "Sifrarnik" as the caller, and it has an empty tooltip since no ID is needed.
    ''' </summary>
    Public Sub KursThreadEnd(ByVal MyMessage As String)

        If MyMessage = "" Then Exit Sub

        Dim IT As ListViewItem = New ListViewItem
        IT.Text = "  • " & LoadRes(784, -1) & " (" & MyMessage & ")"
        IT.Tag = "-2"
        IT.ToolTipText = ""
        LV.Items.Add(IT)

        Try
            LV.Items.Item(0).Selected = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A manual refresh reruns every query and starts the background threads again.
    ''' </summary>
    Private Sub lnkRefresh_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkRefresh.LinkClicked
        PopulateLV()
    End Sub


End Class
