' Lets the user filter public-lighting evaluation records and print them as a report. On load,
' five list views are filled and every item in them is checked. Printaj then reads the checked
' items, the radio buttons, the three-state check boxes and the text boxes to build one SELECT
' over tblEvaluacijaEfikasnost. It fills a DataSet from that query, may drop rows, and builds a
' light-source text for each row. The result goes to OpenReport. The list views must be filled
' before printing, because each filter is built from the Text of the checked items, which holds
' the database key.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.DataView
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class EvaluacijaEnergetskaJRWizard

    ''' <summary>
    ''' The fill order does not matter: each Populate routine works on its own list view and runs
    ''' its own query.
    ''' </summary>
    Private Sub EvaluacijaEnergetskaJRWizard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateLVProjekti()
        PopulateLVTip()
        PopulateLVParteri()
        PopulateLVLokacije()
        PopulateLVOcekivaniVijek()
    End Sub

    ''' <summary>
    ''' Lists the projects the user may see, as rows of ID and short name, all checked. An item's
    ''' Text is the ProjectID, and Printaj later joins these IDs into an IN list.
    ''' </summary>
    Private Sub PopulateLVProjekti()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Dim sSQL As String = ""

        sSQL = "SELECT dbo.tblProjects.ProjectID, dbo.tblProjects.ProjectShortName, dbo.tblUsersProjects.UserID, dbo.tblUsersProjects.AccessLevel, dbo.tblProjects.BrRacunSpec,  " & vbNewLine
        sSQL = sSQL & " dbo.tblProjects.BrRacunLoc " & vbNewLine
        sSQL = sSQL & " FROM dbo.tblProjects INNER JOIN " & vbNewLine
        sSQL = sSQL & " dbo.tblUsersProjects ON dbo.tblProjects.ProjectID = dbo.tblUsersProjects.ProjectID " & vbNewLine
        ' Keeps projects where gUserID has a nonzero AccessLevel and WEB = 1, and only those that
        ' have at least one evaluation record, so no choice leads to an empty result.
        sSQL = sSQL & " WHERE (dbo.tblUsersProjects.UserID = @UserID) AND (dbo.tblUsersProjects.AccessLevel <> 0) AND (dbo.tblProjects.WEB = 1) " & vbNewLine
        sSQL = sSQL & " AND (dbo.tblProjects.ProjectID IN (SELECT DISTINCT ProjectID FROM dbo.tblEvaluacijaEfikasnost)) "
        sSQL = sSQL & " ORDER BY dbo.tblProjects.ProjectShortName " & vbNewLine


        Dim cmd As New SqlCommand(sSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim param As New SqlParameter("@UserID", SqlDbType.Int)
        param.Value = gUserID
        cmd.Parameters.Add(param)
        Dim dr As SqlDataReader = cmd.ExecuteReader
        cmd.Dispose()

        Dim oItem As ListViewItem

        LVProjekti.Items.Clear()
        Do While dr.Read
            oItem = New ListViewItem
            ' The Text must be the numeric key and not the name, because Printaj puts it unquoted
            ' into the IN clause.
            oItem.Text = dr("ProjectID")
            oItem.SubItems.Add(NullToPrazno(dr("ProjectShortName")))
            oItem.Checked = True
            LVProjekti.Items.Add(oItem)
        Loop
        dr.Close()
        ' Selecting the first row only highlights it; Printaj reads CheckedItems, never the
        ' selection.
        If LVProjekti.Items.Count > 0 Then
            LVProjekti.Items(0).Selected = True
        End If
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' Adds one fixed, checked type. With a single item, the TIP filter in Printaj can never be
    ''' appended: the checked count is always 0 or equal to the item count.
    ''' </summary>
    Private Sub PopulateLVTip()

        Dim oItem As ListViewItem
        oItem = New ListViewItem
        oItem.Text = "Javna Rasvjeta"
        oItem.SubItems.Add("Javna Rasvjeta")
        oItem.Checked = True
        LVTip.Items.Add(oItem)
        If LVTip.Items.Count > 0 Then
            LVTip.Items(0).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Lists only partners that appear in the evaluation table, sorted by name and all checked. The
    ''' Text is the PartnerID used in the IN filter.
    ''' </summary>
    Private Sub PopulateLVParteri()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Dim sSQL As String = ""

        sSQL = "SELECT PartnerID,PartnerName FROM tblPartners "
        sSQL = sSQL & " WHERE (dbo.tblPartners.PartnerID IN (SELECT DISTINCT PartnerID FROM dbo.tblEvaluacijaEfikasnost)) "
        sSQL = sSQL & " ORDER BY PartnerName  "

        Dim cmd As New SqlCommand(sSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dr As SqlDataReader = cmd.ExecuteReader
        cmd.Dispose()

        Dim oItem As ListViewItem

        LVPartneri.Items.Clear()
        Do While dr.Read
            oItem = New ListViewItem
            oItem.Text = dr("PartnerID")
            oItem.SubItems.Add(NullToPrazno(dr("PartnerName")))
            oItem.Checked = True
            LVPartneri.Items.Add(oItem)
        Loop
        dr.Close()
        If LVPartneri.Items.Count > 0 Then
            LVPartneri.Items(0).Selected = True
        End If
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Lists cities by GradID. Only IDs used as LokacijaID in the evaluation table are included, so
    ''' the list matches the LokacijaID filter in Printaj.
    ''' </summary>
    Private Sub PopulateLVLokacije()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Dim sSQL As String = ""

        sSQL = "SELECT GradID,GradNaziv FROM tblGradovi "
        sSQL = sSQL & " WHERE (dbo.tblGradovi.GradID IN (SELECT DISTINCT LokacijaID FROM dbo.tblEvaluacijaEfikasnost)) "
        sSQL = sSQL & " ORDER BY GradNaziv  "

        Dim cmd As New SqlCommand(sSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dr As SqlDataReader = cmd.ExecuteReader
        cmd.Dispose()

        Dim oItem As ListViewItem

        LVLokacije.Items.Clear()
        Do While dr.Read
            oItem = New ListViewItem
            oItem.Text = dr("GradID")
            oItem.SubItems.Add(NullToPrazno(dr("GradNaziv")))
            oItem.Checked = True
            LVLokacije.Items.Add(oItem)
        Loop
        dr.Close()
        If LVLokacije.Items.Count > 0 Then
            LVLokacije.Items(0).Selected = True
        End If
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Builds six fixed lifetime categories. Each Text, 0 to 5, is the code compared with
    ''' JR31_OcekivaniVijek; the second column is only a label.
    ''' </summary>
    Private Sub PopulateLVOcekivaniVijek()
        Dim oItem As ListViewItem
        oItem = New ListViewItem
        ' Code 0 marks records with no reported lifetime. For example, unchecking only this item
        ' makes Printaj add "JR31_OcekivaniVijek IN(1,2,3,4,5)".
        oItem.Text = CStr(0)
        oItem.SubItems.Add("<nije prijavljen podatak>")
        oItem.Checked = True
        LVOcekivaniVijek.Items.Add(oItem)
        oItem = New ListViewItem
        oItem.Text = CStr(1)
        oItem.SubItems.Add("1,0 - 5.000 - 10.000 sati")
        oItem.Checked = True
        LVOcekivaniVijek.Items.Add(oItem)
        oItem = New ListViewItem
        oItem.Text = CStr(2)
        oItem.SubItems.Add("0,9 - 11.000 - 20.000 sati")
        oItem.Checked = True
        LVOcekivaniVijek.Items.Add(oItem)
        oItem = New ListViewItem
        oItem.Text = CStr(3)
        oItem.SubItems.Add("0,8 - 21.000 - 30.000 sati")
        oItem.Checked = True
        LVOcekivaniVijek.Items.Add(oItem)
        oItem = New ListViewItem
        oItem.Text = CStr(4)
        oItem.SubItems.Add("0,7 - 31.000 - 40.000 sati")
        oItem.Checked = True
        LVOcekivaniVijek.Items.Add(oItem)
        oItem = New ListViewItem
        oItem.Text = CStr(5)
        oItem.SubItems.Add("0,6 - 41.000 sati i više")
        oItem.Checked = True
        LVOcekivaniVijek.Items.Add(oItem)
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Call Printaj()
    End Sub

    ''' <summary>
    ''' Clicking any header inverts each item on its own rather than checking all. For example,
    ''' three items with one checked end with two checked. If all items are checked, one click
    ''' clears them all.
    ''' </summary>
    Private Sub LVProjekti_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVProjekti.ColumnClick
        Dim ii As Integer = 0
        For ii = 0 To LVProjekti.Items.Count - 1
            LVProjekti.Items(ii).Checked = Not LVProjekti.Items(ii).Checked
        Next

    End Sub

    ''' <summary>
    ''' With the single type item, a click just toggles it. Both states leave the query without a
    ''' TIP filter, since all-checked and none-checked are both treated as no restriction.
    ''' </summary>
    Private Sub LVTip_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVTip.ColumnClick
        Dim ii As Integer = 0
        For ii = 0 To LVTip.Items.Count - 1
            LVTip.Items(ii).Checked = Not LVTip.Items(ii).Checked
        Next

    End Sub
    Private Sub LVPartneriColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVPartneri.ColumnClick
        Dim ii As Integer = 0
        For ii = 0 To LVPartneri.Items.Count - 1
            LVPartneri.Items(ii).Checked = Not LVPartneri.Items(ii).Checked
        Next
    End Sub

    Private Sub LVLokacijeColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVLokacije.ColumnClick
        Dim ii As Integer = 0
        For ii = 0 To LVLokacije.Items.Count - 1
            LVLokacije.Items(ii).Checked = Not LVLokacije.Items(ii).Checked
        Next
    End Sub

    ''' <summary>
    ''' Builds the report query from the form state, runs it, filters and enriches the rows in
    ''' memory, then opens the report. It exits early, showing a message, only when the score range
    ''' cannot be parsed.
    ''' </summary>
    Private Sub Printaj()
        Dim sSQL As String
        Dim cmd As SqlCommand
        Dim ds As New DataSet
        Dim ii As Integer = 0
        Dim bShow As Boolean
        Dim iBodoviOd As Integer = 0
        Dim iBodoviDo As Integer = 0


        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        sSQL = "SELECT "
        ' The grouping field is always returned under the alias ProjectShortName, whichever radio
        ' button is chosen, so later code sees one fixed column set.
        If rbTip.Checked Then
            sSQL = sSQL & " dbo.tblEvaluacijaEfikasnost.TIP AS ProjectShortName, "
        ElseIf rbKanton.Checked Then
            sSQL = sSQL & " dbo.tblGradovi.Regija AS ProjectShortName, "
        ElseIf rbPartner.Checked Then
            sSQL = sSQL & " dbo.tblPartners.PartnerName AS ProjectShortName, "
        ElseIf rbTipVlasnistva.Checked Then
            ' The WHERE clause below fixes TIP to 'Javna Rasvjeta', so this CASE always takes
            ' TipVlasnistvaJR in this form.
            sSQL = sSQL & " CASE WHEN dbo.tblEvaluacijaEfikasnost.TIP='Nestambeni Objekti' THEN "
            sSQL = sSQL & " dbo.tblEvaluacijaEfikasnost.TipVlasnistva ELSE "
            sSQL = sSQL & " dbo.tblEvaluacijaEfikasnost.TipVlasnistvaJR END AS ProjectShortName, "
        End If
        ' WBCode starts as an empty string for every row. It is a blank text column that the loop
        ' after the query fills with light-source descriptions.
        sSQL = sSQL & " dbo.tblEvaluacijaEfikasnost.ID AS TenderID, "
        sSQL = sSQL & " '' AS WBCode, "
        ' ISNULL turns each missing part into an empty string so that one NULL does not make the
        ' whole contact line NULL. For example, a region with no contact data still yields the
        ' region followed by " - " and spaces.
        sSQL = sSQL & " ISNULL(dbo.tblGradovi.Regija,N'') + N' - ' + ISNULL(dbo.tblEvaluacijaEfikasnost.Kontakt,N'') + N' ' + ISNULL(dbo.tblEvaluacijaEfikasnost.Tel ,N'') + N' ' + ISNULL(dbo.tblEvaluacijaEfikasnost.Fax ,N'')+ N' ' + ISNULL(dbo.tblEvaluacijaEfikasnost.Email ,N'') AS NazivEng,  " & vbNewLine
        sSQL = sSQL & " dbo.tblEvaluacijaEfikasnost.Naziv AS NazivLoc, dbo.tblPartners.PartnerName AS PartnerName, dbo.tblGradovi.GradNaziv AS GradNaziv,  " & vbNewLine
        sSQL = sSQL & " dbo.tblEvaluacijaEfikasnost.JP_TroskoviElEnergije AS Potpisan, "
        sSQL = sSQL & " dbo.tblEvaluacijaEfikasnost.JP_PotrosnjaElEnergije AS Ugovoreno,  " & vbNewLine
        sSQL = sSQL & " dbo.tblEvaluacijaEfikasnost.VrijednostProjekta AS Aneks, "
        ' As with the ownership CASE, the fixed TIP condition means Dug is always JPU_BB here.
        ' That is the same column the score range filters on.
        sSQL = sSQL & " CASE WHEN dbo.tblEvaluacijaEfikasnost.TIP='Nestambeni Objekti' THEN dbo.tblEvaluacijaEfikasnost.EFU_BB ELSE dbo.tblEvaluacijaEfikasnost.JPU_BB END AS Dug, "
        sSQL = sSQL & " ISNULL(dbo.tblEvaluacijaEfikasnost.RedniBroj,N'') AS Pot, " & vbNewLine
        sSQL = sSQL & " JR21_Tip10, JR21_Tip09, JR21_Tip08, JR21_Tip07, JR21_Tip06, "
        sSQL = sSQL & " ISNULL(dbo.tblEvaluacijaEfikasnost.RedniBroj,'') AS F1, "
        sSQL = sSQL & " ISNULL(dbo.tblEvaluacijaEfikasnost.Protokol,'') AS F2 "
        sSQL = sSQL & " FROM dbo.tblEvaluacijaEfikasnost INNER JOIN " & vbNewLine
        sSQL = sSQL & " dbo.tblPartners ON dbo.tblEvaluacijaEfikasnost.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbNewLine
        sSQL = sSQL & " dbo.tblGradovi ON dbo.tblEvaluacijaEfikasnost.LokacijaID = dbo.tblGradovi.GradID " & vbNewLine
        ' Each later condition begins with " AND ", so it can be added after this base WHERE in
        ' any combination.
        sSQL = sSQL & " WHERE dbo.tblEvaluacijaEfikasnost.TIP='Javna Rasvjeta' "

        ' A list adds a filter only when some but not all of its items are checked. Checking none
        ' and checking all both leave the data unfiltered. For example, projects 4 and 7 checked
        ' out of three give " AND ...ProjectID IN (4,7) ".
        If LVProjekti.Items.Count <> LVProjekti.CheckedItems.Count AndAlso LVProjekti.CheckedItems.Count > 0 Then
            Dim sFilter As String
            sFilter = ""
            ' The first ID is written without a comma and later ones are prefixed with ",", so the
            ' list has no leading or trailing separator.
            For ii = 0 To LVProjekti.CheckedItems.Count - 1
                If sFilter = "" Then
                    sFilter = LVProjekti.CheckedItems(ii).Text
                Else
                    sFilter = sFilter & "," & LVProjekti.CheckedItems(ii).Text
                End If
            Next
            sSQL = sSQL & " AND dbo.tblEvaluacijaEfikasnost.ProjectID IN (" & sFilter & ") "
        End If

        ' Unlike the numeric lists, type values are strings, so each one is wrapped in single
        ' quotes.
        If LVTip.Items.Count <> LVTip.CheckedItems.Count AndAlso LVTip.CheckedItems.Count > 0 Then
            Dim sFilter As String
            sFilter = ""
            For ii = 0 To LVTip.CheckedItems.Count - 1
                If sFilter = "" Then
                    sFilter = "'" & LVTip.CheckedItems(ii).Text & "'"
                Else
                    sFilter = sFilter & ",'" & LVTip.CheckedItems(ii).Text & "'"
                End If
            Next
            sSQL = sSQL & " AND dbo.tblEvaluacijaEfikasnost.TIP IN (" & sFilter & ") "
        End If

        ' partner
        If LVPartneri.Items.Count <> LVPartneri.CheckedItems.Count AndAlso LVPartneri.CheckedItems.Count > 0 Then
            Dim sFilter As String
            sFilter = ""
            For ii = 0 To LVPartneri.CheckedItems.Count - 1
                If sFilter = "" Then
                    sFilter = LVPartneri.CheckedItems(ii).Text
                Else
                    sFilter = sFilter & "," & LVPartneri.CheckedItems(ii).Text
                End If
            Next
            sSQL = sSQL & " AND dbo.tblEvaluacijaEfikasnost.PartnerID IN (" & sFilter & ") "
        End If
        ' lokacije
        If LVLokacije.Items.Count <> LVLokacije.CheckedItems.Count AndAlso LVLokacije.CheckedItems.Count > 0 Then
            Dim sFilter As String
            sFilter = ""
            For ii = 0 To LVLokacije.CheckedItems.Count - 1
                If sFilter = "" Then
                    sFilter = LVLokacije.CheckedItems(ii).Text
                Else
                    sFilter = sFilter & "," & LVLokacije.CheckedItems(ii).Text
                End If
            Next
            sSQL = sSQL & " AND dbo.tblEvaluacijaEfikasnost.LokacijaID IN (" & sFilter & ") "
        End If
        ' ocekivani vijek
        If LVOcekivaniVijek.CheckedItems.Count > 0 Then
            If LVOcekivaniVijek.CheckedItems.Count <> LVOcekivaniVijek.Items.Count Then
                Dim sFilter As String
                sFilter = ""
                For ii = 0 To LVOcekivaniVijek.CheckedItems.Count - 1
                    If sFilter = "" Then
                        sFilter = LVOcekivaniVijek.CheckedItems(ii).Text
                    Else
                        sFilter = sFilter & "," & LVOcekivaniVijek.CheckedItems(ii).Text
                    End If
                Next
                sSQL = sSQL & " AND dbo.tblEvaluacijaEfikasnost.JR31_OcekivaniVijek IN(" & sFilter & ") "
            End If
        End If
        ' namjena (tip)
        If chkJR12_10.CheckState = CheckState.Checked Then
            sSQL = sSQL & " AND dbo.tblEvaluacijaEfikasnost.JR12_Namjena10 = 1 "
        ElseIf chkJR12_10.CheckState = CheckState.Unchecked Then
            sSQL = sSQL & " AND dbo.tblEvaluacijaEfikasnost.JR12_Namjena10 = 0 "
        End If
        If chkJR12_09.CheckState = CheckState.Checked Then
            sSQL = sSQL & " AND dbo.tblEvaluacijaEfikasnost.JR12_Namjena09 = 1 "
        ElseIf chkJR12_09.CheckState = CheckState.Unchecked Then
            sSQL = sSQL & " AND dbo.tblEvaluacijaEfikasnost.JR12_Namjena09 = 0 "
        End If
        If chkJR12_08.CheckState = CheckState.Checked Then
            sSQL = sSQL & " AND dbo.tblEvaluacijaEfikasnost.JR12_Namjena08 = 1 "
        ElseIf chkJR12_08.CheckState = CheckState.Unchecked Then
            sSQL = sSQL & " AND dbo.tblEvaluacijaEfikasnost.JR12_Namjena08 = 0 "
        End If
        If chkJR12_07.CheckState = CheckState.Checked Then
            sSQL = sSQL & " AND dbo.tblEvaluacijaEfikasnost.JR12_Namjena07 = 1 "
        ElseIf chkJR12_07.CheckState = CheckState.Unchecked Then
            sSQL = sSQL & " AND dbo.tblEvaluacijaEfikasnost.JR12_Namjena07 = 0 "
        End If
        If chkJR12_06.CheckState = CheckState.Checked Then
            sSQL = sSQL & " AND dbo.tblEvaluacijaEfikasnost.JR12_Namjena06 = 1 "
        ElseIf chkJR12_06.CheckState = CheckState.Unchecked Then
            sSQL = sSQL & " AND dbo.tblEvaluacijaEfikasnost.JR12_Namjena06 = 0 "
        End If
        ' tip izvora svjetlosti
        If chkJR21_10.CheckState = CheckState.Checked Then
            sSQL = sSQL & " AND dbo.tblEvaluacijaEfikasnost.JR21_Tip10 = 1 "
        ElseIf chkJR21_10.CheckState = CheckState.Unchecked Then
            sSQL = sSQL & " AND dbo.tblEvaluacijaEfikasnost.JR21_Tip10 = 0 "
        End If
        If chkJR21_09.CheckState = CheckState.Checked Then
            sSQL = sSQL & " AND dbo.tblEvaluacijaEfikasnost.JR21_Tip09 = 1 "
        ElseIf chkJR21_09.CheckState = CheckState.Unchecked Then
            sSQL = sSQL & " AND dbo.tblEvaluacijaEfikasnost.JR21_Tip09 = 0 "
        End If
        If chkJR21_08.CheckState = CheckState.Checked Then
            sSQL = sSQL & " AND dbo.tblEvaluacijaEfikasnost.JR21_Tip08 = 1 "
        ElseIf chkJR21_08.CheckState = CheckState.Unchecked Then
            sSQL = sSQL & " AND dbo.tblEvaluacijaEfikasnost.JR21_Tip08 = 0 "
        End If
        If chkJR21_07.CheckState = CheckState.Checked Then
            sSQL = sSQL & " AND dbo.tblEvaluacijaEfikasnost.JR21_Tip07 = 1 "
        ElseIf chkJR21_07.CheckState = CheckState.Unchecked Then
            sSQL = sSQL & " AND dbo.tblEvaluacijaEfikasnost.JR21_Tip07 = 0 "
        End If
        If chkJR21_06.CheckState = CheckState.Checked Then
            sSQL = sSQL & " AND dbo.tblEvaluacijaEfikasnost.JR21_Tip06 = 1 "
        ElseIf chkJR21_06.CheckState = CheckState.Unchecked Then
            sSQL = sSQL & " AND dbo.tblEvaluacijaEfikasnost.JR21_Tip06 = 0 "
        End If


        ' bodovi
        If chkBodovi.Checked Then
            Try
                Dim myList As [String]() = txtBodovi.Text.Split(New [Char]() {"-"c})
                iBodoviOd = CInt(myList(0))
                iBodoviDo = CInt(myList(1))
            Catch excf As Exception
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                MsgBox("Neispravan unos bodova (npr. 10-50).")
                Exit Sub
            End Try
            ' BETWEEN includes both ends. If the first number is larger than the second, no row
            ' matches.
            sSQL = sSQL & " AND (dbo.tblEvaluacijaEfikasnost.JPU_BB BETWEEN " & iBodoviOd & " AND " & iBodoviDo & ") "
        End If
        ' redni broj
        If txtRedni.Text <> "" Then
            sSQL = sSQL & " AND dbo.tblEvaluacijaEfikasnost.RedniBroj LIKE '%' + @RedniBroj + '%' "
        End If

        sSQL = sSQL & " ORDER BY dbo.tblEvaluacijaEfikasnost.ID " & vbNewLine


        cmd = New SqlCommand(sSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        ' This check must match the one that added @RedniBroj to the SQL text; otherwise the
        ' command would name a parameter that does not exist, or add one that is never used.
        If txtRedni.Text <> "" Then
            cmd.Parameters.Add("@RedniBroj", SqlDbType.NVarChar).Value = txtRedni.Text
        End If
        Dim da As New SqlDataAdapter(cmd)
        da.Fill(ds)
        da.Dispose()
        cmd.Dispose()

        ' When chkBold is checked, only rows whose F1 contains "_EA" or whose F2 contains "-EE"
        ' are kept. ISNULL in the query made both columns strings, so ToString is never called on
        ' DBNull.
        If chkBold.Checked Then
            ' The loop runs from the last row to the first, so RemoveAt does not shift the rows
            ' still to be checked.
            For ii = ds.Tables(0).Rows.Count - 1 To 0 Step -1
                bShow = False
                If ds.Tables(0).Rows(ii)("F1").ToString.Contains("_EA") Then
                    bShow = True
                ElseIf ds.Tables(0).Rows(ii)("F2").ToString.Contains("-EE") Then
                    bShow = True
                End If
                If bShow = False Then
                    ds.Tables(0).Rows.RemoveAt(ii)
                End If
            Next
        End If
        ds.AcceptChanges()

        ' For each row, the description of every light-source flag equal to 1 is added to WBCode
        ' in the order 10, 09, 08, 07, 06, separated by ", ". For example, flags 09 and 06 give
        ' the CFL text, then ", ", then the LED text. With no flags set, WBCode stays empty.
        For ii = 0 To ds.Tables(0).Rows.Count - 1
            ' NullToNula is applied before the comparison with 1, so a flag column that is NULL in
            ' the database is not compared directly.
            If NullToNula(ds.Tables(0).Rows(ii).Item("JR21_Tip10")) = 1 Then
                If ds.Tables(0).Rows(ii).Item("WBCode") = "" Then
                    ds.Tables(0).Rows(ii).Item("WBCode") = "Visokotlačne živine sijalice ili kombinacija više vrsta rasvjetnih tijela sa učešćem visokotlačnih živinih sijalica najmanje 70%"
                Else
                    ds.Tables(0).Rows(ii).Item("WBCode") = ds.Tables(0).Rows(ii).Item("WBCode") & ", Visokotlačne živine sijalice ili kombinacija više vrsta rasvjetnih tijela sa učešćem visokotlačnih živinih sijalica najmanje 70%"
                End If
            End If
            If NullToNula(ds.Tables(0).Rows(ii).Item("JR21_Tip09")) = 1 Then
                If ds.Tables(0).Rows(ii).Item("WBCode") = "" Then
                    ds.Tables(0).Rows(ii).Item("WBCode") = "CFL/štedne sijalice ili kombinacija različitih vrsta rasvjetnih tijela sa učešćem CFL sijalica najmanje 70%"
                Else
                    ds.Tables(0).Rows(ii).Item("WBCode") = ds.Tables(0).Rows(ii).Item("WBCode") & ", CFL/štedne sijalice ili kombinacija različitih vrsta rasvjetnih tijela sa učešćem CFL sijalica najmanje 70%"
                End If
            End If
            If NullToNula(ds.Tables(0).Rows(ii).Item("JR21_Tip08")) = 1 Then
                If ds.Tables(0).Rows(ii).Item("WBCode") = "" Then
                    ds.Tables(0).Rows(ii).Item("WBCode") = "Metalhalogene sijalice ili kombinacija različitih vrsta rasvjetnih tijela sa učešćem metalhalogenih najmanje 70%"
                Else
                    ds.Tables(0).Rows(ii).Item("WBCode") = ds.Tables(0).Rows(ii).Item("WBCode") & ", Metalhalogene sijalice ili kombinacija različitih vrsta rasvjetnih tijela sa učešćem metalhalogenih najmanje 70%"
                End If
            End If
            If NullToNula(ds.Tables(0).Rows(ii).Item("JR21_Tip07")) = 1 Then
                If ds.Tables(0).Rows(ii).Item("WBCode") = "" Then
                    ds.Tables(0).Rows(ii).Item("WBCode") = "Visokotlačne natrijeve sijalice ili kombinacija različitih vrsta rasvjetnih tijela sa učešćem visokotlačnih natrijevih sijalica najmanje 70%"
                Else
                    ds.Tables(0).Rows(ii).Item("WBCode") = ds.Tables(0).Rows(ii).Item("WBCode") & ", Visokotlačne natrijeve sijalice ili kombinacija različitih vrsta rasvjetnih tijela sa učešćem visokotlačnih natrijevih sijalica najmanje 70%"
                End If
            End If
            If NullToNula(ds.Tables(0).Rows(ii).Item("JR21_Tip06")) = 1 Then
                If ds.Tables(0).Rows(ii).Item("WBCode") = "" Then
                    ds.Tables(0).Rows(ii).Item("WBCode") = "LED rasvjeta ili kombinacija različitih vrsta sa učešćem LED najmanje 70%"
                Else
                    ds.Tables(0).Rows(ii).Item("WBCode") = ds.Tables(0).Rows(ii).Item("WBCode") & ", LED rasvjeta ili kombinacija različitih vrsta sa učešćem LED najmanje 70%"
                End If
            End If
        Next
        ' Commits the text edits so the table holds only unchanged rows when it is handed on.
        ds.AcceptChanges()

        ' Hands the prepared DataSet to OpenReport under the report name TenderiKupciPrint. The
        ' meaning of the fixed string arguments is defined inside OpenReport, and ds is disposed
        ' only after this call returns.
        Call OpenReport("TenderiKupciPrint", ds, "BRITENEX", "True", "2000", "EF", "JR", "", "", "", "", "", "")

        ds.Dispose()

    End Sub

End Class
