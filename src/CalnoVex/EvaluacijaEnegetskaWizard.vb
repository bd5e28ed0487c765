' Lets the user narrow the records of tblEvaluacijaEfikasnost through six check lists, several
' tri-state check boxes, an area limit, a points range and an ordinal-number search, and then
' prints the matching rows. Load fills every list with all items checked, and a column-header
' click inverts the checks of that list. Printaj turns the current choices into one SQL text,
' fetches the rows into a DataSet, can drop rows by marker, and writes the heating-source names
' into the Potpisan column. It then passes the DataSet to OpenReport. The item Text of each list
' is the value that Printaj places in its IN clauses.
Imports System.Data.Sql
Imports System.Data.SqlClient

Public Class EvaluacijaEnegetskaWizard

    ''' <summary>
    ''' Each list is filled once, here. PopulateLVTip, PopulateLVNamjenaObjekta and
    ''' PopulateLVPrimjenjenost never clear their lists, so calling them a second time would add the
    ''' items again.
    ''' </summary>
    Private Sub EvaluacijaEnegetskaWizard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateLVProjekti()
        PopulateLVTip()
        PopulateLVParteri()
        PopulateLVLokacije()
        PopulateLVNamjenaObjekta()
        PopulateLVPrimjenjenost()

        ' FormatNumber shows it as 50,00 or 50.00 depending on culture. The value is only applied
        ' when chkPovrsina is ticked.
        txtPovrsina.Text = FormatNumber(50, 2)

    End Sub
    ''' <summary>
    ''' Lists only projects that pass three tests: the user in gUserID has a nonzero AccessLevel,
    ''' WEB = 1, and the project has at least one row in tblEvaluacijaEfikasnost. Each item's Text
    ''' is the ProjectID, which Printaj joins unquoted into "ProjectID IN (...)", so it must stay
    ''' numeric.
    ''' </summary>
    Private Sub PopulateLVProjekti()
        Cursor.Current = Cursors.WaitCursor
        Dim sSQL As String
        Dim pParam As SqlParameter

        sSQL = ""
        sSQL = "SELECT dbo.tblProjects.ProjectID, dbo.tblProjects.ProjectShortName, dbo.tblUsersProjects.UserID, dbo.tblUsersProjects.AccessLevel, dbo.tblProjects.BrRacunSpec,  " & vbCrLf
        sSQL &= " dbo.tblProjects.BrRacunLoc " & vbCrLf
        sSQL &= " FROM dbo.tblProjects INNER JOIN " & vbCrLf
        sSQL &= " dbo.tblUsersProjects ON dbo.tblProjects.ProjectID = dbo.tblUsersProjects.ProjectID " & vbCrLf
        sSQL &= " WHERE (dbo.tblUsersProjects.UserID = @UserID) AND (dbo.tblUsersProjects.AccessLevel <> 0) AND (dbo.tblProjects.WEB = 1) " & vbCrLf
        sSQL &= " AND (dbo.tblProjects.ProjectID IN (SELECT DISTINCT ProjectID FROM dbo.tblEvaluacijaEfikasnost)) "
        sSQL &= " ORDER BY dbo.tblProjects.ProjectShortName " & vbCrLf

        Dim sMyCommand As New SqlCommand(sSQL, AppGetDB)
        sMyCommand.CommandType = CommandType.Text

        ' The user id is bound as an Int parameter rather than spliced into the SQL text.
        pParam = New SqlParameter("@UserID", SqlDbType.Int)
        pParam.Value = gUserID
        sMyCommand.Parameters.Add(pParam)


        Dim xRead As SqlDataReader = sMyCommand.ExecuteReader
        sMyCommand.Dispose()

        LVProjekti.Items.Clear()
        Dim oLVItems As ListViewItem
        While xRead.Read
            oLVItems = New ListViewItem
            ' The id goes into the item Text and the short name into the first sub-item. Only the
            ' Text reaches the query in Printaj.
            oLVItems.Text = xRead.Item("ProjectID")
            oLVItems.SubItems.Add(NullToPrazno(xRead.Item("ProjectShortName")))

            ' Starting with every item checked means Printaj adds no project clause until the user
            ' unchecks something.
            oLVItems.Checked = True
            LVProjekti.Items.Add(oLVItems)
        End While
        xRead.Close()

        ' Selection only highlights a row. Printaj reads CheckedItems, not the selection.
        If LVProjekti.Items.Count > 0 Then
            LVProjekti.Items(0).Selected = True
        End If
        Cursor.Current = Cursors.Default

    End Sub
    ''' <summary>
    ''' Holds one fixed type. With a single item the checked count is always either 0 or equal to
    ''' the total, so Printaj's TIP IN clause is never added, and the fixed WHERE on 'Nestambeni
    ''' Objekti' does the type filtering.
    ''' </summary>
    Private Sub PopulateLVTip()
        Dim oLVItems As ListViewItem

        oLVItems = New ListViewItem
        oLVItems.Text = "Nestambeni Objekti"
        oLVItems.SubItems.Add("Nestambeni Objekti")
        oLVItems.Checked = True
        LVTip.Items.Add(oLVItems)

        If LVTip.Items.Count > 0 Then
            LVTip.Items(0).Selected = True
        End If

    End Sub
    ''' <summary>
    ''' Offers only partners referenced by at least one evaluation row. The item Text is the
    ''' PartnerID, which Printaj matches against tblEvaluacijaEfikasnost.PartnerID.
    ''' </summary>
    Private Sub PopulateLVParteri()
        Cursor.Current = Cursors.WaitCursor
        Dim sSQL As String
        Dim pParam As SqlParameter

        sSQL = ""
        sSQL = "SELECT PartnerID,PartnerName FROM tblPartners "
        sSQL &= " WHERE (dbo.tblPartners.PartnerID IN (SELECT DISTINCT PartnerID FROM dbo.tblEvaluacijaEfikasnost)) "
        sSQL &= " ORDER BY PartnerName  "

        Dim sMyCommand As New SqlCommand(sSQL, AppGetDB)
        sMyCommand.CommandType = CommandType.Text


        Dim xRead As SqlDataReader = sMyCommand.ExecuteReader
        sMyCommand.Dispose()

        LVPartneri.Items.Clear()
        Dim oLVItems As ListViewItem
        While xRead.Read
            oLVItems = New ListViewItem
            oLVItems.Text = xRead.Item("PartnerID")
            oLVItems.SubItems.Add(NullToPrazno(xRead.Item("PartnerName")))

            oLVItems.Checked = True
            LVPartneri.Items.Add(oLVItems)
        End While
        xRead.Close()

        If LVPartneri.Items.Count > 0 Then
            LVPartneri.Items(0).Selected = True
        End If
        Cursor.Current = Cursors.Default

    End Sub
    ''' <summary>
    ''' Offers only towns whose GradID appears as a LokacijaID in the evaluation table. The item
    ''' Text is that GradID, which Printaj matches against LokacijaID.
    ''' </summary>
    Private Sub PopulateLVLokacije()
        Cursor.Current = Cursors.WaitCursor
        Dim sSQL As String
        Dim pParam As SqlParameter

        sSQL = ""
        sSQL = "SELECT GradID,GradNaziv FROM tblGradovi "
        sSQL &= " WHERE (dbo.tblGradovi.GradID IN (SELECT DISTINCT LokacijaID FROM dbo.tblEvaluacijaEfikasnost)) "
        sSQL &= " ORDER BY GradNaziv  "

        Dim sMyCommand As New SqlCommand(sSQL, AppGetDB)
        sMyCommand.CommandType = CommandType.Text


        Dim xRead As SqlDataReader = sMyCommand.ExecuteReader
        sMyCommand.Dispose()

        LVLokacije.Items.Clear()
        Dim oLVItems As ListViewItem
        While xRead.Read
            oLVItems = New ListViewItem
            oLVItems.Text = xRead.Item("GradID")
            oLVItems.SubItems.Add(NullToPrazno(xRead.Item("GradNaziv")))

            oLVItems.Checked = True
            LVLokacije.Items.Add(oLVItems)
        End While
        xRead.Close()

        If LVLokacije.Items.Count > 0 Then
            LVLokacije.Items(0).Selected = True
        End If
        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Item Text holds codes 0 to 6, which Printaj compares with EF12_Namjena. The decimal prefix
    ''' in each label is display text only and is never used in the query. Code 0 is the entry for
    ''' "no data reported".
    ''' </summary>
    Private Sub PopulateLVNamjenaObjekta()
        Dim oLVItems As ListViewItem

        oLVItems = New ListViewItem
        ' The integer is converted to the string "0", so CheckedItems(i).Text gives digits ready
        ' to be joined into the IN list.
        oLVItems.Text = 0
        oLVItems.SubItems.Add("<nije prijavljen podatak>")
        oLVItems.Checked = True
        LVNamjenaObjekta.Items.Add(oLVItems)

        oLVItems = New ListViewItem
        oLVItems.Text = 1
        oLVItems.SubItems.Add("1,0 - Bolnice, ustanove sa cjelodnevnim boravkom")
        oLVItems.Checked = True
        LVNamjenaObjekta.Items.Add(oLVItems)

        oLVItems = New ListViewItem
        oLVItems.Text = 2
        oLVItems.SubItems.Add("0,9 - Škole, vrtići")
        oLVItems.Checked = True
        LVNamjenaObjekta.Items.Add(oLVItems)

        oLVItems = New ListViewItem
        oLVItems.Text = 3
        oLVItems.SubItems.Add("0,8 - Domovi zdravlja")
        oLVItems.Checked = True
        LVNamjenaObjekta.Items.Add(oLVItems)

        oLVItems = New ListViewItem
        oLVItems.Text = 4
        oLVItems.SubItems.Add("0,7 - Administrativne/upravne zgrade")
        oLVItems.Checked = True
        LVNamjenaObjekta.Items.Add(oLVItems)

        oLVItems = New ListViewItem
        oLVItems.Text = 5
        oLVItems.SubItems.Add("0,6 - Objekti za kulturno umjetničku djelatnost i zabavu, muzeji, biblioteke")
        oLVItems.Checked = True
        LVNamjenaObjekta.Items.Add(oLVItems)

        oLVItems = New ListViewItem
        oLVItems.Text = 6
        oLVItems.SubItems.Add("0,5 - Ostali objekti")
        oLVItems.Checked = True
        LVNamjenaObjekta.Items.Add(oLVItems)

    End Sub
    ''' <summary>
    ''' Same pattern as PopulateLVNamjenaObjekta. The codes 0 to 6 are matched against
    ''' EF21_Primjenjensot, and the labels' decimal prefixes are display text only.
    ''' </summary>
    Private Sub PopulateLVPrimjenjenost()
        Dim oLVItems As ListViewItem

        oLVItems = New ListViewItem
        oLVItems.Text = 0
        oLVItems.SubItems.Add("<nije prijavljen podatak>")
        oLVItems.Checked = True
        LVPrimjenjenost.Items.Add(oLVItems)

        oLVItems = New ListViewItem
        oLVItems.Text = 1
        oLVItems.SubItems.Add("1,0 - Ne postoji nikakava primjenjena toplotna izolacija ni ja jednom građ.dijelu objekta - fasada, kroz, pod")
        oLVItems.Checked = True
        LVPrimjenjenost.Items.Add(oLVItems)

        oLVItems = New ListViewItem
        oLVItems.Text = 2
        oLVItems.SubItems.Add("0,9 - Ne postoji nikakava primjenjena toplotna izolacija na pojedinim građ. dijenlovima objekta - fasada, krov")
        oLVItems.Checked = True
        LVPrimjenjenost.Items.Add(oLVItems)

        oLVItems = New ListViewItem
        oLVItems.Text = 3
        oLVItems.SubItems.Add("0,8 - Ne postoji nikakava primjenjena toplotna izolacija na fasadi objekta")
        oLVItems.Checked = True
        LVPrimjenjenost.Items.Add(oLVItems)

        oLVItems = New ListViewItem
        oLVItems.Text = 4
        oLVItems.SubItems.Add("0,7 - Postoji primjenjena toplotna izolacija ali je vrlo skromna i nezadovoljavajuća na svim građ. djelovima objekta")
        oLVItems.Checked = True
        LVPrimjenjenost.Items.Add(oLVItems)

        oLVItems = New ListViewItem
        oLVItems.Text = 5
        oLVItems.SubItems.Add("0,6 - Postoji primjenjena određena toplotna izolacija ali nije u saglasnosti sa važećim tehničkim propisima")
        oLVItems.Checked = True
        LVPrimjenjenost.Items.Add(oLVItems)

        oLVItems = New ListViewItem
        oLVItems.Text = 6
        oLVItems.SubItems.Add("0,5 - Na objektu je primjenjena adekvatna toplotna izolacija")
        oLVItems.Checked = True
        LVPrimjenjenost.Items.Add(oLVItems)

    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Printing runs the whole query build and report in Printaj, using whatever is selected at the
    ''' moment of the click.
    ''' </summary>
    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        Printaj()
    End Sub
    ''' <summary>
    ''' Despite its name this runs on Leave. It rewrites the box as a two-decimal number, or as 0
    ''' formatted the same way when the text is empty or not numeric. For example "7" becomes 7 with
    ''' two decimals in the current culture's format. Printaj also calls it directly, so the box is
    ''' normalised even if focus never left it.
    ''' </summary>
    Private Sub txtPovrsina_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtPovrsina.Leave
        If txtPovrsina.Text = "" OrElse Not IsNumeric(txtPovrsina.Text) Then
            txtPovrsina.Text = FormatNumber(0, 2)
        Else
            txtPovrsina.Text = FormatNumber(txtPovrsina.Text, 2)
        End If
    End Sub


    ''' <summary>
    ''' Inverts each item's check rather than checking or unchecking all of them. With 5 items of
    ''' which 3 are checked, one click leaves only the other 2 checked, and a second click restores
    ''' the first state.
    ''' </summary>
    Private Sub LVProjekti_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles LVProjekti.ColumnClick
        Dim j As Integer
        For j = 0 To LVProjekti.Items.Count - 1
            LVProjekti.Items(j).Checked = Not LVProjekti.Items(j).Checked
        Next j
    End Sub
    ''' <summary>
    ''' The same inversion for the one-item type list, which only ever flips that single item.
    ''' </summary>
    Private Sub LVTip_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles LVTip.ColumnClick
        Dim j As Integer
        For j = 0 To LVTip.Items.Count - 1
            LVTip.Items(j).Checked = Not LVTip.Items(j).Checked
        Next j

    End Sub
    ''' <summary>
    ''' The same inversion for partners. From the initial all-checked state, one click unchecks
    ''' every partner, which Printaj also treats as no partner filter.
    ''' </summary>
    Private Sub LVPartneriColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles LVPartneri.ColumnClick
        Dim j As Integer
        For j = 0 To LVPartneri.Items.Count - 1
            LVPartneri.Items(j).Checked = Not LVPartneri.Items(j).Checked
        Next j
    End Sub
    ''' <summary>
    ''' The same inversion for locations.
    ''' </summary>
    Private Sub LVLokacijeColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles LVLokacije.ColumnClick
        Dim j As Integer
        For j = 0 To LVLokacije.Items.Count - 1
            LVLokacije.Items(j).Checked = Not LVLokacije.Items(j).Checked
        Next j
    End Sub


    ''' <summary>
    ''' Builds the SELECT from the radio buttons and filter controls, runs it with a SqlDataAdapter,
    ''' then post-processes the rows in memory before passing them to OpenReport. Every filter is
    ''' appended as " AND ..." after a fixed WHERE, so the filters can be added in any order.
    ''' </summary>
    Private Sub Printaj()
        Dim pParam As SqlParameter

        Dim dSet As DataSet
        Dim dAdapter As SqlDataAdapter
        Dim oRow As DataRow

        Dim bReturn As Boolean

        Dim aCriteria As String = ""
        Dim sMySQL As String
        Dim sGroup As String

        Dim sMyCommand As System.Data.SqlClient.SqlCommand

        dSet = New DataSet
        Dim i As Integer = 0
        Dim iStart As Integer = 0
        Dim iEnd As Integer = 0


        Cursor.Current = Cursors.WaitCursor

        ' Exactly one radio choice fills the ProjectShortName column. If none of the four is
        ' checked, the SELECT begins at TenderID and has no ProjectShortName column.
        sMySQL = "SELECT "

        If rbTip.Checked Then
            sMySQL = sMySQL & " dbo.tblEvaluacijaEfikasnost.TIP AS ProjectShortName, "
        ElseIf rbKanton.Checked Then
            sMySQL = sMySQL & " dbo.tblGradovi.Regija AS ProjectShortName, "
        ElseIf rbPartner.Checked Then

            sMySQL = sMySQL & " dbo.tblPartners.PartnerName AS ProjectShortName, "

        ElseIf rbTipVlasnistva.Checked Then

            ' The fixed WHERE keeps only 'Nestambeni Objekti' rows, so for every returned row this
            ' CASE yields TipVlasnistva. The same holds for the CASE that yields Dug, which always
            ' takes EFU_BB.
            sMySQL = sMySQL & " CASE WHEN dbo.tblEvaluacijaEfikasnost.TIP='Nestambeni Objekti' THEN "
            sMySQL = sMySQL & " dbo.tblEvaluacijaEfikasnost.TipVlasnistva ELSE "
            sMySQL = sMySQL & " dbo.tblEvaluacijaEfikasnost.TipVlasnistvaJR END AS ProjectShortName, "

        End If

        ' Source columns are renamed to the aliases that the DataSet carries to OpenReport. Later
        ' code in this method reads the aliases (Potpisan, F1, F2), so renaming one here requires
        ' the same change below.
        sMySQL = sMySQL & " dbo.tblEvaluacijaEfikasnost.ID AS TenderID, dbo.tblEvaluacijaEfikasnost.TIP AS WBCode, "
        ' Each part is wrapped in ISNULL because in SQL Server a single NULL operand makes the
        ' whole + concatenation NULL. For example, a missing Fax still leaves "Regija - Kontakt
        ' Tel  Email" with a double space.
        sMySQL = sMySQL & " ISNULL(dbo.tblGradovi.Regija,N'') + N' - ' + ISNULL(dbo.tblEvaluacijaEfikasnost.Kontakt,N'') + N' ' + ISNULL(dbo.tblEvaluacijaEfikasnost.Tel ,N'') + N' ' + ISNULL(dbo.tblEvaluacijaEfikasnost.Fax ,N'')+ N' ' + ISNULL(dbo.tblEvaluacijaEfikasnost.Email ,N'') AS NazivEng,  " & vbCrLf
        sMySQL = sMySQL & " dbo.tblEvaluacijaEfikasnost.Naziv AS NazivLoc, dbo.tblPartners.PartnerName AS PartnerName, dbo.tblGradovi.GradNaziv AS GradNaziv,  " & vbCrLf
        ' Potpisan starts as an empty string, which the loop after the fetch compares against to
        ' decide whether to prepend ", " before a name.
        sMySQL = sMySQL & " '' AS Potpisan, "
        sMySQL = sMySQL & " dbo.tblEvaluacijaEfikasnost.Povrsina AS Ugovoreno,  " & vbCrLf
        sMySQL = sMySQL & " dbo.tblEvaluacijaEfikasnost.Spratnost AS Aneks, "
        sMySQL = sMySQL & " CASE WHEN dbo.tblEvaluacijaEfikasnost.TIP='Nestambeni Objekti' THEN dbo.tblEvaluacijaEfikasnost.EFU_BB ELSE dbo.tblEvaluacijaEfikasnost.JPU_BB END AS Dug, "
        sMySQL = sMySQL & " ISNULL(dbo.tblEvaluacijaEfikasnost.RedniBroj,N'') AS Pot, " & vbCrLf
        ' These six flags are selected so that the post-fetch loop can read them by name. The EF22
        ' and EF24 flags are only filtered on and are not returned.
        sMySQL = sMySQL & " EF23_Izvor10, EF23_Izvor09, EF23_Izvor08, EF23_Izvor07, EF23_Izvor06, EF23_Izvor05, "
        ' F1 and F2 repeat RedniBroj and Protokol with NULL turned into '', so the chkBold step
        ' can call ToString.Contains on them without a null check.
        sMySQL = sMySQL & " ISNULL(dbo.tblEvaluacijaEfikasnost.RedniBroj,'') AS F1, ISNULL(dbo.tblEvaluacijaEfikasnost.Protokol,'') AS F2 "

        ' Inner joins drop any evaluation row whose PartnerID or LokacijaID has no match in
        ' tblPartners or tblGradovi.
        sMySQL = sMySQL & " FROM dbo.tblEvaluacijaEfikasnost INNER JOIN " & vbCrLf
        sMySQL = sMySQL & " dbo.tblPartners ON dbo.tblEvaluacijaEfikasnost.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
        sMySQL = sMySQL & " dbo.tblGradovi ON dbo.tblEvaluacijaEfikasnost.LokacijaID = dbo.tblGradovi.GradID " & vbCrLf

        sMySQL = sMySQL & " WHERE dbo.tblEvaluacijaEfikasnost.TIP='Nestambeni Objekti' "


        ' A list adds a clause only when some, but not all, of its items are checked. For example,
        ' with projects 4, 7 and 9 and only 4 and 9 checked, the result is " AND ...ProjectID IN
        ' (4,9) ". Checking all of them or none of them adds nothing, so an empty selection prints
        ' every project rather than none.
        If Me.LVProjekti.Items.Count <> Me.LVProjekti.CheckedItems.Count AndAlso Me.LVProjekti.CheckedItems.Count > 0 Then
            sGroup = ""
            For i = 0 To LVProjekti.CheckedItems.Count - 1
                If sGroup = "" Then
                    sGroup = LVProjekti.CheckedItems(i).Text
                Else
                    sGroup = sGroup & "," & Me.LVProjekti.CheckedItems(i).Text
                End If
            Next
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.ProjectID IN (" & sGroup & ") "
        End If


        ' TIP is text, so each checked value is wrapped in single quotes, giving for example IN
        ' ('Nestambeni Objekti').
        If Me.LVTip.Items.Count <> Me.LVTip.CheckedItems.Count AndAlso Me.LVTip.CheckedItems.Count > 0 Then
            sGroup = ""
            For i = 0 To LVTip.CheckedItems.Count - 1
                If sGroup = "" Then
                    sGroup = "'" & LVTip.CheckedItems(i).Text & "'"
                Else
                    sGroup = sGroup & ",'" & LVTip.CheckedItems(i).Text & "'"
                End If
            Next
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.TIP IN (" & sGroup & ") "
        End If

        ' Same some-but-not-all rule for partners. The numeric PartnerIDs are joined without
        ' quotes.
        If Me.LVPartneri.Items.Count <> Me.LVPartneri.CheckedItems.Count AndAlso Me.LVPartneri.CheckedItems.Count > 0 Then
            sGroup = ""
            For i = 0 To LVPartneri.CheckedItems.Count - 1
                If sGroup = "" Then
                    sGroup = LVPartneri.CheckedItems(i).Text
                Else
                    sGroup = sGroup & "," & Me.LVPartneri.CheckedItems(i).Text
                End If
            Next
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.PartnerID IN (" & sGroup & ") "
        End If

        ' Same rule for locations. The GradID values are compared with LokacijaID.
        If Me.LVLokacije.Items.Count <> Me.LVLokacije.CheckedItems.Count AndAlso Me.LVLokacije.CheckedItems.Count > 0 Then
            sGroup = ""
            For i = 0 To LVLokacije.CheckedItems.Count - 1
                If sGroup = "" Then
                    sGroup = LVLokacije.CheckedItems(i).Text
                Else
                    sGroup = sGroup & "," & Me.LVLokacije.CheckedItems(i).Text
                End If
            Next
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.LokacijaID IN (" & sGroup & ") "
        End If

        If chkPovrsina.Checked Then
            ' Strictly greater than, with the entered decimals kept, so 120,50 filters on
            ' Povrsina > 120.50.
            txtPovrsina_TextChanged(txtPovrsina, EventArgs.Empty)
            ' CDec parses with the current culture, and InvariantCulture then writes a dot decimal
            ' separator, so a comma-culture entry such as 120,50 reaches SQL as 120.50.
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.Povrsina>" & CDec(Me.txtPovrsina.Text).ToString(System.Globalization.CultureInfo.InvariantCulture) & " "
        End If

        ' Same rule as the other lists, written as two nested tests. For example, with only codes
        ' 0 and 2 checked the clause is "EF12_Namjena IN(0,2)".
        If Me.LVNamjenaObjekta.CheckedItems.Count > 0 Then
            If Me.LVNamjenaObjekta.CheckedItems.Count <> Me.LVNamjenaObjekta.Items.Count Then
                sGroup = ""
                For i = 0 To LVNamjenaObjekta.CheckedItems.Count - 1
                    If sGroup = "" Then
                        sGroup = LVNamjenaObjekta.CheckedItems(i).Text
                    Else
                        sGroup = sGroup & "," & Me.LVNamjenaObjekta.CheckedItems(i).Text
                    End If
                Next
                sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF12_Namjena IN(" & sGroup & ") "
            End If
        End If

        ' Same rule for the insulation codes, matched against EF21_Primjenjensot.
        If Me.LVPrimjenjenost.CheckedItems.Count > 0 Then
            If Me.LVPrimjenjenost.CheckedItems.Count <> Me.LVPrimjenjenost.Items.Count Then
                sGroup = ""
                For i = 0 To LVPrimjenjenost.CheckedItems.Count - 1
                    If sGroup = "" Then
                        sGroup = LVPrimjenjenost.CheckedItems(i).Text
                    Else
                        sGroup = sGroup & "," & Me.LVPrimjenjenost.CheckedItems(i).Text
                    End If
                Next
                sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF21_Primjenjensot IN(" & sGroup & ") "
            End If
        End If

        ' Each flag box acts as a three-way filter: Checked requires 1, Unchecked requires 0, and
        ' any other state adds no condition for that column. The same pattern repeats for every
        ' EF22, EF23 and EF24 box below.
        If Me.chkEF22_10.CheckState = CheckState.Checked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF22_Svojstva10 = 1 "
        ElseIf Me.chkEF22_10.CheckState = CheckState.Unchecked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF22_Svojstva10 = 0 "
        End If

        If Me.chkEF22_09.CheckState = CheckState.Checked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF22_Svojstva09 = 1 "
        ElseIf Me.chkEF22_09.CheckState = CheckState.Unchecked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF22_Svojstva09 = 0 "
        End If

        If Me.chkEF22_08.CheckState = CheckState.Checked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF22_Svojstva08 = 1 "
        ElseIf Me.chkEF22_08.CheckState = CheckState.Unchecked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF22_Svojstva08 = 0 "
        End If

        If Me.chkEF22_07.CheckState = CheckState.Checked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF22_Svojstva07 = 1 "
        ElseIf Me.chkEF22_07.CheckState = CheckState.Unchecked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF22_Svojstva07 = 0 "
        End If

        If Me.chkEF22_06.CheckState = CheckState.Checked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF22_Svojstva06 = 1 "
        ElseIf Me.chkEF22_06.CheckState = CheckState.Unchecked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF22_Svojstva06 = 0 "
        End If

        If Me.chkEF22_05.CheckState = CheckState.Checked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF22_Svojstva05 = 1 "
        ElseIf Me.chkEF22_05.CheckState = CheckState.Unchecked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF22_Svojstva05 = 0 "
        End If

        ' The EF23 columns filtered here are the same ones the post-fetch loop reads to build
        ' Potpisan, so a filter on a source and the printed source names come from one column.
        If Me.chkEF23_10.CheckState = CheckState.Checked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF23_Izvor10 = 1 "
        ElseIf Me.chkEF23_10.CheckState = CheckState.Unchecked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF23_Izvor10 = 0 "
        End If

        If Me.chkEF23_09.CheckState = CheckState.Checked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF23_Izvor09 = 1 "
        ElseIf Me.chkEF23_09.CheckState = CheckState.Unchecked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF23_Izvor09 = 0 "
        End If

        If Me.chkEF23_08.CheckState = CheckState.Checked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF23_Izvor08 = 1 "
        ElseIf Me.chkEF23_08.CheckState = CheckState.Unchecked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF23_Izvor08 = 0 "
        End If

        If Me.chkEF23_07.CheckState = CheckState.Checked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF23_Izvor07 = 1 "
        ElseIf Me.chkEF23_07.CheckState = CheckState.Unchecked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF23_Izvor07 = 0 "
        End If

        If Me.chkEF23_06.CheckState = CheckState.Checked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF23_Izvor06 = 1 "
        ElseIf Me.chkEF23_06.CheckState = CheckState.Unchecked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF23_Izvor06 = 0 "
        End If

        If Me.chkEF23_05.CheckState = CheckState.Checked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF23_Izvor05 = 1 "
        ElseIf Me.chkEF23_05.CheckState = CheckState.Unchecked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF23_Izvor05 = 0 "
        End If

        ' The EF24 flags only filter rows. None of them appears in the SELECT list.
        If Me.chkEF24_10.CheckState = CheckState.Checked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF24_Nacin10 = 1 "
        ElseIf Me.chkEF24_10.CheckState = CheckState.Unchecked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF24_Nacin10 = 0 "
        End If

        If Me.chkEF24_09.CheckState = CheckState.Checked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF24_Nacin09 = 1 "
        ElseIf Me.chkEF24_09.CheckState = CheckState.Unchecked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF24_Nacin09 = 0 "
        End If

        If Me.chkEF24_08.CheckState = CheckState.Checked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF24_Nacin08 = 1 "
        ElseIf Me.chkEF24_08.CheckState = CheckState.Unchecked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF24_Nacin08 = 0 "
        End If

        If Me.chkEF24_07.CheckState = CheckState.Checked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF24_Nacin07 = 1 "
        ElseIf Me.chkEF24_07.CheckState = CheckState.Unchecked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF24_Nacin07 = 0 "
        End If

        If Me.chkEF24_06.CheckState = CheckState.Checked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF24_Nacin06 = 1 "
        ElseIf Me.chkEF24_06.CheckState = CheckState.Unchecked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF24_Nacin06 = 0 "
        End If

        If Me.chkEF24_05.CheckState = CheckState.Checked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF24_Nacin05 = 1 "
        ElseIf Me.chkEF24_05.CheckState = CheckState.Unchecked Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.EF24_Nacin05 = 0 "
        End If

        ' The text is split on '-', so "40-60" gives EFU_BB BETWEEN 40 AND 60. A failed conversion,
        ' such as "40" alone, shows the error and nothing is printed.
        If chkBodovi.Checked Then
            ' Only the first two parts of the split are read, so "40-60-80" gives BETWEEN 40 AND
            ' 60. Each part is converted implicitly to Integer.
            Try
                Dim aBodovi() As String = txtBodovi.Text.Split("-"c)
                iStart = aBodovi(0)
                iEnd = aBodovi(1)
            Catch ex As Exception
                ' The exception text is shown as it is, and the method leaves before any query
                ' runs.
                MsgBox(ex.Message)
                ' Restores the cursor that was set to wait at the start, because this early exit
                ' skips the rest of the method.
                Cursor.Current = Cursors.Default
                Exit Sub
            End Try

            ' If the entered bounds are reversed, as in "60-40", BETWEEN 60 AND 40 matches no
            ' rows.
            sMySQL = sMySQL & " AND (dbo.tblEvaluacijaEfikasnost.EFU_BB BETWEEN " & iStart & " AND " & iEnd & ") "
        End If

        ' The search text is bound as @RedniBroj rather than spliced in. Characters such as % or _
        ' in it still act as LIKE wildcards. This test must match the one that adds the parameter
        ' below, or the SQL and its parameters fall out of step.
        If txtRedni.Text <> "" Then
            sMySQL = sMySQL & " AND dbo.tblEvaluacijaEfikasnost.RedniBroj LIKE '%' + @RedniBroj + '%' "
        End If

        ' Rows come back ordered by evaluation ID, and that order is what the in-memory steps and
        ' the report receive.
        sMySQL = sMySQL & " ORDER BY dbo.tblEvaluacijaEfikasnost.ID " & vbCrLf

        sMyCommand = New System.Data.SqlClient.SqlCommand(sMySQL, AppGetDB)
        sMyCommand.CommandType = CommandType.Text

        If txtRedni.Text <> "" Then
            pParam = New SqlParameter("@RedniBroj", SqlDbType.NVarChar)
            pParam.Value = txtRedni.Text
            sMyCommand.Parameters.Add(pParam)
        End If

        ' Fill puts the result into a new table at index 0, which every later step addresses as
        ' dSet.Tables(0).
        dAdapter = New SqlDataAdapter(sMyCommand)
        dAdapter.Fill(dSet)
        dAdapter.Dispose()
        sMyCommand.Dispose()

        ' Keeps only rows whose F1 contains "_EA" or whose F2 contains "-EE". The loop runs from
        ' the last row down so that RemoveAt(i) shifts only rows already visited. For example,
        ' removing row 2 of 4 leaves rows 0 and 1 in place for the next passes.
        If chkBold.Checked Then
            For i = dSet.Tables(0).Rows.Count - 1 To 0 Step -1
                bReturn = False
                If dSet.Tables(0).Rows(i)("F1").ToString.Contains("_EA") Then
                    bReturn = True
                ElseIf dSet.Tables(0).Rows(i)("F2").ToString.Contains("-EE") Then
                    bReturn = True
                End If

                If Not bReturn Then
                    dSet.Tables(0).Rows.RemoveAt(i)
                End If
            Next
        End If
        ' Marks every remaining row as unchanged before the values are edited below.
        dSet.AcceptChanges()

        ' Builds Potpisan as a comma-separated list in fixed order, from Izvor10 down to Izvor05,
        ' for each flag equal to 1. For example, a row with Izvor08 and Izvor06 set gets
        ' "Električna energija, Drvo".
        For i = 0 To dSet.Tables(0).Rows.Count - 1
            If NullToNula(dSet.Tables(0).Rows(i)("EF23_Izvor10")) = 1 Then
                If dSet.Tables(0).Rows(i)("Potpisan") = "" Then
                    dSet.Tables(0).Rows(i)("Potpisan") = "Teško lož ulje/mazut"
                Else
                    dSet.Tables(0).Rows(i)("Potpisan") = dSet.Tables(0).Rows(i)("Potpisan") & ", Teško lož ulje/mazut"
                End If
            End If
            If NullToNula(dSet.Tables(0).Rows(i)("EF23_Izvor09")) = 1 Then
                If dSet.Tables(0).Rows(i)("Potpisan") = "" Then
                    dSet.Tables(0).Rows(i)("Potpisan") = "Ekstra lako lož ulje"
                Else
                    dSet.Tables(0).Rows(i)("Potpisan") = dSet.Tables(0).Rows(i)("Potpisan") & ", Ekstra lako lož ulje"
                End If
            End If
            If NullToNula(dSet.Tables(0).Rows(i)("EF23_Izvor08")) = 1 Then
                If dSet.Tables(0).Rows(i)("Potpisan") = "" Then
                    dSet.Tables(0).Rows(i)("Potpisan") = "Električna energija"
                Else
                    dSet.Tables(0).Rows(i)("Potpisan") = dSet.Tables(0).Rows(i)("Potpisan") & ", Električna energija"
                End If
            End If
            If NullToNula(dSet.Tables(0).Rows(i)("EF23_Izvor07")) = 1 Then
                If dSet.Tables(0).Rows(i)("Potpisan") = "" Then
                    dSet.Tables(0).Rows(i)("Potpisan") = "Ugalj"
                Else
                    dSet.Tables(0).Rows(i)("Potpisan") = dSet.Tables(0).Rows(i)("Potpisan") & ", Ugalj"
                End If
            End If
            If NullToNula(dSet.Tables(0).Rows(i)("EF23_Izvor06")) = 1 Then
                If dSet.Tables(0).Rows(i)("Potpisan") = "" Then
                    dSet.Tables(0).Rows(i)("Potpisan") = "Drvo"
                Else
                    dSet.Tables(0).Rows(i)("Potpisan") = dSet.Tables(0).Rows(i)("Potpisan") & ", Drvo"
                End If
            End If
            If NullToNula(dSet.Tables(0).Rows(i)("EF23_Izvor05")) = 1 Then
                If dSet.Tables(0).Rows(i)("Potpisan") = "" Then
                    dSet.Tables(0).Rows(i)("Potpisan") = "Prirodni gas i biomasa"
                Else
                    dSet.Tables(0).Rows(i)("Potpisan") = dSet.Tables(0).Rows(i)("Potpisan") & ", Prirodni gas i biomasa"
                End If
            End If

        Next
        ' Marks the rewritten Potpisan values as unchanged before the DataSet leaves this method.
        dSet.AcceptChanges()

        ' Passes the filtered and annotated DataSet to OpenReport under the report name
        ' TenderiKupciPrint, together with the constant arguments shown. The DataSet is disposed
        ' as soon as the call returns.
        OpenReport("TenderiKupciPrint", dSet, "BRITENEX", "True", "2000", "EF", "EF", "", "", "", "", "", "")
        dSet.Dispose()

    End Sub


End Class
