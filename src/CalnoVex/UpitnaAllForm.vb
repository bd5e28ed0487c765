' Wizard form that lets the user pick projects, cost groups, costs, components, subactivities,
' sources, units, regions, a currency, a period and a grouping order, then runs one ledger query
' and passes the result to a report. Load fills every list view with all items checked while
' MyLoading is raised, so the ItemChecked handlers stay idle until the form is ready. After that,
' checking a project cascades to its components, subactivities and sources, a component cascades
' to its subactivities, and a cost group cascades to its costs. Each cascade raises MyLoading so
' that it cannot start another. Print needs at least one checked item in every list except
' regions, and PrintTroskovi turns the checked IDs into comma lists that the SQL splits with
' fn_SplitInputValues.
Imports System.Data.SqlClient

Public Class UpitnaAllForm

    ''' <summary>
    ''' Caller name, stored by SetPosiljalac.
    ''' </summary>
    Dim MyPosiljalac As String = ""
    ''' <summary>
    ''' Index that ReArange last moved the selected grouping item to.
    ''' </summary>
    Dim tmpNoviIndex As Integer = 0
    ''' <summary>
    ''' Raised during Load and during each DynamicSettings cascade; while it is True the ItemChecked
    ''' handlers do nothing, so check changes made by code don't start further cascades.
    ''' </summary>
    Dim MyLoading As Boolean = False
    ''' <summary>
    ''' Position in LVAktivnosti where the next component toggle of LVKomponente_ColumnClick resumes
    ''' its walk; set to 0 before and after that loop.
    ''' </summary>
    Dim GlobalK As Integer = 0
    ''' <summary>
    ''' Index of the component that LVKomponente_ColumnClick is toggling, read by
    ''' DynamicSettings_Komponenta.
    ''' </summary>
    Dim GlobalI As Integer = 0
    ''' <summary>
    ''' True only inside the loop of LVKomponente_ColumnClick; it makes DynamicSettings_Komponenta
    ''' handle just item GlobalI instead of rescanning every component.
    ''' </summary>
    Dim GlobalUlaz As Boolean = False

    Private Sub UpitnaAllForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles MyBase.Load

        ' Held True through all population, so lists that fill with checked items cannot trigger
        ' the cascades.
        MyLoading = True

        Resursi()
        PopulateCBOValuta()

        PopulateLVGrupe()
        PopulateLVProjekti()
        PopulateLVObrJed()
        PopulateLVIzvori()
        PopulateLVTroskovi()
        PopulateLVAktivnosti()
        PopulateLVGrupeTroskova()
        PopulateLVKomponente()
        PopulateLVKantoni()

        PopulateCBOPosto()
        PopulateCBODirektni()
        PopulateCBODatum()

        ' Runs after the combos are filled, so the date boxes end up holding the ledger's date
        ' range.
        DefaultDates()

        MyLoading = False

    End Sub

    ''' <summary>
    ''' Sets the form caption, the Cancel button and the visible captions, mostly from LoadRes; a
    ''' few headers keep fixed text.
    ''' </summary>
    Private Sub Resursi()

        Text = "Wizard"
        ' Pressing Esc activates cmdExit through CancelButton.
        CancelButton = cmdExit

        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)
        lblValuta.Text = LoadRes(240, -1) & ":"

        lblOdDat.Text = LoadRes(223, -1) & ":"
        lblDoDat.Text = LoadRes(224, -1) & ":"

        lblPosto.Text = LoadRes(243, -1) & ":"
        lblDirektni.Text = LoadRes(619, -1) & ":"

        ColumnHeader1.Text = " "
        ColumnHeader2.Text = LoadRes(53, -1)

        ColumnHeader3.Text = " "
        ColumnHeader4.Text = LoadRes(539, -1)

        ColumnHeader5.Text = " "
        ColumnHeader6.Text = LoadRes(95, -1)
        ColumnHeader21.Text = "Kategorija"

        ColumnHeader7.Text = " "
        ColumnHeader8.Text = LoadRes(93, -1)
        ColumnHeader19.Text = "ProjectID"

        ColumnHeader9.Text = " "
        ColumnHeader10.Text = LoadRes(119, -1)

        ColumnHeader11.Text = " "
        ColumnHeader12.Text = LoadRes(588, -1)

        ColumnHeader13.Text = " "
        ColumnHeader14.Text = LoadRes(255, -1)
        ColumnHeader17.Text = "ProjectID"

        ColumnHeader15.Text = " "
        ColumnHeader16.Text = LoadRes(96, -1)
        ColumnHeader18.Text = "ProjectID"
        ColumnHeader20.Text = "Komponenta"

        rbAna.Text = LoadRes(541, -1)
        rbSin.Text = LoadRes(542, -1)
        lnkNapomena.Text = LoadRes(167, -1) & ":"
        rbTro.Text = LoadRes(68, -1)
        rbFak.Text = LoadRes(340, -1)

        ColumnHeader25.Text = " "
        ColumnHeader26.Text = "Regija"

        lnkNapomena.TabStop = False

    End Sub

    Friend Sub SetPosiljalac(ByVal Posiljalac As String)
        MyPosiljalac = Posiljalac
    End Sub

    ''' <summary>
    ''' Fills the period boxes with the earliest and latest DATDOK in tblGKMaster, so by default the
    ''' report spans the whole ledger. On an empty table MIN and MAX still return one row, holding
    ''' NULL, and the IsDBNull checks keep the fallbacks: 1/1/2000 for the start and today for the
    ''' end.
    ''' </summary>
    Private Sub DefaultDates()
        'defaulting dates
        Dim strSQL As String = ""
        Dim Datum As Date = CDate("1/1/2000")

        strSQL = "SELECT MIN(DATDOK) AS MYDATE FROM dbo.tblGKMaster"
        Dim objCmd As New SqlCommand(strSQL, AppGetDB)
        objCmd.CommandType = CommandType.Text
        Dim objRd As SqlDataReader = objCmd.ExecuteReader()
        objCmd.Dispose()
        While objRd.Read()
            If Not IsDBNull(objRd.Item("MYDATE")) Then Datum = CDate(objRd.Item("MYDATE"))
        End While
        objRd.Close()
        txtOdDat.Text = FormatDateTime(Datum, DateFormat.ShortDate)

        ' The end-date fallback is reset to today before the MAX query.
        Datum = Now
        strSQL = "SELECT MAX(DATDOK) AS MYDATE FROM dbo.tblGKMaster"
        Dim objCmd2 As New SqlCommand(strSQL, AppGetDB)
        objCmd2.CommandType = CommandType.Text
        objRd = objCmd2.ExecuteReader()
        objCmd2.Dispose()
        While objRd.Read()
            If Not IsDBNull(objRd.Item("MYDATE")) Then Datum = CDate(objRd.Item("MYDATE"))
        End While
        objRd.Close()
        txtDoDat.Text = FormatDateTime(Datum, DateFormat.ShortDate)

    End Sub

    Private Sub PopulateLVObrJed()

        Cursor.Current = Cursors.WaitCursor

        Dim strSQL As String = "SELECT * FROM dbo.tblObrJedinice ORDER BY ObrJedID"

        Dim objCmd As New SqlCommand(strSQL, AppGetDB)
        objCmd.CommandType = CommandType.Text
        Dim objRd As SqlDataReader = objCmd.ExecuteReader()
        objCmd.Dispose()
        LVObrJed.Items.Clear()
        While objRd.Read()
            Dim LV As New ListViewItem
            LV.Text = CStr(objRd.Item("ObrJedID"))
            ' Only the exact language string "English" picks the Eng column; any other value shows
            ' the local name. The other lists use the same rule.
            If UserStuff.CurrentUser.Language = "English" Then
                LV.SubItems.Add(NullToPrazno(objRd.Item("ObrJedEng")))
            Else
                LV.SubItems.Add(NullToPrazno(objRd.Item("ObrJedLoc")))
            End If
            LV.Checked = True
            LVObrJed.Items.Add(LV)
        End While
        objRd.Close()
        ' Selects the first row so the list has a current item; printing goes by check marks, not
        ' by selection.
        If LVObrJed.Items.Count > 0 Then LVObrJed.Items(0).Selected = True

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Projects come from the ProjectsFilter stored procedure for gUserID. The item text is the
    ''' ProjectID, which DynamicSettings_Project compares as text with the ProjectID subitems of the
    ''' other lists.
    ''' </summary>
    Private Sub PopulateLVProjekti()

        Cursor.Current = Cursors.WaitCursor

        Dim objCmd As New SqlCommand("ProjectsFilter", AppGetDB)
        objCmd.CommandType = CommandType.StoredProcedure

        Dim sqlParam As New SqlParameter("@UserID", SqlDbType.Int)
        sqlParam.Value = gUserID
        objCmd.Parameters.Add(sqlParam)

        Dim objRd As SqlDataReader = objCmd.ExecuteReader()
        objCmd.Dispose()

        LVProjekti.Items.Clear()

        While objRd.Read()

            Dim LV As New ListViewItem
            LV.Text = CStr(objRd.Item("ProjectID"))
            LV.SubItems.Add(NullToPrazno(objRd.Item("ProjectShortName")))
            LV.Checked = True
            LVProjekti.Items.Add(LV)

        End While

        objRd.Close()

        If LVProjekti.Items.Count > 0 Then LVProjekti.Items(0).Selected = True

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Sources are limited to the current user's projects through ProjectsFilter_fn; subitem 2
    ''' holds ProjectID, which the project cascade matches against.
    ''' </summary>
    Private Sub PopulateLVIzvori()

        Cursor.Current = Cursors.WaitCursor

        Dim strSQL As String = "SELECT dbo.tblIzvori.* "
        strSQL &= "FROM dbo.tblIzvori INNER JOIN "
        strSQL &= "dbo.ProjectsFilter_fn(@UserID) ProjectsFilter_fn ON dbo.tblIzvori.ProjectID = ProjectsFilter_fn.ProjectID "
        strSQL &= "ORDER BY dbo.tblIzvori.IzvorID "

        Dim objCmd As New SqlCommand(strSQL, AppGetDB)
        objCmd.CommandType = CommandType.Text
        Dim sqlParam As New SqlParameter("@UserID", SqlDbType.Int)
        sqlParam.Value = gUserID
        objCmd.Parameters.Add(sqlParam)
        Dim objRd As SqlDataReader = objCmd.ExecuteReader()
        objCmd.Dispose()
        LVIzvori.Items.Clear()
        While objRd.Read()
            Dim LV As New ListViewItem
            LV.Text = CStr(objRd.Item("IzvorID"))
            If UserStuff.CurrentUser.Language = "English" Then
                LV.SubItems.Add(NullToPrazno(objRd.Item("IzvorNazivEng")))
            Else
                LV.SubItems.Add(NullToPrazno(objRd.Item("IzvorNazivLoc")))
            End If
            LV.SubItems.Add(objRd.Item("ProjectID"))
            LV.Checked = True
            LVIzvori.Items.Add(LV)

        End While
        objRd.Close()
        If LVIzvori.Items.Count > 0 Then LVIzvori.Items(0).Selected = True

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Cost groups, not filtered by project; DynamicSettings_Kategorija matches the item text
    ''' TrosakGrupaID against subitem 2 of LVTroskovi.
    ''' </summary>
    Private Sub PopulateLVGrupeTroskova()

        Cursor.Current = Cursors.WaitCursor

        Dim strSQL As String = "SELECT * FROM dbo.tblTroskoviGrupe ORDER BY TrosakGrupaID"

        Dim objCmd As New SqlCommand(strSQL, AppGetDB)
        objCmd.CommandType = CommandType.Text
        Dim objRd As SqlDataReader = objCmd.ExecuteReader()
        objCmd.Dispose()
        LVGrupeTroskova.Items.Clear()
        While objRd.Read()
            Dim LV As New ListViewItem
            LV.Text = CStr(objRd.Item("TrosakGrupaID"))
            If UserStuff.CurrentUser.Language = "English" Then
                LV.SubItems.Add(NullToPrazno(objRd.Item("TrosakGrupaEng")))
            Else
                LV.SubItems.Add(NullToPrazno(objRd.Item("TrosakGrupaLoc")))
            End If

            LV.Checked = True
            LVGrupeTroskova.Items.Add(LV)
        End While
        objRd.Close()
        If LVGrupeTroskova.Items.Count > 0 Then LVGrupeTroskova.Items(0).Selected = True

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Costs ordered by group and then by ID; subitem 2 stores TrosakGrupaID so that checking a
    ''' group can find its costs.
    ''' </summary>
    Private Sub PopulateLVTroskovi()

        Cursor.Current = Cursors.WaitCursor

        Dim strSQL As String = "SELECT * FROM dbo.tblTroskovi ORDER BY TrosakGrupaID, TrosakID"

        Dim objCmd As New SqlCommand(strSQL, AppGetDB)
        objCmd.CommandType = CommandType.Text
        Dim objRd As SqlDataReader = objCmd.ExecuteReader()
        objCmd.Dispose()
        LVTroskovi.Items.Clear()
        While objRd.Read()
            Dim LV As New ListViewItem
            LV.Text = CStr(objRd.Item("TrosakID"))
            If UserStuff.CurrentUser.Language = "English" Then
                LV.SubItems.Add(NullToPrazno(objRd.Item("TrosakNazivEng")))
            Else
                LV.SubItems.Add(NullToPrazno(objRd.Item("TrosakNazivLoc")))
            End If
            LV.SubItems.Add(objRd.Item("TrosakGrupaID"))
            LV.Checked = True
            LVTroskovi.Items.Add(LV)
        End While
        objRd.Close()
        If LVTroskovi.Items.Count > 0 Then LVTroskovi.Items(0).Selected = True

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Subactivities of the user's projects, ordered by AktivnostID and then by SubActivnostID.
    ''' DynamicSettings_Komponenta depends on that order, because it walks this list in step with
    ''' LVKomponente. Subitem 2 holds ProjectID and subitem 3 holds AktivnostID. Rows go into a
    ''' DataTable first, so the query has finished before CheckProject is called for each row.
    ''' </summary>
    Private Sub PopulateLVAktivnosti()

        Dim i As Integer = 0

        Cursor.Current = Cursors.WaitCursor

        Dim strSQL As String = "SELECT dbo.tblAktivnostiSub.* "
        strSQL &= "FROM dbo.tblAktivnostiSub INNER JOIN "
        strSQL &= "dbo.ProjectsFilter_fn(@UserID) ProjectsFilter_fn ON dbo.tblAktivnostiSub.ProjectID = ProjectsFilter_fn.ProjectID "
        strSQL &= "ORDER BY dbo.tblAktivnostiSub.AktivnostID, dbo.tblAktivnostiSub.SubActivnostID "

        Dim objCmd As New SqlCommand(strSQL, AppGetDB)
        objCmd.CommandType = CommandType.Text
        Dim sqlParam As New SqlParameter("@UserID", SqlDbType.Int)
        sqlParam.Value = gUserID
        objCmd.Parameters.Add(sqlParam)
        Dim objDT As New DataTable
        Dim objDA As New SqlDataAdapter(objCmd)
        objDA.Fill(objDT)
        objCmd.Dispose()
        objDA.Dispose()
        LVAktivnosti.Items.Clear()
        For i = 0 To (objDT.Rows.Count - 1)
            Dim LV As New ListViewItem
            LV.Text = CStr(objDT.Rows(i).Item("SubActivnostID"))
            If UserStuff.CurrentUser.Language = "English" Then
                ' The displayed name has the result of CheckProject for the row's ProjectID
                ' appended in parentheses; the raw ProjectID goes separately into subitem 2.
                LV.SubItems.Add(NullToPrazno(objDT.Rows(i).Item("SubAktivnostNazivEng")) & " (" & CheckProject(CStr(objDT.Rows(i).Item("ProjectID"))) & ")")
            Else
                LV.SubItems.Add(NullToPrazno(objDT.Rows(i).Item("SubAktivnostNazivLoc")) & " (" & CheckProject(CStr(objDT.Rows(i).Item("ProjectID"))) & ")")
            End If
            LV.SubItems.Add(objDT.Rows(i).Item("ProjectID"))
            LV.SubItems.Add(objDT.Rows(i).Item("AktivnostID"))
            LV.Checked = True
            LVAktivnosti.Items.Add(LV)
        Next
        objDT.Dispose()
        If LVAktivnosti.Items.Count > 0 Then LVAktivnosti.Items(0).Selected = True

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Components from tblAktivnosti for the user's projects, in AktivnostID order, which matches
    ''' the primary order of LVAktivnosti; subitem 2 holds ProjectID.
    ''' </summary>
    Private Sub PopulateLVKomponente()

        Cursor.Current = Cursors.WaitCursor

        Dim strSQL As String = "SELECT dbo.tblAktivnosti.* "
        strSQL &= "FROM dbo.tblAktivnosti INNER JOIN "
        strSQL &= "dbo.ProjectsFilter_fn(@UserID) ProjectsFilter_fn ON dbo.tblAktivnosti.ProjectID = ProjectsFilter_fn.ProjectID "
        strSQL &= "ORDER BY dbo.tblAktivnosti.AktivnostID "

        Dim objCmd As New SqlCommand(strSQL, AppGetDB)
        objCmd.CommandType = CommandType.Text
        Dim sqlParam As New SqlParameter("@UserID", SqlDbType.Int)
        sqlParam.Value = gUserID
        objCmd.Parameters.Add(sqlParam)
        Dim objRd As SqlDataReader = objCmd.ExecuteReader()
        objCmd.Dispose()
        LVKomponente.Items.Clear()
        While objRd.Read()
            Dim LV As New ListViewItem
            LV.Text = CStr(objRd.Item("AktivnostID"))
            If UserStuff.CurrentUser.Language = "English" Then
                LV.SubItems.Add(NullToPrazno(objRd.Item("AktivnostNazivEng")))
            Else
                LV.SubItems.Add(NullToPrazno(objRd.Item("AktivnostNazivLoc")))
            End If
            LV.SubItems.Add(objRd.Item("ProjectID"))
            LV.Checked = True
            LVKomponente.Items.Add(LV)
        End While
        objRd.Close()
        If LVKomponente.Items.Count > 0 Then LVKomponente.Items(0).Selected = True

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub PopulateCBOValuta()

        Cursor.Current = Cursors.WaitCursor

        cboValuta.Items.Clear()

        Dim i As Short = 0
        Dim objDT As New DataTable
        objDT = GetValute()
        Dim temp As New clsComboHolder
        temp.ID = MojaFirma.Currency
        temp.Naziv = "<" & MojaFirma.Currency & ">"
        cboValuta.Items.Add(temp)
        ' For an empty table, Count - 1 gives -1, so the loop runs zero times and only the home
        ' entry remains.
        For i = 0 To CShort(objDT.Rows.Count - 1)
            temp = New clsComboHolder
            temp.ID = CStr(objDT.Rows(i).Item("ValutaID"))
            temp.Naziv = CStr(objDT.Rows(i).Item("ValutaID"))
            cboValuta.Items.Add(temp)
        Next
        objDT.Dispose()
        If cboValuta.Items.Count > 0 Then cboValuta.SelectedIndex = 0

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Seven fixed grouping levels: the item text is the key sent to the report in GrupeTekst and
    ''' the subitem is its caption. Up and Down reorder them and the check marks switch each level
    ''' on or off. LVGrupe_SelectedIndexChanged assumes exactly these seven items, with index 6
    ''' last.
    ''' </summary>
    Private Sub PopulateLVGrupe()

        Cursor.Current = Cursors.WaitCursor

        LVGrupe.Items.Clear()
        Dim tempitem As New ListViewItem
        tempitem.Text = "Projekti"  '0
        tempitem.SubItems.Add(LoadRes(53, -1))
        tempitem.Checked = True
        LVGrupe.Items.Add(tempitem)
        tempitem = New ListViewItem
        tempitem.Text = "GrupeTroskova"  '1
        tempitem.SubItems.Add(LoadRes(588, -1))
        tempitem.Checked = True
        LVGrupe.Items.Add(tempitem)
        tempitem = New ListViewItem
        tempitem.Text = "Troskovi"  '2
        tempitem.SubItems.Add(LoadRes(68, -1))
        tempitem.Checked = True
        LVGrupe.Items.Add(tempitem)
        tempitem = New ListViewItem
        tempitem.Text = "Komponente"  '3
        tempitem.SubItems.Add(LoadRes(255, -1))
        tempitem.Checked = True
        LVGrupe.Items.Add(tempitem)
        tempitem = New ListViewItem
        tempitem.Text = "Aktivnosti"  '4
        tempitem.SubItems.Add(LoadRes(69, -1))
        tempitem.Checked = True
        LVGrupe.Items.Add(tempitem)
        tempitem = New ListViewItem
        tempitem.Text = "Izvori"  '5
        tempitem.SubItems.Add(LoadRes(93, -1))
        tempitem.Checked = True
        LVGrupe.Items.Add(tempitem)
        tempitem = New ListViewItem
        tempitem.Text = "ObrJed"  '6
        tempitem.SubItems.Add(LoadRes(540, -1))
        tempitem.Checked = True
        LVGrupe.Items.Add(tempitem)
        LVGrupe.Items(0).Selected = True

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub PopulateLVKantoni()
        Dim strSQL As String = "SELECT DISTINCT ISNULL(Regija,'') AS Regija FROM dbo.tblGradovi WHERE GradID IN (SELECT DISTINCT GradID FROM dbo.tblTenderi) ORDER BY Regija "
        Dim objCmd As New SqlCommand(strSQL, AppGetDB)
        objCmd.CommandType = CommandType.Text
        Dim objRd As SqlDataReader = objCmd.ExecuteReader()
        objCmd.Dispose()
        LVKantoni.Items.Clear()
        While objRd.Read()
            Dim LV As New ListViewItem
            LV.Text = CStr(objRd.Item("Regija"))
            LV.SubItems.Add(NullToPrazno(objRd.Item("Regija")))
            LV.Checked = True
            LVKantoni.Items.Add(LV)
        End While
        objRd.Close()
        If LVKantoni.Items.Count > 0 Then LVKantoni.Items(0).Selected = True
    End Sub

    ''' <summary>
    ''' Moves the selected grouping one place up or down by removing it and inserting the same item
    ''' at the neighbouring index. For example, going up from index 3 removes it and reinserts it at
    ''' 2, so the former item 2 becomes item 3. Nothing happens when there is no selection.
    ''' </summary>
    Private Sub ReArange(ByVal IsUp As Boolean)

        Dim tempIndex As Integer = 0
        Dim thisItem As New ListViewItem

        Cursor.Current = Cursors.WaitCursor

        If (LVGrupe.SelectedItems.Count > 0) Then

            tempIndex = LVGrupe.SelectedItems(0).Index
            thisItem = LVGrupe.SelectedItems(0)

            If IsUp Then
                'go up
                tmpNoviIndex = (tempIndex - 1)
                LVGrupe.Items.RemoveAt(tempIndex)
                LVGrupe.Items.Insert(tmpNoviIndex, thisItem)

            Else
                'go down
                tmpNoviIndex = (tempIndex + 1)
                LVGrupe.Items.RemoveAt(tempIndex)
                LVGrupe.Items.Insert(tmpNoviIndex, thisItem)

            End If
            ' Returns focus to the list and marks the selected item as focused, so keyboard use
            ' continues on it.
            LVGrupe.Focus()
            LVGrupe.SelectedItems(0).Focused = True
        End If

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Three amount modes with IDs 0, 1 and 2. PrintTroskovi branches on the selected index, not on
    ''' the ID, so the order of these Adds must stay in step with the SQL cases there and with
    ''' PostoTekst. Index 0 is the default.
    ''' </summary>
    Private Sub PopulateCBOPosto()

        Cursor.Current = Cursors.WaitCursor

        cboPosto.Items.Clear()

        Dim temp As New clsComboHolder
        temp.ID = CStr(0)
        temp.Naziv = LoadRes(553, -1)
        cboPosto.Items.Add(temp)
        temp = New clsComboHolder
        temp.ID = CStr(1)
        temp.Naziv = LoadRes(552, -1)
        cboPosto.Items.Add(temp)
        temp = New clsComboHolder
        temp.ID = CStr(2)
        temp.Naziv = LoadRes(615, -1)
        cboPosto.Items.Add(temp)

        If cboPosto.Items.Count > 0 Then cboPosto.SelectedIndex = 0

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Three options whose index picks the account type in the cost query when rbTro is checked: 0
    ''' gives KontoTypeID 3, 1 gives type 4, and 2 gives both. Index 2 is the default, so both types
    ''' are included unless changed.
    ''' </summary>
    Private Sub PopulateCBODirektni()

        Cursor.Current = Cursors.WaitCursor

        cboDirektni.Items.Clear()

        Dim temp As New clsComboHolder
        temp.ID = CStr(0)
        temp.Naziv = LoadRes(616, -1)
        cboDirektni.Items.Add(temp)
        temp = New clsComboHolder
        temp.ID = CStr(1)
        temp.Naziv = LoadRes(617, -1)
        cboDirektni.Items.Add(temp)
        temp = New clsComboHolder
        temp.ID = CStr(2)
        temp.Naziv = LoadRes(618, -1)
        cboDirektni.Items.Add(temp)

        If cboDirektni.Items.Count > 0 Then cboDirektni.SelectedIndex = 2

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Clicking any header inverts each project's check rather than setting them all, so a mixed
    ''' list stays mixed in reverse. Each change raises ItemChecked, so DynamicSettings_Project runs
    ''' once per project.
    ''' </summary>
    Private Sub LVProjekti_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVProjekti.ColumnClick
        For i As Integer = 0 To LVProjekti.Items.Count - 1
            LVProjekti.Items(i).Checked = Not LVProjekti.Items(i).Checked
        Next
    End Sub

    ''' <summary>
    ''' Same inversion; each toggle runs DynamicSettings_Kategorija over all groups.
    ''' </summary>
    Private Sub LVGrupeTroskova_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVGrupeTroskova.ColumnClick
        For i As Integer = 0 To LVGrupeTroskova.Items.Count - 1
            LVGrupeTroskova.Items(i).Checked = Not LVGrupeTroskova.Items(i).Checked
        Next
    End Sub

    Private Sub LVTroskovi_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVTroskovi.ColumnClick
        For i As Integer = 0 To LVTroskovi.Items.Count - 1
            LVTroskovi.Items(i).Checked = Not LVTroskovi.Items(i).Checked
        Next
    End Sub

    ''' <summary>
    ''' Inverts the components one at a time. GlobalUlaz makes each resulting ItemChecked call
    ''' handle only item GlobalI, and GlobalK carries the LVAktivnosti position forward, so all
    ''' subactivities are covered in one pass. Example: with components A and B and subactivities A,
    ''' A, B, toggling A updates rows 0 and 1 and leaves GlobalK at 2; toggling B then starts at row
    ''' 2.
    ''' </summary>
    Private Sub LVKomponente_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVKomponente.ColumnClick
        GlobalK = 0
        GlobalUlaz = True
        For i As Integer = 0 To LVKomponente.Items.Count - 1
            GlobalI = i
            LVKomponente.Items(i).Checked = Not LVKomponente.Items(i).Checked
        Next
        GlobalK = 0
        GlobalUlaz = False
    End Sub

    Private Sub LVAktivnosti_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVAktivnosti.ColumnClick
        For i As Integer = 0 To LVAktivnosti.Items.Count - 1
            LVAktivnosti.Items(i).Checked = Not LVAktivnosti.Items(i).Checked
        Next
    End Sub

    Private Sub LVIzvori_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVIzvori.ColumnClick
        For i As Integer = 0 To LVIzvori.Items.Count - 1
            LVIzvori.Items(i).Checked = Not LVIzvori.Items(i).Checked
        Next
    End Sub

    Private Sub LVObrJed_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVObrJed.ColumnClick
        For i As Integer = 0 To LVObrJed.Items.Count - 1
            LVObrJed.Items(i).Checked = Not LVObrJed.Items(i).Checked
        Next
    End Sub

    ''' <summary>
    ''' Inverts which grouping levels are active; the result reaches the report through the 1 and 0
    ''' prefixes in GrupeTekst.
    ''' </summary>
    Private Sub LVGrupe_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVGrupe.ColumnClick
        For i As Integer = 0 To LVGrupe.Items.Count - 1
            LVGrupe.Items(i).Checked = Not LVGrupe.Items(i).Checked
        Next
    End Sub

    ''' <summary>
    ''' Inverting the regions can leave all or none of them checked; PrintTroskovi applies no region
    ''' filter in either case.
    ''' </summary>
    Private Sub LVKantoni_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVKantoni.ColumnClick
        For i As Integer = 0 To LVKantoni.Items.Count - 1
            LVKantoni.Items(i).Checked = Not LVKantoni.Items(i).Checked
        Next
    End Sub

    Private Sub cmdDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDown.Click
        ReArange(False)
    End Sub

    Private Sub cmdUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUp.Click
        ReArange(True)
    End Sub

    ''' <summary>
    ''' Items come from DatumiPrijedlog_CBO; their index is what cboDatum_SelectedIndexChanged
    ''' passes back to DatumiPrijedlog_Vrati.
    ''' </summary>
    Private Sub PopulateCBODatum()
        cboDatum.Items.Clear()
        cboDatum.Items.AddRange(DatumiPrijedlog_CBO())
    End Sub

    ''' <summary>
    ''' Fills both dates from the chosen preset: for the same index, DatumiPrijedlog_Vrati with 0
    ''' gives the start and with 1 gives the end. Focus then moves to Print.
    ''' </summary>
    Private Sub cboDatum_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDatum.SelectedIndexChanged
        Dim i As Integer
        i = cboDatum.SelectedIndex
        txtOdDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(i, 0), DateFormat.ShortDate)
        txtDoDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(i, 1), DateFormat.ShortDate)
        cmdPrint.Focus()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Close()
    End Sub

    ''' <summary>
    ''' Does nothing unless every ID list has a checked item (regions may be empty), because
    ''' PrintTroskovi strips a trailing comma from each list and Substring would fail on an empty
    ''' one.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        If LVProjekti.CheckedItems.Count = 0 Then Exit Sub
        If LVGrupeTroskova.CheckedItems.Count = 0 Then Exit Sub
        If LVTroskovi.CheckedItems.Count = 0 Then Exit Sub
        If LVKomponente.CheckedItems.Count = 0 Then Exit Sub
        If LVAktivnosti.CheckedItems.Count = 0 Then Exit Sub
        If LVIzvori.CheckedItems.Count = 0 Then Exit Sub
        If LVObrJed.CheckedItems.Count = 0 Then Exit Sub
        If LVGrupe.CheckedItems.Count = 0 Then Exit Sub
        ' CDate of "1-1-" plus the year gives 1 January whichever order the culture uses for day
        ' and month.
        If txtOdDat.Text = "" Then txtOdDat.Text = FormatDateTime(CDate("1-1-" & Year(Now)), DateFormat.ShortDate)
        If txtDoDat.Text = "" Then txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)
        PrintTroskovi()
    End Sub

    ''' <summary>
    ''' Ignores check changes made by code while MyLoading is set.
    ''' </summary>
    Private Sub LVProjekti_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles LVProjekti.ItemChecked
        If Not MyLoading Then DynamicSettings_Project()
    End Sub

    ''' <summary>
    ''' Copies each project's check state onto every component, subactivity and source whose subitem
    ''' 2 holds that ProjectID. It rescans the whole project list, not just the changed item, so
    ''' checking a project rechecks everything under it and discards individual unchecks. MyLoading
    ''' stops the component changes from also running DynamicSettings_Komponenta; subactivities are
    ''' set directly by project instead.
    ''' </summary>
    Private Sub DynamicSettings_Project()

        Cursor.Current = Cursors.WaitCursor
        MyLoading = True

        For ProjectKey As Integer = 0 To (LVProjekti.Items.Count - 1)  'Projects

            For ComponentKey As Integer = 0 To LVKomponente.Items.Count - 1  'Components

                If LVProjekti.Items.Item(ProjectKey).Text = LVKomponente.Items(ComponentKey).SubItems(2).Text Then

                    If LVProjekti.Items.Item(ProjectKey).Checked = True Then   'All
                        LVKomponente.Items(ComponentKey).Checked = True
                    Else
                        LVKomponente.Items(ComponentKey).Checked = False
                    End If

                End If

            Next

        Next

        For ProjectKey As Integer = 0 To (LVProjekti.Items.Count - 1)  'Projects

            For SubActivitiesKey As Integer = 0 To LVAktivnosti.Items.Count - 1  'SubActivities

                If LVProjekti.Items.Item(ProjectKey).Text = LVAktivnosti.Items(SubActivitiesKey).SubItems(2).Text Then

                    If LVProjekti.Items.Item(ProjectKey).Checked = True Then   'All
                        LVAktivnosti.Items(SubActivitiesKey).Checked = True
                    Else
                        LVAktivnosti.Items(SubActivitiesKey).Checked = False
                    End If

                End If

            Next

        Next

        For ProjectKey As Integer = 0 To (LVProjekti.Items.Count - 1)  'Projects

            For SourceKey As Integer = 0 To LVIzvori.Items.Count - 1  'Sources

                If LVProjekti.Items.Item(ProjectKey).Text = LVIzvori.Items(SourceKey).SubItems(2).Text Then

                    If LVProjekti.Items.Item(ProjectKey).Checked = True Then   'All
                        LVIzvori.Items(SourceKey).Checked = True
                    Else
                        LVIzvori.Items(SourceKey).Checked = False
                    End If

                End If

            Next

        Next

        MyLoading = False

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Also ignored while DynamicSettings_Project is setting components.
    ''' </summary>
    Private Sub LVKomponente_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles LVKomponente.ItemChecked
        If Not MyLoading Then DynamicSettings_Komponenta()
    End Sub

    ''' <summary>
    ''' Copies component checks onto their subactivities by walking both lists in step. This relies
    ''' on both lists being in AktivnostID order, with every subactivity's component appearing in
    ''' LVKomponente in that same order. Example: with components 1 and 2 and subactivities having
    ''' AktivnostID 1, 1, 2, component 1 sets rows 0 and 1 (SAKTemp becomes 2) and breaks at row 2;
    ''' component 2 then sets row 2.
    ''' </summary>
    Private Sub DynamicSettings_Komponenta()

        Dim SubActivitiesKey As Integer, SAKTemp As Integer = 0

        Cursor.Current = Cursors.WaitCursor
        MyLoading = True

        ' A single checkbox click takes this full path, so all components are applied again, not
        ' only the clicked one.
        If Not GlobalUlaz Then

            For ComponentKey As Integer = 0 To LVKomponente.Items.Count - 1  'Components

                For SubActivitiesKey = SAKTemp To LVAktivnosti.Items.Count - 1   'SubAktivnosts

                    If LVKomponente.Items.Item(ComponentKey).Text = LVAktivnosti.Items(SubActivitiesKey).SubItems(3).Text Then

                        If LVKomponente.Items.Item(ComponentKey).Checked Then   'All

                            LVAktivnosti.Items(SubActivitiesKey).Checked = True

                        Else

                            LVAktivnosti.Items(SubActivitiesKey).Checked = False

                        End If
                        ' SAKTemp advances only on a match, so the next component resumes right
                        ' after this component's last subactivity.
                        SAKTemp += 1

                    Else

                        ' A component with no subactivity at the current position breaks at once
                        ' and leaves SAKTemp unchanged.
                        Exit For

                    End If

                Next

            Next

        Else

            ' Column-click path: handles only component GlobalI, starting where the previous
            ' toggle stopped.
            For SubActivitiesKey = GlobalK To LVAktivnosti.Items.Count - 1   'SubAktivnosts

                If LVKomponente.Items.Item(GlobalI).Text = LVAktivnosti.Items(SubActivitiesKey).SubItems(3).Text Then

                    If LVKomponente.Items(GlobalI).Checked Then   'All

                        LVAktivnosti.Items(SubActivitiesKey).Checked = True

                    Else

                        LVAktivnosti.Items(SubActivitiesKey).Checked = False

                    End If

                    ' Kept in the field so the next toggle in the column-click loop continues from
                    ' here.
                    GlobalK += 1

                Else

                    Exit For

                End If

            Next

        End If

        MyLoading = False

        Cursor.Current = Cursors.Default

    End Sub

    Private Sub LVGrupeTroskova_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles LVGrupeTroskova.ItemChecked
        If Not MyLoading Then DynamicSettings_Kategorija()
    End Sub

    ''' <summary>
    ''' Copies each cost group's check onto the costs whose subitem 2 holds its TrosakGrupaID, for
    ''' all groups at once; checking a group rechecks every cost in it.
    ''' </summary>
    Private Sub DynamicSettings_Kategorija()

        Cursor.Current = Cursors.WaitCursor
        MyLoading = True

        For GroupKey As Integer = 0 To (LVGrupeTroskova.Items.Count - 1)  'GroupTrosak

            For TroskovKey As Integer = 0 To LVTroskovi.Items.Count - 1  'Trosak

                If LVGrupeTroskova.Items.Item(GroupKey).Text = LVTroskovi.Items(TroskovKey).SubItems(2).Text Then

                    If LVGrupeTroskova.Items.Item(GroupKey).Checked = True Then   'All
                        LVTroskovi.Items(TroskovKey).Checked = True
                    Else
                        LVTroskovi.Items(TroskovKey).Checked = False
                    End If

                End If

            Next

        Next

        MyLoading = False

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Disables Up on the first of the seven grouping items and Down on the last; with no
    ''' selection, the buttons keep their state.
    ''' </summary>
    Private Sub LVGrupe_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LVGrupe.SelectedIndexChanged
        If LVGrupe.SelectedItems.Count > 0 Then
            If LVGrupe.SelectedItems(0).Index = 0 Then
                cmdUp.Enabled = False
                cmdDown.Enabled = True
            ElseIf LVGrupe.SelectedItems(0).Index = 6 Then
                cmdDown.Enabled = False
                cmdUp.Enabled = True
            Else
                cmdUp.Enabled = True
                cmdDown.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any open OpisiForm default instance is closed first, with errors ignored. A fresh one then
    ''' opens owned by this form and given "UpitnaAllForm" as sender.
    ''' </summary>
    Private Sub lnkNapomena_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkNapomena.LinkClicked
        Try
            OpisiForm.Close()
        Catch ex As Exception
        End Try
        OpisiForm.Owner = Me
        OpisiForm.MyPosiljalac = "UpitnaAllForm"
        OpisiForm.Show()
        OpisiForm.BringToFront()
    End Sub

    Private Sub PrintTroskovi()

        Dim I As Integer = 0
        Dim nizProjektata As String = ""
        Dim nizGrupeTroskova As String = ""
        Dim nizTroskova As String = ""
        Dim nizKomponente As String = ""
        Dim nizAktivnosti As String = ""
        Dim nizIzvora As String = ""
        Dim nizObrJed As String = ""
        Dim nizKantoni As String = ""

        Dim strSQL As String

        Dim objCmd2 As SqlCommand
        Dim obrazac As New DataSet

        Dim objDA As SqlDataAdapter

        Dim sqlParam As SqlParameter
        Dim Naslov As Integer = 1
        Dim GrupeTekst As String = ""
        Dim Aktivna As Integer = 0
        Dim PostoTekst As String = ""
        Dim NASLOVMEMO As String = "Troškovi"

        Cursor.Current = Cursors.WaitCursor
        Text = LoadRes(590, -1) & "..."

        For I = 0 To LVProjekti.CheckedItems.Count - 1  'Projekti
            nizProjektata &= LVProjekti.CheckedItems(I).Text & ","
        Next
        ' Drops the trailing comma: checked projects 3 and 7 give "3,7," and then "3,7". Substring
        ' needs at least one item, which cmdPrint_Click guarantees.
        nizProjektata = nizProjektata.Substring(0, nizProjektata.Length - 1)

        For I = 0 To LVGrupeTroskova.CheckedItems.Count - 1  'GrupeTroskova
            nizGrupeTroskova &= LVGrupeTroskova.CheckedItems(I).Text & ","
        Next
        nizGrupeTroskova = nizGrupeTroskova.Substring(0, nizGrupeTroskova.Length - 1)

        For I = 0 To LVTroskovi.CheckedItems.Count - 1  'Troskovi
            nizTroskova &= LVTroskovi.CheckedItems(I).Text & ","
        Next
        nizTroskova = nizTroskova.Substring(0, nizTroskova.Length - 1)

        For I = 0 To LVKomponente.CheckedItems.Count - 1  'Komponente
            nizKomponente &= LVKomponente.CheckedItems(I).Text & ","
        Next
        nizKomponente = nizKomponente.Substring(0, nizKomponente.Length - 1)

        For I = 0 To LVAktivnosti.CheckedItems.Count - 1  'Aktivnosti
            nizAktivnosti &= LVAktivnosti.CheckedItems(I).Text & ","
        Next
        nizAktivnosti = nizAktivnosti.Substring(0, nizAktivnosti.Length - 1)

        For I = 0 To LVIzvori.CheckedItems.Count - 1  'Izvori
            nizIzvora &= LVIzvori.CheckedItems(I).Text & ","
        Next
        nizIzvora = nizIzvora.Substring(0, nizIzvora.Length - 1)

        For I = 0 To LVObrJed.CheckedItems.Count - 1  'ObrJed
            nizObrJed &= LVObrJed.CheckedItems(I).Text & ","
        Next
        nizObrJed = nizObrJed.Substring(0, nizObrJed.Length - 1)

        For I = 0 To LVKantoni.CheckedItems.Count - 1  'Kantoni
            ' Builds placeholders only; for example, three checked regions give
            ' "@Kanton0,@Kanton1,@Kanton2". The values are bound below under the same indices, so
            ' region text never enters the SQL string.
            If nizKantoni = "" Then nizKantoni = "@Kanton" & I Else nizKantoni &= ",@Kanton" & I
        Next


        ' Encodes every grouping level in the current list order with a 1 or 0 active prefix and |
        ' separators, such as "1Projekti|0GrupeTroskova|1Troskovi|...". The report reads both the
        ' order and the on/off state from this string.
        For I = 0 To LVGrupe.Items.Count - 1
            If LVGrupe.Items(I).Checked Then Aktivna = 1 Else Aktivna = 0
            GrupeTekst &= CStr(Aktivna) & LVGrupe.Items(I).Text & "|"
        Next

        GrupeTekst = GrupeTekst.Substring(0, GrupeTekst.Length - 1)

        ' Naslov is 1 when rbAna is checked and 0 otherwise; the same choice decides below whether
        ' partner names are added to OPIS.
        If rbAna.Checked Then Naslov = 1 Else Naslov = 0

        Text = LoadRes(591, -1) & "..."

        ' The report title is the caption of whichever of rbTro or rbFak is checked; rbTro also
        ' selects the cost WHERE clause below.
        If rbTro.Checked = True Then
            NASLOVMEMO = rbTro.Text
        Else
            NASLOVMEMO = rbFak.Text
        End If

        ' Each displayed name column picks its Eng or Loc variant in SQL from @Jezik, so the
        ' language is applied by the query rather than by code row by row.
        strSQL = "SELECT dbo.tblGkMaster.ID, dbo.tblGkMaster.ProjectID, ISNULL(dbo.tblGkMaster.PartnerID,0) AS PartnerID, dbo.tblTroskovi.TrosakGrupaID, dbo.tblGkMaster.TrosakID, dbo.tblAktivnostiSub.SubActivnostID,  " & vbCrLf
        strSQL &= "                      dbo.tblAktivnosti.AktivnostID, dbo.tblGkMaster.IzvorID, dbo.tblGkMaster.ObrJedID, dbo.tblProjects.ProjectShortName AS GRUPA1,  " & vbCrLf
        strSQL &= "                      CASE WHEN @Jezik = 'English' THEN TrosakGrupaEng ELSE TrosakGrupaLoc END AS GRUPA2,  " & vbCrLf
        strSQL &= "                      CASE WHEN @Jezik = 'English' THEN TrosakNazivENG ELSE TrosakNazivLoc END AS GRUPA3,  " & vbCrLf
        strSQL &= "                      CASE WHEN @Jezik = 'English' THEN AktivnostNazivENG ELSE AktivnostNazivLoc END AS GRUPA4,  " & vbCrLf
        strSQL &= "                      CASE WHEN @Jezik = 'English' THEN SubAktivnostNazivENG ELSE SubAktivnostNazivLOC END AS GRUPA5,  " & vbCrLf
        strSQL &= "                      CASE WHEN @Jezik = 'English' THEN IzvorNazivEng ELSE IzvorNazivLoc END AS GRUPA6,  " & vbCrLf
        strSQL &= "                      CASE WHEN @Jezik = 'English' THEN ObrJedEng ELSE ObrJedLoc END AS GRUPA7, dbo.tblGkMaster.DOK, dbo.tblGkMaster.DATDOK,  " & vbCrLf
        ' TEK counts POTRAZUJE only when DATDOK falls within @OdDat and @DoDat, while KUM counts
        ' it for every row the WHERE keeps, which ends at @DoDat. Both go through VratiKurs_fn
        ' with @Valuta and DATDOK. With index 0 the converted amounts are used as they are, so a
        ' row of 100 dated before @OdDat gives TEK 0 and KUM 100.
        If cboPosto.SelectedIndex = 0 Then
            strSQL &= "dbo.VratiKurs_fn(@Valuta, dbo.tblGkMaster.DATDOK, CASE WHEN DATDOK BETWEEN @OdDat AND  " & vbCrLf
            strSQL &= "@DoDat THEN POTRAZUJE ELSE 0 END) AS TEK,  " & vbCrLf
            strSQL &= "dbo.VratiKurs_fn(@Valuta, dbo.tblGkMaster.DATDOK, dbo.tblGkMaster.POTRAZUJE) AS KUM, " & vbCrLf
        ElseIf cboPosto.SelectedIndex = 1 Then
            strSQL &= "dbo.VratiKurs_fn(@Valuta, dbo.tblGkMaster.DATDOK, CASE WHEN DATDOK BETWEEN @OdDat AND  " & vbCrLf
            strSQL &= "@DoDat THEN POTRAZUJE ELSE 0 END) * CASE WHEN dbo.tblKonta.KontoTypeID=4 THEN 100 ELSE dbo.TroskoviProcenat_fn(dbo.tblGkMaster.ProjectID,dbo.tblGkMaster.TrosakID,dbo.tblGkMaster.DATDOK) END / 100 AS TEK, " & vbCrLf
            strSQL &= "dbo.VratiKurs_fn(@Valuta, dbo.tblGkMaster.DATDOK, dbo.tblGkMaster.POTRAZUJE)  " & vbCrLf
            strSQL &= "* CASE WHEN dbo.tblKonta.KontoTypeID=4 THEN 100 ELSE dbo.TroskoviProcenat_fn(dbo.tblGkMaster.ProjectID,dbo.tblGkMaster.TrosakID,dbo.tblGkMaster.DATDOK) END / 100 AS KUM, " & vbCrLf
        Else
            strSQL &= "dbo.VratiKurs_fn(@Valuta, dbo.tblGkMaster.DATDOK, CASE WHEN DATDOK BETWEEN @OdDat AND  " & vbCrLf
            strSQL &= "@DoDat THEN POTRAZUJE ELSE 0 END) * CASE WHEN dbo.tblKonta.KontoTypeID=4 THEN 0 ELSE (100-dbo.TroskoviProcenat_fn(dbo.tblGkMaster.ProjectID,dbo.tblGkMaster.TrosakID,dbo.tblGkMaster.DATDOK)) END / 100 AS TEK, " & vbCrLf
            strSQL &= "dbo.VratiKurs_fn(@Valuta, dbo.tblGkMaster.DATDOK, dbo.tblGkMaster.POTRAZUJE)  " & vbCrLf
            strSQL &= "* CASE WHEN dbo.tblKonta.KontoTypeID=4 THEN 0 ELSE (100-dbo.TroskoviProcenat_fn(dbo.tblGkMaster.ProjectID,dbo.tblGkMaster.TrosakID,dbo.tblGkMaster.DATDOK)) END / 100 AS KUM, " & vbCrLf
        End If
        strSQL &= "CASE WHEN @Jezik = 'English' THEN OPISENG ELSE OPISLOC END AS OPIS " & vbCrLf
        ' Ledger rows in tblGkMaster join tblAktivnostiSub where the ledger's AktivnostID equals
        ' SubActivnostID. Each fn_SplitInputValues join keeps only rows whose ID appears, as
        ' OrderID, in the matching checked list.
        strSQL &= "FROM         dbo.tblAktivnosti INNER JOIN " & vbCrLf
        strSQL &= "                      dbo.tblAktivnostiSub ON dbo.tblAktivnosti.AktivnostID = dbo.tblAktivnostiSub.AktivnostID INNER JOIN " & vbCrLf
        strSQL &= "                      dbo.tblGkMaster INNER JOIN " & vbCrLf
        strSQL &= "                      dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto INNER JOIN " & vbCrLf
        strSQL &= "                      dbo.tblProjects ON dbo.tblGkMaster.ProjectID = dbo.tblProjects.ProjectID INNER JOIN " & vbCrLf
        strSQL &= "                      dbo.tblTroskovi ON dbo.tblGkMaster.TrosakID = dbo.tblTroskovi.TrosakID INNER JOIN " & vbCrLf
        strSQL &= "                      dbo.tblObrJedinice ON dbo.tblGkMaster.ObrJedID = dbo.tblObrJedinice.ObrJedID INNER JOIN " & vbCrLf
        strSQL &= "                      dbo.tblIzvori ON dbo.tblGkMaster.IzvorID = dbo.tblIzvori.IzvorID INNER JOIN " & vbCrLf
        strSQL &= "                      dbo.fn_SplitInputValues(@NIZPROJEKATA) fn_SplitInputValues ON dbo.tblGkMaster.ProjectID = fn_SplitInputValues.OrderID INNER JOIN " & vbCrLf
        strSQL &= "                      dbo.fn_SplitInputValues(@NIZOBRJED) fn_SplitInputValues_2 ON dbo.tblGkMaster.ObrJedID = fn_SplitInputValues_2.OrderID INNER JOIN " & vbCrLf
        strSQL &= "                      dbo.fn_SplitInputValues(@NIZIZVORA) fn_SplitInputValues_3 ON dbo.tblGkMaster.IzvorID = fn_SplitInputValues_3.OrderID INNER JOIN " & vbCrLf
        strSQL &= "                      dbo.tblTroskoviGrupe ON dbo.tblTroskovi.TrosakGrupaID = dbo.tblTroskoviGrupe.TrosakGrupaID INNER JOIN " & vbCrLf
        strSQL &= "                      dbo.fn_SplitInputValues(@NIZGRUPATROSKOVA) fn_SplitInputValues_1 ON dbo.tblTroskoviGrupe.TrosakGrupaID = fn_SplitInputValues_1.OrderID ON  " & vbCrLf
        strSQL &= "                      dbo.tblAktivnostiSub.SubActivnostID = dbo.tblGkMaster.AktivnostID INNER JOIN " & vbCrLf
        strSQL &= "                      dbo.fn_SplitInputValues(@NIZTROSKOVA) fn_SplitInputValues_4 ON dbo.tblTroskovi.TrosakID = fn_SplitInputValues_4.OrderID INNER JOIN " & vbCrLf
        strSQL &= "                      dbo.fn_SplitInputValues(@NIZAKTIVNOSTI) fn_SplitInputValues_5 ON dbo.tblAktivnostiSub.SubActivnostID = fn_SplitInputValues_5.OrderID INNER JOIN " & vbCrLf
        strSQL &= "                      dbo.fn_SplitInputValues(@NIZKOMPONENTI) fn_SplitInputValues_6 ON dbo.tblAktivnosti.AktivnostID = fn_SplitInputValues_6.OrderID " & vbCrLf
        ' In cost mode, cboDirektni picks account type 3, 4 or both. Rows must also have TRANS 5
        ' or 55, and the column named by GetDDDN must fall on or before @DoDat.
        If rbTro.Checked Then
            If cboDirektni.SelectedIndex = 0 Then
                strSQL &= "WHERE     (dbo.tblKonta.KontoTypeID = 3) AND (dbo.tblGkMaster.TRANS = 5 OR dbo.tblGkMaster.TRANS = 55) AND (dbo.tblGkMaster." & GetDDDN() & " <= @DoDat) " & vbCrLf
            ElseIf cboDirektni.SelectedIndex = 1 Then
                strSQL &= "WHERE     (dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.TRANS = 5 OR dbo.tblGkMaster.TRANS = 55) AND (dbo.tblGkMaster." & GetDDDN() & " <= @DoDat) " & vbCrLf
            Else
                strSQL &= "WHERE     (dbo.tblKonta.KontoTypeID = 3 OR dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.TRANS = 5 OR dbo.tblGkMaster.TRANS = 55) AND (dbo.tblGkMaster." & GetDDDN() & " <= @DoDat) " & vbCrLf
            End If
        Else
            ' Otherwise only account type 2 rows with a nonzero POTRAZUJE are kept, with the same
            ' date cut-off.
            If cboDirektni.SelectedIndex = 0 Then
                strSQL &= "WHERE     (dbo.tblKonta.KontoTypeID = 2) AND (dbo.tblGkMaster." & GetDDDN() & " <= @DoDat) AND (dbo.tblGkMaster.POTRAZUJE <>0) " & vbCrLf
            ElseIf cboDirektni.SelectedIndex = 1 Then
                strSQL &= "WHERE     (dbo.tblKonta.KontoTypeID = 2) AND (dbo.tblGkMaster." & GetDDDN() & " <= @DoDat) AND (dbo.tblGkMaster.POTRAZUJE <>0) " & vbCrLf
            Else
                strSQL &= "WHERE     (dbo.tblKonta.KontoTypeID = 2) AND (dbo.tblGkMaster." & GetDDDN() & " <= @DoDat) AND (dbo.tblGkMaster.POTRAZUJE <>0) " & vbCrLf
            End If

        End If
        ' In either mode, only rows with KNJIZENO other than 0 are included.
        strSQL &= " AND dbo.tblGkMaster.KNJIZENO<>0 "
        ' The regions filter only when some, not all, are checked: a row counts in the region of its
        ' contract's city, as the region list is built from the contracts' cities.
        If nizKantoni <> "" AndAlso LVKantoni.CheckedItems.Count < LVKantoni.Items.Count Then
            strSQL &= " AND dbo.tblGkMaster.UgovorID IN (SELECT dbo.tblTenderi.TenderID FROM dbo.tblTenderi INNER JOIN dbo.tblGradovi ON dbo.tblTenderi.GradID = dbo.tblGradovi.GradID WHERE ISNULL(dbo.tblGradovi.Regija,'') IN (" & nizKantoni & ")) "
        End If
        objCmd2 = New SqlCommand(strSQL, AppGetDB)
        objCmd2.CommandType = CommandType.Text
        ' Binds each region text to the @Kanton placeholder of the same index; this happens
        ' whether or not the region clause was appended.
        For I = 0 To LVKantoni.CheckedItems.Count - 1
            sqlParam = New SqlParameter("@Kanton" & I, SqlDbType.NVarChar, 64)
            sqlParam.Value = LVKantoni.CheckedItems(I).Text
            objCmd2.Parameters.Add(sqlParam)
        Next
        ' Dates go in as the box text and are converted to SmallDateTime only when the command
        ' runs, so text that doesn't read as a date fails inside Fill and ends up in the catch
        ' below.
        sqlParam = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        sqlParam.Value = txtOdDat.Text
        objCmd2.Parameters.Add(sqlParam)
        sqlParam = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        sqlParam.Value = txtDoDat.Text
        objCmd2.Parameters.Add(sqlParam)
        sqlParam = New SqlParameter("@NIZPROJEKATA", SqlDbType.NVarChar, 4000)
        sqlParam.Value = nizProjektata
        objCmd2.Parameters.Add(sqlParam)
        sqlParam = New SqlParameter("@NIZGRUPATROSKOVA", SqlDbType.NVarChar, 4000)
        sqlParam.Value = nizGrupeTroskova
        objCmd2.Parameters.Add(sqlParam)
        sqlParam = New SqlParameter("@NIZTROSKOVA", SqlDbType.NVarChar, 4000)
        sqlParam.Value = nizTroskova
        objCmd2.Parameters.Add(sqlParam)
        sqlParam = New SqlParameter("@NIZKOMPONENTI", SqlDbType.NVarChar, 4000)
        sqlParam.Value = nizKomponente
        objCmd2.Parameters.Add(sqlParam)
        sqlParam = New SqlParameter("@NIZAKTIVNOSTI", SqlDbType.NVarChar, 4000)
        sqlParam.Value = nizAktivnosti
        objCmd2.Parameters.Add(sqlParam)
        sqlParam = New SqlParameter("@NIZIZVORA", SqlDbType.NVarChar, 4000)
        sqlParam.Value = nizIzvora
        objCmd2.Parameters.Add(sqlParam)
        sqlParam = New SqlParameter("@NIZOBRJED", SqlDbType.NVarChar, 4000)
        sqlParam.Value = nizObrJed
        objCmd2.Parameters.Add(sqlParam)
        sqlParam = New SqlParameter("@VALUTA", SqlDbType.NVarChar, 4)
        ' Index 0 is the home-currency entry and sends "XXX" in place of an ID; any other entry
        ' sends its ValutaID.
        If cboValuta.SelectedIndex = 0 Then
            sqlParam.Value = "XXX"
        Else
            sqlParam.Value = cboValuta.SelectedItem.ID
        End If
        objCmd2.Parameters.Add(sqlParam)
        sqlParam = New SqlParameter("@JEZIK", SqlDbType.NVarChar, 32)
        sqlParam.Value = UserStuff.CurrentUser.Language
        objCmd2.Parameters.Add(sqlParam)
        ' PostoTekst gives the report the caption of the chosen cboPosto entry, using the same
        ' resource texts as PopulateCBOPosto.
        If cboPosto.SelectedIndex = 0 Then
            PostoTekst = LoadRes(553, -1)
        ElseIf cboPosto.SelectedIndex = 1 Then
            PostoTekst = LoadRes(552, -1)
        Else
            PostoTekst = LoadRes(615, -1)
        End If

        objDA = New SqlDataAdapter(objCmd2)
        ' A failed query shows the full exception text and returns without opening the report.
        Try
            objDA.Fill(obrazac)
        Catch ex As Exception
            MsgBox(ex.ToString)
            Exit Sub
        End Try
        objDA.Dispose()

        Dim ValutaDesc As String

        ValutaDesc = CStr(cboValuta.SelectedItem.ID)

        Dim rowCount As Integer = obrazac.Tables(0).Rows.Count
        Text = LoadRes(592, -1) & "..."

        ' In rbAna mode each OPIS gets " / " and the partner name from GetPartnerName appended.
        ' PartnerID was wrapped in ISNULL(..., 0) in the SQL, so CInt never receives DBNull.
        If rbAna.Checked Then
            For I = 0 To obrazac.Tables(0).Rows.Count - 1
                obrazac.Tables(0).Rows(I).Item("OPIS") = obrazac.Tables(0).Rows(I).Item("OPIS") & " / " & GetPartnerName(CInt(obrazac.Tables(0).Rows(I).Item("PartnerID")))
            Next
        End If

        Text = LoadRes(593, -1) & "..."
        ' The report receives the dataset together with the dates, the currency caption, Naslov,
        ' the grouping string, the amount mode text, the note and the title; the last three
        ' arguments are empty.
        OpenReport("Fin_All_Troskovi", obrazac, txtOdDat.Text, txtDoDat.Text, cboValuta.Text, CStr(Naslov), GrupeTekst, PostoTekst, txtNapomena.Text, NASLOVMEMO, "", "", "")
        obrazac.Dispose()

        Text = "Wizard"

    End Sub


End Class
