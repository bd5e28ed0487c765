''' <summary>
''' A lookup dialog that lists cost items, activities or customer contracts from SQL Server in a
''' ListView and hands the chosen row back to whichever form opened it. The caller must call
''' SetPosiljalac before the form loads, because the load step uses that key to set captions and
''' choose the query. Every edit in the four filter boxes reruns PopulateLV, which builds the
''' matching SQL, binds LIKE patterns and refills the list. Prenesi copies the selected code and
''' name into the calling form's fields and closes, while cmdExit clears those fields before
''' closing.
''' </summary>
Public Class BrowseFMR

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Caller key that picks the query, the captions and the target form. The empty default matches
    ''' no Case, so such a form gets no query text and no target form.
    ''' </summary>
    Dim MyPosiljalac As String = ""
    Dim MyDodFilter As String = "%"


    Private Sub BrowseFMR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions are set before the first fill, and both steps read MyPosiljalac, so
        ' SetPosiljalac has to have been called already.
        Resursi()
        PopulateLV()
        ' The sorter is attached only after the first fill. Until a column is clicked, rows keep
        ' the order given by the query's ORDER BY.
        lvwColumnSorter = New ListViewColumnSorter()
        Me.LV.ListViewItemSorter = lvwColumnSorter

    End Sub

    ''' <summary>
    ''' DodFilter defaults to "%", which turns off the project restriction for both cost items and
    ''' activities.
    ''' </summary>
    Friend Sub SetPosiljalac(Posiljalac As String, Optional DodFilter As String = "%")
        MyPosiljalac = Posiljalac
        MyDodFilter = DodFilter
    End Sub

    ''' <summary>
    ''' One shared handler for all four filter boxes, so each keystroke in any of them reruns the
    ''' whole query.
    ''' </summary>
    Private Sub txtAll_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSifra.TextChanged, txtLOC.TextChanged, txtENG.TextChanged, txtGrupa.TextChanged
        PopulateLV()
    End Sub

    Private Sub cmdPrihvati_Click(sender As Object, e As EventArgs) Handles cmdPrihvati.Click
        Prenesi()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Cancel clears the code and name only for the three GKSingleForm keys. Callers using the
        ' FMR or POMN keys keep whatever their fields already held.
        Select Case MyPosiljalac

            Case "Troskovi"
                GKSingleForm.txtTrosak.Text = ""
                GKSingleForm.lbnTrosak.Text = ""
                GKSingleForm.txtTrosak.Focus()


            Case "Aktivnosti"
                GKSingleForm.txtAktivnost.Text = ""
                GKSingleForm.lbnAktivnost.Text = ""
                GKSingleForm.txtAktivnost.Focus()
            Case "UgovoriKupci"
                GKSingleForm.txtUgovor.Text = ""
                GKSingleForm.lbnUgovor.Text = ""

        End Select

        Sviraj("IZLAZ")
        Me.Close()
    End Sub


    ''' <summary>
    ''' Declared here but created in BrowseFMR_Load.
    ''' </summary>
    Dim lvwColumnSorter As ListViewColumnSorter
    ' The event used to sort the ListView

    Private Sub LV_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles LV.ColumnClick
        ' Clicking the sorted column again toggles between Ascending and Descending; a newly chosen
        ' column starts at Ascending.
        If e.Column = Me.lvwColumnSorter.SortColumn Then
            ' Reverse the current sort direction for this column.
            If (lvwColumnSorter.Order = SortOrder.Ascending) Then
                lvwColumnSorter.Order = SortOrder.Descending
            Else
                lvwColumnSorter.Order = SortOrder.Ascending
            End If
        Else
            ' Set the column number that is to be sorted.
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = SortOrder.Ascending
        End If
        ' Perform the sort with these new sort options.
        Me.LV.Sort()
        ' After re-sorting, the first row is selected again so that Enter or Accept picks the
        ' visible top row.
        If Me.LV.Items.Count > 0 Then
            Me.LV.Items(0).Selected = True
            Me.LV.Items(0).EnsureVisible()
        End If
    End Sub

    Private Sub LV_DoubleClick(sender As System.Object, e As System.EventArgs) Handles LV.DoubleClick
        ' A double-click on empty space leaves nothing selected, so nothing is handed back.
        If LV.SelectedItems.Count = 0 Then Exit Sub

        Prenesi()
    End Sub

    Private Sub LV_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown

        If LV.SelectedItems.Count = 0 Then Exit Sub

        ' Enter accepts only when a row is selected. Other keys keep their normal ListView
        ' behaviour.
        If e.KeyCode = Windows.Forms.Keys.Enter Then Prenesi()

    End Sub

    Private Sub Resursi()

        ' The title ends in " - " so that the Select below can append the category name.
        Me.Text = LoadRes(117, -1) & " - "

        Me.CancelButton = Me.cmdExit
        Me.cmdExit.Text = LoadRes(22, 0)
        Me.cmdPrihvati.Text = LoadRes(116, 0)

        Me.ColumnHeader1.Text = LoadRes(118, -1)
        Me.ColumnHeader2.Text = LoadRes(71, -1) & " (Local)"
        Me.ColumnHeader3.Text = LoadRes(71, -1) & " (English)"

        ' The GK, FMR and POMN variants of each category share captions. UgovoriKupci replaces all
        ' four headers because its columns hold the project, partner and contract name instead.
        Select Case MyPosiljalac
            Case "Troskovi", "TroskoviFMR", "POMN_Trosak"
                Me.Text = Me.Text & LoadRes(68, -1)

                Me.ColumnHeader4.Text = LoadRes(588, -1)

            Case "Aktivnosti", "AktivnostiFMR", "POMN_Aktivnost"
                Me.Text = Me.Text & LoadRes(69, -1)

                Me.ColumnHeader4.Text = LoadRes(255, -1)

            Case "UgovoriKupci"
                Me.Text = Me.Text & LoadRes(121, -1)
                Me.ColumnHeader1.Text = LoadRes(118, -1)
                Me.ColumnHeader2.Text = LoadRes(53, -1)
                Me.ColumnHeader3.Text = LoadRes(86, -1)
                Me.ColumnHeader4.Text = LoadRes(71, -1)

        End Select

    End Sub

    ''' <summary>
    ''' Every query aliases its columns as SIFRA, LOC, ENG and GRUPA, so a single binding block and
    ''' a single read loop serve all three categories.
    ''' </summary>
    Private Sub PopulateLV()

        Me.LV.Items.Clear()
        Dim sqlstring As String = ""

        Dim objParam As SqlClient.SqlParameter
        Dim VRCmd As SqlClient.SqlCommand
        Dim VRdr As SqlClient.SqlDataReader
        Dim objLV As ListViewItem

        Select Case MyPosiljalac
            Case "Troskovi", "TroskoviFMR", "POMN_Trosak"
                ' With no extra filter, cost items from every project are listed.
                If MyDodFilter = "%" Then
                    sqlstring = "SELECT CAST(dbo.tblTroskovi.TrosakID AS NVARCHAR) AS SIFRA, dbo.tblTroskovi.TrosakNazivLOC AS LOC, dbo.tblTroskovi.TrosakNazivENG AS ENG,  "
                    sqlstring = sqlstring & " dbo.tblTroskoviGrupe.TrosakGrupaEng AS GRUPA "
                    sqlstring = sqlstring & " FROM dbo.tblTroskovi INNER JOIN "
                    sqlstring = sqlstring & " dbo.tblTroskoviGrupe ON dbo.tblTroskovi.TrosakGrupaID = dbo.tblTroskoviGrupe.TrosakGrupaID "
                    sqlstring = sqlstring & " WHERE CAST(dbo.tblTroskovi.TrosakID as NVARCHAR) LIKE @SIFRA AND dbo.tblTroskovi.TrosakNazivLOC LIKE @LOC AND dbo.tblTroskovi.TrosakNazivENG LIKE @ENG AND dbo.tblTroskoviGrupe.TrosakGrupaEng LIKE @GRUPA "
                    sqlstring = sqlstring & " ORDER BY dbo.tblTroskoviGrupe.TrosakGrupaID "
                Else
                    ' When CheckPosebnoTroskovi returns 0 only rows with ProjectID = -1 are kept.
                    ' Otherwise only rows whose ProjectID equals the caller's value are kept.
                    If CheckPosebnoTroskovi(MyDodFilter) = 0 Then 'Dodatna funkcionalnost: ako zovemo iz POMN ili GK ekrana  a radi se o "standardnom" trošku prikaži samo standardne
                        sqlstring = "SELECT CAST(dbo.tblTroskovi.TrosakID AS NVARCHAR) AS SIFRA, dbo.tblTroskovi.TrosakNazivLOC AS LOC, dbo.tblTroskovi.TrosakNazivENG AS ENG,  "
                        sqlstring = sqlstring & " dbo.tblTroskoviGrupe.TrosakGrupaEng AS GRUPA "
                        sqlstring = sqlstring & " FROM dbo.tblTroskovi INNER JOIN "
                        sqlstring = sqlstring & " dbo.tblTroskoviGrupe ON dbo.tblTroskovi.TrosakGrupaID = dbo.tblTroskoviGrupe.TrosakGrupaID "
                        sqlstring = sqlstring & " WHERE CAST(dbo.tblTroskovi.TrosakID as NVARCHAR) LIKE @SIFRA AND dbo.tblTroskovi.TrosakNazivLOC LIKE @LOC AND dbo.tblTroskovi.TrosakNazivENG LIKE @ENG AND dbo.tblTroskoviGrupe.TrosakGrupaEng LIKE @GRUPA "
                        sqlstring = sqlstring & " AND (ProjectID=-1) "
                        sqlstring = sqlstring & " ORDER BY dbo.tblTroskoviGrupe.TrosakGrupaID "
                    Else
                        sqlstring = "SELECT CAST(dbo.tblTroskovi.TrosakID AS NVARCHAR) AS SIFRA, dbo.tblTroskovi.TrosakNazivLOC AS LOC, dbo.tblTroskovi.TrosakNazivENG AS ENG,  "
                        sqlstring = sqlstring & " dbo.tblTroskoviGrupe.TrosakGrupaEng AS GRUPA "
                        sqlstring = sqlstring & " FROM dbo.tblTroskovi INNER JOIN "
                        sqlstring = sqlstring & " dbo.tblTroskoviGrupe ON dbo.tblTroskovi.TrosakGrupaID = dbo.tblTroskoviGrupe.TrosakGrupaID "
                        sqlstring = sqlstring & " WHERE CAST(dbo.tblTroskovi.TrosakID as NVARCHAR) LIKE @SIFRA AND dbo.tblTroskovi.TrosakNazivLOC LIKE @LOC AND dbo.tblTroskovi.TrosakNazivENG LIKE @ENG AND dbo.tblTroskoviGrupe.TrosakGrupaEng LIKE @GRUPA "
                        ' @PROJECTID is bound as nvarchar, so SQL Server converts it to match
                        ' ProjectID in this equality test.
                        sqlstring = sqlstring & " AND (ProjectID=@PROJECTID) "
                        sqlstring = sqlstring & " ORDER BY dbo.tblTroskoviGrupe.TrosakGrupaID "
                    End If
                End If

            Case "Aktivnosti", "AktivnostiFMR", "POMN_Aktivnost"

                sqlstring = "SELECT     CAST(dbo.tblAktivnostiSub.SubActivnostID AS NVARCHAR) AS SIFRA,  "
                ' LOC and ENG join the sub-activity name and the project short name with "-". The
                ' LOC and ENG filters therefore also match on the project short name.
                sqlstring = sqlstring & "                      dbo.tblAktivnostiSub.SubAktivnostNazivLOC + N'-' + dbo.tblProjects.ProjectShortName AS LOC,  "
                sqlstring = sqlstring & "                      dbo.tblAktivnostiSub.SubAktivnostNazivENG + N'-' + dbo.tblProjects.ProjectShortName AS ENG, dbo.tblAktivnosti.AktivnostNazivENG AS GRUPA "
                sqlstring = sqlstring & "FROM         dbo.tblAktivnostiSub INNER JOIN "
                sqlstring = sqlstring & "                      dbo.tblProjects ON dbo.tblAktivnostiSub.ProjectID = dbo.tblProjects.ProjectID INNER JOIN "
                sqlstring = sqlstring & "                      dbo.tblAktivnosti ON dbo.tblAktivnostiSub.AktivnostID = dbo.tblAktivnosti.AktivnostID "
                sqlstring = sqlstring & "WHERE CAST(SubActivnostID as NVARCHAR) LIKE @SIFRA AND dbo.tblAktivnostiSub.SubAktivnostNazivLOC + N'-' + dbo.tblProjects.ProjectShortName LIKE @LOC AND dbo.tblAktivnostiSub.SubAktivnostNazivENG + N'-' + dbo.tblProjects.ProjectShortName LIKE @ENG AND dbo.tblAktivnosti.AktivnostNazivENG LIKE @GRUPA "
                ' The project filter uses LIKE on the ID as text with no wildcards added. "%"
                ' lists every project, while "12" matches only project 12.
                sqlstring = sqlstring & " AND CAST(dbo.tblAktivnostiSub.ProjectID as nvarchar) LIKE @PROJECTID "
                sqlstring = sqlstring & "ORDER BY dbo.tblAktivnosti.AktivnostNazivENG, dbo.tblAktivnostiSub.SubAktivnostNazivLOC "
            Case "UgovoriKupci"

                ' A partner missing from the LEFT JOIN becomes '' through ISNULL, so such
                ' contracts still match the default '%' partner pattern.
                sqlstring = "SELECT     CAST(dbo.tblTenderiKupci.TenderID AS nvarchar) AS SIFRA, dbo.tblProjects.ProjectShortName AS LOC, ISNULL(dbo.tblPartners.PartnerName, N'')  "
                sqlstring = sqlstring & "                      AS ENG, dbo.tblTenderiKupci.NazivLoc AS GRUPA "
                sqlstring = sqlstring & "FROM         dbo.tblTenderiKupci INNER JOIN "
                sqlstring = sqlstring & "                      dbo.tblProjects ON dbo.tblTenderiKupci.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN "
                sqlstring = sqlstring & "                      dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID "
                sqlstring = sqlstring & "WHERE     (CAST(dbo.tblTenderiKupci.TenderID AS nvarchar) LIKE @SIFRA) AND (dbo.tblProjects.ProjectShortName LIKE @LOC) AND  "
                sqlstring = sqlstring & "                      (dbo.tblTenderiKupci.NazivLoc LIKE @GRUPA) AND (ISNULL(dbo.tblPartners.PartnerName, N'') LIKE @ENG) "
                ' The sort is by ID as text, so "10" comes before "9".
                sqlstring = sqlstring & "ORDER BY CAST(dbo.tblTenderiKupci.TenderID AS nvarchar) "

        End Select


        Cursor.Current = Cursors.WaitCursor

        VRCmd = New SqlClient.SqlCommand(sqlstring, AppGetDB)
        VRCmd.CommandType = CommandType.Text

        ' Code is a prefix match: typing 12 gives "12%", which finds 12, 120 and 1234.
        objParam = New SqlClient.SqlParameter("@SIFRA", SqlDbType.NVarChar, 64)
        If Me.txtSifra.Text = "" Then
            objParam.Value = "%"
        Else
            objParam.Value = Me.txtSifra.Text & "%"
        End If
        VRCmd.Parameters.Add(objParam)
        ' LOC and ENG are substring matches, wrapped in % on both sides. GRUPA, further below, is
        ' a prefix match like the code.
        objParam = New SqlClient.SqlParameter("@LOC", SqlDbType.NVarChar, 64)
        If Me.txtLOC.Text = "" Then
            objParam.Value = "%"
        Else
            objParam.Value = "%" & Me.txtLOC.Text & "%"
        End If
        VRCmd.Parameters.Add(objParam)
        objParam = New SqlClient.SqlParameter("@ENG", SqlDbType.NVarChar, 64)
        If Me.txtENG.Text = "" Then
            objParam.Value = "%"
        Else
            objParam.Value = "%" & Me.txtENG.Text & "%"
        End If
        VRCmd.Parameters.Add(objParam)
        objParam = New SqlClient.SqlParameter("@GRUPA", SqlDbType.NVarChar, 64)
        If Me.txtGrupa.Text = "" Then
            objParam.Value = "%"
        Else
            objParam.Value = Me.txtGrupa.Text & "%"
        End If
        VRCmd.Parameters.Add(objParam)
        objParam = New SqlClient.SqlParameter("@PROJECTID", SqlDbType.NVarChar, 64)
        ' @PROJECTID is bound for every category, even where the query text does not use it.
        ' Nothing is replaced with an empty string.
        objParam.Value = If(MyDodFilter, "")
        VRCmd.Parameters.Add(objParam)
        VRdr = VRCmd.ExecuteReader()
        VRCmd.Dispose()

        While VRdr.Read()

            objLV = New ListViewItem
            ' SIFRA is already cast to nvarchar in every query, so it can be used directly as the
            ' item text.
            objLV.Text = VRdr.Item("SIFRA")

            ' Subitems 1, 2 and 3 hold LOC, ENG and GRUPA. Prenesi reads them by these exact
            ' indices, so the order must not change.
            objLV.SubItems.Add(NullToPrazno(VRdr.Item("LOC")))

            objLV.SubItems.Add(NullToPrazno(VRdr.Item("ENG")))

            objLV.SubItems.Add(NullToPrazno(VRdr.Item("GRUPA")))

            Me.LV.Items.Add(objLV)

        End While

        VRdr.Close()

        ' The first row is preselected so that Enter or Accept works right away without a click.
        If Me.LV.Items.Count > 0 Then
            Me.LV.Items.Item(0).Selected = True
        End If

        Cursor.Current = Cursors.Default

    End Sub


    ''' <summary>
    ''' MyCancel only decides whether the form closes when nothing is selected. Every caller shown
    ''' here uses the default False, so the form stays open.
    ''' </summary>
    Private Sub Prenesi(Optional MyCancel As Boolean = False)
        If Me.LV.SelectedItems.Count = 0 Then
            If MyCancel Then Me.Close()
            Exit Sub
        End If

        ' Each key names a target form. The code goes into its text box, and the name goes into
        ' its label in the user's language: SubItems(2), the ENG column, for "English", otherwise
        ' SubItems(1), the LOC column.
        Select Case MyPosiljalac

            Case "Troskovi"
                GKSingleForm.txtTrosak.Text = Me.LV.SelectedItems(0).Text
                If UserStuff.CurrentUser.Language = "English" Then
                    GKSingleForm.lbnTrosak.Text = Me.LV.SelectedItems(0).SubItems(2).Text
                Else
                    GKSingleForm.lbnTrosak.Text = Me.LV.SelectedItems(0).SubItems(1).Text
                End If
                GKSingleForm.txtTrosak.Focus()


            Case "Aktivnosti"
                GKSingleForm.txtAktivnost.Text = Me.LV.SelectedItems(0).Text
                If UserStuff.CurrentUser.Language = "English" Then
                    GKSingleForm.lbnAktivnost.Text = Me.LV.SelectedItems(0).SubItems(2).Text
                Else
                    GKSingleForm.lbnAktivnost.Text = Me.LV.SelectedItems(0).SubItems(1).Text
                End If
                GKSingleForm.txtAktivnost.Focus()

            Case "TroskoviFMR"
                FMRTroskoviForm.txtTrosak.Text = Me.LV.SelectedItems(0).Text
                If UserStuff.CurrentUser.Language = "English" Then
                    FMRTroskoviForm.lbnTrosak.Text = Me.LV.SelectedItems(0).SubItems(2).Text
                Else
                    FMRTroskoviForm.lbnTrosak.Text = Me.LV.SelectedItems(0).SubItems(1).Text
                End If
                FMRTroskoviForm.txtTrosak.Focus()


            Case "AktivnostiFMR"
                FMRTroskoviForm.txtAktivnost.Text = Me.LV.SelectedItems(0).Text
                If UserStuff.CurrentUser.Language = "English" Then
                    FMRTroskoviForm.lbnAktivnost.Text = Me.LV.SelectedItems(0).SubItems(2).Text
                Else
                    FMRTroskoviForm.lbnAktivnost.Text = Me.LV.SelectedItems(0).SubItems(1).Text
                End If
                FMRTroskoviForm.txtAktivnost.Focus()

            Case "POMN_Trosak"
                PaymentOrders_MN.txtTrosak.Text = Me.LV.SelectedItems(0).Text
                If UserStuff.CurrentUser.Language = "English" Then
                    PaymentOrders_MN.lbnTrosak.Text = Me.LV.SelectedItems(0).SubItems(2).Text
                Else
                    PaymentOrders_MN.lbnTrosak.Text = Me.LV.SelectedItems(0).SubItems(1).Text
                End If
                PaymentOrders_MN.txtTrosak.Focus()

            Case "POMN_Aktivnost"
                PaymentOrders_MN.txtAktivnost.Text = Me.LV.SelectedItems(0).Text
                If UserStuff.CurrentUser.Language = "English" Then
                    PaymentOrders_MN.lbnAktivnost.Text = Me.LV.SelectedItems(0).SubItems(2).Text
                Else
                    PaymentOrders_MN.lbnAktivnost.Text = Me.LV.SelectedItems(0).SubItems(1).Text
                End If
                PaymentOrders_MN.txtAktivnost.Focus()

            Case "UgovoriKupci"
                GKSingleForm.txtUgovor.Text = Me.LV.SelectedItems(0).Text

                ' Contracts always take SubItems(3), the contract's local name, whatever the
                ' user's language.
                GKSingleForm.lbnUgovor.Text = Me.LV.SelectedItems(0).SubItems(3).Text

        End Select

        ' Ends the same way as the cancel path, calling Sviraj("IZLAZ") and then closing the form.
        Sviraj("IZLAZ")
        Me.Close()
    End Sub
End Class
