' Builds a tender report filter screen and then runs the report. On load it fills one checklist
' per dimension (projects, status codes, organisational units, costs, components, activities,
' partners, cities, regions, contract types), a currency combo and a list of ten report groups.
' Every item starts out checked. Checking or unchecking a project cascades to its components and
' activities, and a component cascades to its activities; the shared MyLoading flag stops those
' cascades from firing while lists are filled or while a cascade is already running. On Print,
' Printaj turns the checked items into IN filters on dbo.tblTenderi, fills a DataSet, rewrites the
' GRUPA1..GRUPA10 columns for language and group visibility, and hands the data and an encoded
' group order to OpenReport.
Imports System.Data.SqlClient

Public Class TEHListeForm
    ''' <summary>
    ''' Target index that ReArange computes for the moved group row; it is written and read only
    ''' inside ReArange.
    ''' </summary>
    Private tmpNoviIndex As Integer = 0
    ''' <summary>
    ''' Re-entrancy guard. While True, the ItemChecked handlers of LVProjekti and LVKomponente do
    ''' nothing, so setting Checked in code (during load or inside a cascade) does not start a fresh
    ''' cascade for every single item.
    ''' </summary>
    Private MyLoading As Boolean = False
    ''' <summary>
    ''' Start row in LVAktivnosti for the single-component branch of DynamicSettings_Komponenta;
    ''' that branch advances it by one for each activity row it updates.
    ''' </summary>
    Private GlobalK As Integer = 0
    ''' <summary>
    ''' Index of the LVKomponente row handled by the single-component branch of
    ''' DynamicSettings_Komponenta.
    ''' </summary>
    Private GlobalI As Integer = 0
    ''' <summary>
    ''' Chooses the branch in DynamicSettings_Komponenta: False walks every component, True handles
    ''' only component GlobalI starting at activity row GlobalK.
    ''' </summary>
    Private GlobalUlaz As Boolean = False

    ''' <summary>
    ''' Sets captions first, then fills every list with all items checked. MyLoading stays True for
    ''' the whole sequence so the Checked = True assignments in the populate methods do not trigger
    ''' the project and component cascades.
    ''' </summary>
    Private Sub TEHListeForm_Load(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                 Handles MyBase.Load
        Cursor.Current = Cursors.WaitCursor
        MyLoading = True
        Resursi()
        PopulateCBOValuta()
        PopulateLVProjekti()
        PopulateLVObrJed()
        PopulateLVStatusi()
        PopulateLVGrupe()
        PopulateLVTroskovi()
        PopulateLVKomponente()
        PopulateLVAktivnosti()
        PopulateLVPartneri()
        PopulateLVGradovi()
        PopulateLVKantoni()
        PopulateLVTipoviUgovora()
        ' From here on, user check changes in LVProjekti and LVKomponente cascade into the
        ' dependent lists.
        MyLoading = False
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Applies localized captions via LoadRes and seeds the date boxes; it runs before the lists
    ''' are filled.
    ''' </summary>
    Private Sub Resursi()
        Me.Text = "Report Wizard"
        Me.CancelButton = cmdExit
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)


        lblValuta.Text = LoadRes(240, -1) + ":"
        lblOdDat.Text = LoadRes(223, -1) + ":"
        lblDoDat.Text = LoadRes(224, -1) + ":"


        ' The headers alternate between a blank caption and a LoadRes caption; each populate
        ' method puts the ID in the item text and the readable name in the following sub-item.
        ColumnHeader1.Text = " "
        ColumnHeader2.Text = LoadRes(53, -1)
        ColumnHeader3.Text = " "
        ColumnHeader4.Text = LoadRes(539, -1)
        ColumnHeader5.Text = " "
        ColumnHeader6.Text = LoadRes(95, -1)
        ColumnHeader7.Text = " "
        ColumnHeader8.Text = LoadRes(749, -1)
        ColumnHeader9.Text = " "
        ColumnHeader10.Text = LoadRes(255, -1)
        ColumnHeader11.Text = " "
        ColumnHeader12.Text = LoadRes(69, -1)
        ColumnHeader13.Text = " "
        ColumnHeader14.Text = LoadRes(66, -1)
        ColumnHeader15.Text = " "
        ColumnHeader16.Text = LoadRes(67, -1)
        ColumnHeader17.Text = " "
        ColumnHeader18.Text = LoadRes(70, -1)
        ColumnHeader19.Text = " "
        ColumnHeader20.Text = LoadRes(119, -1)

        rbAna.Text = LoadRes(541, -1)
        rbSin.Text = LoadRes(542, -1)

        ' Builds the first day of the current year from the string "1-1-" plus the year; because
        ' day and month are both 1, the result does not depend on whether CDate reads day or month
        ' first.
        txtOdDat.Text = FormatDateTime(CDate("1-1-" & Year(Now)), vbShortDate)
        txtDoDat.Text = FormatDateTime(Now, vbShortDate)
        ' txtNaDan is the cut-off date that Printaj binds as @NaDan; it defaults to today.
        txtNaDan.Text = FormatDateTime(Now, vbShortDate)
        ColumnHeader25.Text = " "
        ColumnHeader26.Text = "Regija"
    End Sub
    ''' <summary>
    ''' Loads every organisational unit ordered by ID. The ID becomes the item text, which Printaj
    ''' later joins into the ObrJedID IN filter. The display name is taken from the English or the
    ''' local column, depending on the user language.
    ''' </summary>
    Private Sub PopulateLVObrJed()
        Dim dbComm As New SqlCommand("SELECT * FROM dbo.tblObrJedinice ORDER BY ObrJedID", AppGetDB())
        dbComm.CommandType = CommandType.Text
        Dim dbRead As SqlClient.SqlDataReader = dbComm.ExecuteReader
        dbComm.Dispose()
        LVObrJed.Items.Clear()
        While dbRead.Read()
            Dim oItem As New ListViewItem
            oItem.Text = dbRead.Item("ObrJedID")
            If CurrentUser.Language = "English" Then
                oItem.SubItems.Add(NullToPrazno(dbRead.Item("ObrJedEng")))
            Else
                oItem.SubItems.Add(NullToPrazno(dbRead.Item("ObrJedLoc")))
            End If

            ' Every value starts out included; the user narrows the report by unchecking.
            oItem.Checked = True
            LVObrJed.Items.Add(oItem)
        End While
        dbRead.Close()
        ' Only the first row is highlighted; this does not touch the check state.
        If LVObrJed.Items.Count > 0 Then LVObrJed.Items.Item(0).Selected = True
    End Sub
    ''' <summary>
    ''' Projects come from the ProjectsFilter stored procedure called with the current gUserID, so
    ''' the list holds only what that procedure returns for this user. The item text holds the
    ''' ProjectID that DynamicSettings_Project compares with sub-item 2 of the component and
    ''' activity rows.
    ''' </summary>
    Private Sub PopulateLVProjekti()
        Dim dbComm As New SqlCommand("ProjectsFilter", AppGetDB())
        dbComm.CommandType = CommandType.StoredProcedure

        Dim dbParam_UserID As New SqlParameter("@UserID", SqlDbType.Int)
        dbParam_UserID.Value = gUserID
        dbComm.Parameters.Add(dbParam_UserID)

        Dim dbRead As SqlClient.SqlDataReader = dbComm.ExecuteReader
        dbComm.Dispose()
        LVProjekti.Items.Clear()
        While dbRead.Read()
            Dim oItem As New ListViewItem
            oItem.Text = dbRead.Item("ProjectID")
            oItem.SubItems.Add(NullToPrazno(dbRead.Item("ProjectShortName")))
            oItem.Checked = True
            LVProjekti.Items.Add(oItem)
        End While
        dbRead.Close()
        If LVProjekti.Items.Count > 0 Then LVProjekti.Items.Item(0).Selected = True
    End Sub
    ''' <summary>
    ''' Fills LVIzvori with six fixed status codes rather than database rows. Each item text is the
    ''' code itself, which Printaj matches against TMPCurrentStatus and OrderStatus maps to a letter
    ''' prefix. The order here is the same as OrderStatus's A to F sequence, so a new code needs
    ''' both an entry here and a Case there.
    ''' </summary>
    Private Sub PopulateLVStatusi()
        Dim oItem As ListViewItem

        LVIzvori.Items.Clear()

        '*****************************
        oItem = New ListViewItem
        oItem.Text = "162"
        oItem.SubItems.Add(LoadRes(162, -1))
        oItem.Checked = True
        LVIzvori.Items.Add(oItem)

        '*****************************
        oItem = New ListViewItem
        oItem.Text = "163"
        oItem.SubItems.Add(LoadRes(163, -1))
        oItem.Checked = True
        LVIzvori.Items.Add(oItem)

        '*****************************
        oItem = New ListViewItem
        oItem.Text = "164"
        oItem.SubItems.Add(LoadRes(164, -1))
        oItem.Checked = True
        LVIzvori.Items.Add(oItem)
        '*****************************
        oItem = New ListViewItem
        ' Code 750 sits between 164 and 165 so that it lines up with its "D. " prefix in
        ' OrderStatus.
        oItem.Text = "750"
        oItem.SubItems.Add(LoadRes(750, -1))
        oItem.Checked = True
        LVIzvori.Items.Add(oItem)
        '*****************************
        oItem = New ListViewItem
        oItem.Text = "165"
        oItem.SubItems.Add(LoadRes(165, -1))
        oItem.Checked = True
        LVIzvori.Items.Add(oItem)
        '*****************************
        oItem = New ListViewItem
        oItem.Text = "610"
        oItem.SubItems.Add(LoadRes(610, -1))
        oItem.Checked = True
        LVIzvori.Items.Add(oItem)
        If LVIzvori.Items.Count > 0 Then LVIzvori.Items.Item(0).Selected = True
    End Sub
    ''' <summary>
    ''' Same pattern as the organisational units: every cost type, with its ID as text and a
    ''' language-dependent name, all checked.
    ''' </summary>
    Private Sub PopulateLVTroskovi()
        Dim dbComm As New SqlCommand("SELECT * FROM dbo.tblTroskovi ORDER BY TrosakID", AppGetDB())
        dbComm.CommandType = CommandType.Text
        Dim dbRead As SqlClient.SqlDataReader = dbComm.ExecuteReader
        dbComm.Dispose()
        LVTroskovi.Items.Clear()
        While dbRead.Read()
            Dim oItem As New ListViewItem
            oItem.Text = dbRead.Item("TrosakID")

            If CurrentUser.Language = "English" Then
                oItem.SubItems.Add(NullToPrazno(dbRead.Item("TrosakNazivEng")))
            Else
                oItem.SubItems.Add(NullToPrazno(dbRead.Item("TrosakNazivLoc")))
            End If
            oItem.Checked = True
            LVTroskovi.Items.Add(oItem)
        End While
        dbRead.Close()
        If LVTroskovi.Items.Count > 0 Then LVTroskovi.Items.Item(0).Selected = True
    End Sub
    ''' <summary>
    ''' Loads components (rows of tblAktivnosti) only for projects returned by ProjectsFilter_fn for
    ''' this user. Sub-item 2 holds the ProjectID that DynamicSettings_Project matches against.
    ''' </summary>
    Private Sub PopulateLVKomponente()

        Dim tmpSQL As String
        tmpSQL = "SELECT dbo.tblAktivnosti.* "
        tmpSQL = tmpSQL & "FROM dbo.tblAktivnosti INNER JOIN "
        ' gUserID is concatenated into the SQL text here, not bound as a parameter as it is in
        ' PopulateLVProjekti.
        tmpSQL = tmpSQL & "dbo.ProjectsFilter_fn(" & gUserID & ") ProjectsFilter_fn ON dbo.tblAktivnosti.ProjectID = ProjectsFilter_fn.ProjectID "
        ' The ProjectID, AktivnostID order must stay aligned with the order used in
        ' PopulateLVAktivnosti. DynamicSettings_Komponenta scans both lists forward on the
        ' assumption that each component's activities are contiguous and appear in the same order
        ' as the components.
        tmpSQL = tmpSQL & "ORDER BY dbo.tblAktivnosti.ProjectID, dbo.tblAktivnosti.AktivnostID "

        Dim dbComm As New SqlCommand(tmpSQL, AppGetDB())
        dbComm.CommandType = CommandType.Text
        Dim dbRead As SqlClient.SqlDataReader = dbComm.ExecuteReader
        dbComm.Dispose()
        LVKomponente.Items.Clear()
        While dbRead.Read()
            Dim oItem As New ListViewItem
            oItem.Text = dbRead.Item("AktivnostID")

            If CurrentUser.Language = "English" Then
                oItem.SubItems.Add(NullToPrazno(dbRead.Item("AktivnostNazivEng")))
            Else
                oItem.SubItems.Add(NullToPrazno(dbRead.Item("AktivnostNazivLoc")))
            End If
            ' Sub-item 2 = ProjectID, read by DynamicSettings_Project.
            oItem.SubItems.Add(dbRead.Item("ProjectID"))
            oItem.Checked = True
            LVKomponente.Items.Add(oItem)
        End While
        dbRead.Close()
        If LVKomponente.Items.Count > 0 Then LVKomponente.Items.Item(0).Selected = True
    End Sub
    ''' <summary>
    ''' Loads sub-activities for the user's projects. Item text is SubActivnostID, which Printaj
    ''' filters against tblTenderi.AktivnostID. Sub-item 2 is ProjectID and sub-item 3 is the parent
    ''' AktivnostID, which the two cascade methods read.
    ''' </summary>
    Private Sub PopulateLVAktivnosti()

        Dim tmpSQL As String
        tmpSQL = "SELECT dbo.tblAktivnostiSub.* "
        tmpSQL = tmpSQL & "FROM dbo.tblAktivnostiSub INNER JOIN "
        tmpSQL = tmpSQL & "dbo.ProjectsFilter_fn(" & gUserID & ") ProjectsFilter_fn ON dbo.tblAktivnostiSub.ProjectID = ProjectsFilter_fn.ProjectID "
        ' Sorting by ProjectID and AktivnostID first groups the sub-activities under their
        ' component in the same order as LVKomponente; the forward scan in
        ' DynamicSettings_Komponenta relies on this.
        tmpSQL = tmpSQL & "ORDER BY dbo.tblAktivnostiSub.ProjectID, dbo.tblAktivnostiSub.AktivnostID, dbo.tblAktivnostiSub.SubActivnostID "


        Dim dbComm As New SqlCommand(tmpSQL, AppGetDB())
        dbComm.CommandType = CommandType.Text
        Dim dbRead As SqlClient.SqlDataReader = dbComm.ExecuteReader
        dbComm.Dispose()
        LVAktivnosti.Items.Clear()
        While dbRead.Read()
            Dim oItem As New ListViewItem
            oItem.Text = dbRead.Item("SubActivnostID")

            If CurrentUser.Language = "English" Then
                oItem.SubItems.Add(NullToPrazno(dbRead.Item("SubAktivnostNazivENG")))
            Else
                oItem.SubItems.Add(NullToPrazno(dbRead.Item("SubAktivnostNazivLOC")))
            End If
            oItem.SubItems.Add(dbRead.Item("ProjectID"))
            ' Sub-item 3 = parent component ID, compared with the LVKomponente item text.
            oItem.SubItems.Add(dbRead.Item("AktivnostID"))
            oItem.Checked = True
            LVAktivnosti.Items.Add(oItem)
        End While
        dbRead.Close()
        If LVAktivnosti.Items.Count > 0 Then LVAktivnosti.Items.Item(0).Selected = True
    End Sub
    ''' <summary>
    ''' Lists only partners referenced by at least one tender, ordered by name, after a fixed first
    ''' entry with ID 0.
    ''' </summary>
    Private Sub PopulateLVPartneri()
        Dim dbComm As New SqlCommand("SELECT PartnerID, PartnerName FROM dbo.tblPartners WHERE PartnerID " & _
                                     " IN (SELECT DISTINCT PartnerID FROM dbo.tblTenderi) ORDER BY PartnerName", AppGetDB())
        dbComm.CommandType = CommandType.Text
        Dim dbRead As SqlClient.SqlDataReader = dbComm.ExecuteReader
        dbComm.Dispose()
        LVPartneri.Items.Clear()
        ' The "-Not Signed-" entry adds 0 to the PartnerID IN list, so tenders stored with
        ' PartnerID 0 can pass the filter. Because of this entry the list is never empty.
        Dim oItem As New ListViewItem
        oItem.Text = "0"
        oItem.SubItems.Add("-Not Signed-")
        oItem.Checked = True
        LVPartneri.Items.Add(oItem)
        While dbRead.Read()
            oItem = New ListViewItem
            oItem.Text = dbRead.Item("PartnerID")
            oItem.SubItems.Add(NullToPrazno(dbRead.Item("PartnerName")))
            oItem.Checked = True
            LVPartneri.Items.Add(oItem)
        End While
        dbRead.Close()
        If LVPartneri.Items.Count > 0 Then LVPartneri.Items.Item(0).Selected = True
    End Sub
    ''' <summary>
    ''' Lists only cities referenced by at least one tender; GradID becomes the value in the GradID
    ''' IN filter.
    ''' </summary>
    Private Sub PopulateLVGradovi()
        Dim dbComm As New SqlCommand("SELECT GradID, GradNaziv FROM dbo.tblGradovi WHERE GradID IN (SELECT DISTINCT GradID FROM dbo.tblTenderi) ORDER BY GradNaziv", AppGetDB())
        dbComm.CommandType = CommandType.Text
        Dim dbRead As SqlClient.SqlDataReader = dbComm.ExecuteReader
        dbComm.Dispose()
        LVGradovi.Items.Clear()
        While dbRead.Read()
            Dim oItem As New ListViewItem
            oItem.Text = dbRead.Item("GradID")
            oItem.SubItems.Add(NullToPrazno(dbRead.Item("GradNaziv")))
            oItem.Checked = True
            LVGradovi.Items.Add(oItem)
        End While
        dbRead.Close()
        If LVGradovi.Items.Count > 0 Then LVGradovi.Items.Item(0).Selected = True
    End Sub
    ''' <summary>
    ''' Builds the region list from the distinct regions of cities used by tenders. ISNULL turns a
    ''' missing region into an empty string, so one item with empty text can appear for cities
    ''' without a region. Printaj compares against ISNULL(Regija,'') in the same way, so that item
    ''' matches them.
    ''' </summary>
    Private Sub PopulateLVKantoni()
        Dim dbComm As New SqlCommand("SELECT DISTINCT ISNULL(Regija,'') AS Regija FROM dbo.tblGradovi WHERE GradID IN (SELECT DISTINCT GradID FROM dbo.tblTenderi) ORDER BY Regija ", AppGetDB())
        dbComm.CommandType = CommandType.Text
        Dim dbRead As SqlClient.SqlDataReader = dbComm.ExecuteReader
        dbComm.Dispose()
        LVKantoni.Items.Clear()
        While dbRead.Read()
            Dim oItem As New ListViewItem
            ' The region name itself serves as the key. Printaj binds it as a parameter instead of
            ' concatenating it into the SQL.
            oItem.Text = dbRead.Item("Regija")
            oItem.SubItems.Add(NullToPrazno(dbRead.Item("Regija")))
            oItem.Checked = True
            LVKantoni.Items.Add(oItem)
        End While
        dbRead.Close()
        If LVKantoni.Items.Count > 0 Then LVKantoni.Items.Item(0).Selected = True
    End Sub
    ''' <summary>
    ''' Same as the partner list: a fixed "0" / "-Not Signed-" entry first, then every contract type
    ''' with a language-dependent name.
    ''' </summary>
    Private Sub PopulateLVTipoviUgovora()
        Dim dbComm As New SqlCommand("SELECT * FROM dbo.tblTipUgovora ORDER BY TipUgovoraID", AppGetDB())
        dbComm.CommandType = CommandType.Text
        Dim dbRead As SqlClient.SqlDataReader = dbComm.ExecuteReader
        dbComm.Dispose()
        LVTipoviUgovora.Items.Clear()
        Dim oItem As New ListViewItem
        oItem.Text = "0"
        oItem.SubItems.Add("-Not Signed-")
        oItem.Checked = True
        LVTipoviUgovora.Items.Add(oItem)
        While dbRead.Read()
            oItem = New ListViewItem
            oItem.Text = dbRead.Item("TipUgovoraID")


            If CurrentUser.Language = "English" Then
                oItem.SubItems.Add(NullToPrazno(dbRead.Item("TipUgovoraNazivEng")))
            Else
                oItem.SubItems.Add(NullToPrazno(dbRead.Item("TipUgovoraNazivLoc")))
            End If
            oItem.Checked = True
            LVTipoviUgovora.Items.Add(oItem)
        End While
        dbRead.Close()
        If LVTipoviUgovora.Items.Count > 0 Then LVTipoviUgovora.Items.Item(0).Selected = True
    End Sub
    ''' <summary>
    ''' The first combo entry is the company currency, shown in angle brackets. After it comes each
    ''' ValutaID returned by GetValute, with the code used both as ID and as display text. Printaj
    ''' treats index 0 specially, so that entry has to stay first.
    ''' </summary>
    Private Sub PopulateCBOValuta()

        cboValuta.Items.Clear()
        ' With an Int16 counter the loop can address row indices only up to 32767.
        Dim i As Int16
        Dim dbTable As New DataTable
        dbTable = GetValute()
        Dim tmpHolder As New clsComboHolder
        tmpHolder.ID = MojaFirma.Currency
        tmpHolder.Naziv = "<" & MojaFirma.Currency & ">"
        cboValuta.Items.Add(tmpHolder)
        For i = 0 To dbTable.Rows.Count - 1
            tmpHolder = New clsComboHolder
            tmpHolder.ID = dbTable.Rows(i).Item("ValutaID")
            tmpHolder.Naziv = dbTable.Rows(i).Item("ValutaID")
            cboValuta.Items.Add(tmpHolder)
        Next i
        dbTable.Dispose()
        ' Index 0 (the company currency) is always present, so this always selects it.
        If cboValuta.Items.Count > 0 Then cboValuta.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Fills the ten report groups. The item text is the key name written into the order string
    ''' sent to the report. Sub-item 2 holds the number n of the GRUPAn column that the group
    ''' controls. The row position is the grouping order, which the user can change with cmdUp and
    ''' cmdDown, and the check state decides whether the group is shown.
    ''' </summary>
    Private Sub PopulateLVGrupe()


        LVGrupe.Items.Clear()
        '*****************************
        Dim oItem As New ListViewItem
        oItem.Text = "Projekti"
        oItem.SubItems.Add(LoadRes(53, -1))
        ' These numbers tie each row to a GRUPA column, so they must stay unique and stay in line
        ' with the column aliases in Printaj's SQL.
        oItem.SubItems.Add("1")
        oItem.Checked = True
        LVGrupe.Items.Add(oItem)
        '*****************************
        oItem = New ListViewItem
        oItem.Text = "Izvori"
        oItem.SubItems.Add(LoadRes(749, -1))
        oItem.SubItems.Add("2")
        oItem.Checked = True
        LVGrupe.Items.Add(oItem)
        '*****************************
        oItem = New ListViewItem
        oItem.Text = "ObrJed"
        oItem.SubItems.Add(LoadRes(540, -1))
        oItem.SubItems.Add("3")
        oItem.Checked = True
        LVGrupe.Items.Add(oItem)
        '*****************************
        oItem = New ListViewItem
        oItem.Text = "Troskovi"
        oItem.SubItems.Add(LoadRes(68, -1))
        oItem.SubItems.Add("4")
        oItem.Checked = True
        LVGrupe.Items.Add(oItem)
        '*****************************
        oItem = New ListViewItem
        oItem.Text = "Komponente"
        oItem.SubItems.Add(LoadRes(255, -1))
        oItem.SubItems.Add("5")
        oItem.Checked = True
        LVGrupe.Items.Add(oItem)
        '*****************************
        oItem = New ListViewItem
        oItem.Text = "Aktivnosti"
        oItem.SubItems.Add(LoadRes(69, -1))
        oItem.SubItems.Add("6")
        oItem.Checked = True
        LVGrupe.Items.Add(oItem)
        '*****************************
        oItem = New ListViewItem
        oItem.Text = "Partneri"
        oItem.SubItems.Add(LoadRes(66, -1))
        oItem.SubItems.Add("7")
        oItem.Checked = True
        LVGrupe.Items.Add(oItem)
        '*****************************
        oItem = New ListViewItem
        oItem.Text = "Gradovi"
        oItem.SubItems.Add(LoadRes(67, -1))
        oItem.SubItems.Add("8")
        oItem.Checked = True
        LVGrupe.Items.Add(oItem)
        '*****************************
        oItem = New ListViewItem
        oItem.Text = "TipoviUgovora"
        oItem.SubItems.Add(LoadRes(70, -1))
        oItem.SubItems.Add("9")
        oItem.Checked = True
        LVGrupe.Items.Add(oItem)
        '*****************************
        oItem = New ListViewItem
        oItem.Text = "Regije"
        oItem.SubItems.Add("Regije")
        oItem.SubItems.Add("10")
        oItem.Checked = True
        LVGrupe.Items.Add(oItem)
        '*****************************
        LVGrupe.Items(0).Selected = True
    End Sub
    Private Sub cmdPrint_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) _
                               Handles cmdPrint.Click
        Printaj()

    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) _
                              Handles cmdExit.Click
        ' Sviraj is called with "IZLAZ" before the form closes.
        Sviraj("IZLAZ")
        Me.Close()

    End Sub
    ''' <summary>
    ''' A header click inverts every item separately rather than setting all of them to one state.
    ''' For example, three checked and one unchecked become three unchecked and one checked. Each
    ''' change fires ItemChecked, so DynamicSettings_Project runs once per project row.
    ''' </summary>
    Private Sub LVProjekti_ColumnClick(ByVal sender As Object, _
                                       ByVal e As System.Windows.Forms.ColumnClickEventArgs) _
                                   Handles LVProjekti.ColumnClick
        Dim i As Integer
        For i = 0 To LVProjekti.Items.Count - 1
            LVProjekti.Items(i).Checked = Not LVProjekti.Items(i).Checked
        Next
    End Sub
    Private Sub LVObrJed_ColumnClick(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.ColumnClickEventArgs) _
                                   Handles LVObrJed.ColumnClick
        Dim i As Integer
        For i = 0 To LVObrJed.Items.Count - 1
            LVObrJed.Items(i).Checked = Not LVObrJed.Items(i).Checked
        Next
    End Sub
    Private Sub LVTroskovi_ColumnClick(ByVal sender As Object, _
                                       ByVal e As System.Windows.Forms.ColumnClickEventArgs) _
                                   Handles LVTroskovi.ColumnClick
        Dim i As Integer
        For i = 0 To LVTroskovi.Items.Count - 1
            LVTroskovi.Items(i).Checked = Not LVTroskovi.Items(i).Checked
        Next
    End Sub
    Private Sub LVIzvori_ColumnClick(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.ColumnClickEventArgs) _
                                     Handles LVIzvori.ColumnClick
        Dim i As Integer
        For i = 0 To LVIzvori.Items.Count - 1
            LVIzvori.Items(i).Checked = Not LVIzvori.Items(i).Checked
        Next
    End Sub
    ''' <summary>
    ''' Each toggled component fires ItemChecked, so DynamicSettings_Komponenta runs once per
    ''' component row.
    ''' </summary>
    Private Sub LVKomponente_ColumnClick(ByVal sender As Object, _
                                         ByVal e As System.Windows.Forms.ColumnClickEventArgs) _
                                   Handles LVKomponente.ColumnClick
        Dim i As Integer
        For i = 0 To LVKomponente.Items.Count - 1
            LVKomponente.Items(i).Checked = Not LVKomponente.Items(i).Checked
        Next
    End Sub
    Private Sub LVAktivnosti_ColumnClick(ByVal sender As Object, _
                                         ByVal e As System.Windows.Forms.ColumnClickEventArgs) _
                                   Handles LVAktivnosti.ColumnClick
        Dim i As Integer
        For i = 0 To LVAktivnosti.Items.Count - 1
            LVAktivnosti.Items(i).Checked = Not LVAktivnosti.Items(i).Checked
        Next
    End Sub
    Private Sub LVPartneri_ColumnClick(ByVal sender As Object, _
                                         ByVal e As System.Windows.Forms.ColumnClickEventArgs) _
                                   Handles LVPartneri.ColumnClick
        Dim i As Integer
        For i = 0 To LVPartneri.Items.Count - 1
            LVPartneri.Items(i).Checked = Not LVPartneri.Items(i).Checked
        Next
    End Sub
    Private Sub LVGradovi_ColumnClick(ByVal sender As Object, _
                                          ByVal e As System.Windows.Forms.ColumnClickEventArgs) _
                                    Handles LVGradovi.ColumnClick
        Dim i As Integer
        For i = 0 To LVGradovi.Items.Count - 1
            LVGradovi.Items(i).Checked = Not LVGradovi.Items(i).Checked
        Next
    End Sub
    Private Sub LVKantoni_ColumnClick(ByVal sender As Object, _
                                          ByVal e As System.Windows.Forms.ColumnClickEventArgs) _
                                    Handles LVKantoni.ColumnClick
        Dim i As Integer
        For i = 0 To LVKantoni.Items.Count - 1
            LVKantoni.Items(i).Checked = Not LVKantoni.Items(i).Checked
        Next
    End Sub
    Private Sub LVTipoviUgovora_ColumnClick(ByVal sender As Object, _
                                            ByVal e As System.Windows.Forms.ColumnClickEventArgs) _
                                        Handles LVTipoviUgovora.ColumnClick
        Dim i As Integer
        For i = 0 To LVTipoviUgovora.Items.Count - 1
            LVTipoviUgovora.Items(i).Checked = Not LVTipoviUgovora.Items(i).Checked
        Next
    End Sub
    ''' <summary>
    ''' Inverting the groups flips which GRUPA columns Printaj blanks out.
    ''' </summary>
    Private Sub LVGrupe_ColumnClick(ByVal sender As Object, _
                                    ByVal e As System.Windows.Forms.ColumnClickEventArgs) _
                                    Handles LVGrupe.ColumnClick
        Dim i As Integer
        For i = 0 To LVGrupe.Items.Count - 1
            LVGrupe.Items(i).Checked = Not LVGrupe.Items(i).Checked
        Next
    End Sub
    ''' <summary>
    ''' Keeps the move buttons valid for the selection: Up is disabled on the first row, Down on row
    ''' 9 (the last of the ten groups). When no row is selected, both buttons keep their previous
    ''' state.
    ''' </summary>
    Private Sub LVGrupe_SelectedIndexChanged(ByVal sender As Object, _
                                             ByVal e As System.EventArgs) _
                                             Handles LVGrupe.SelectedIndexChanged

        If LVGrupe.SelectedItems.Count > 0 Then

            If LVGrupe.SelectedItems.Item(0).Index = 0 Then
                cmdUp.Enabled = False
                cmdDown.Enabled = True
            ElseIf LVGrupe.SelectedItems.Item(0).Index = 9 Then
                cmdDown.Enabled = False
                cmdUp.Enabled = True

            Else
                cmdUp.Enabled = True
                cmdDown.Enabled = True
            End If

        End If
    End Sub
    Private Sub cmdDown_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) _
                              Handles cmdDown.Click
        ReArange(False)
    End Sub
    Private Sub cmdUp_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) _
                              Handles cmdUp.Click
        ReArange(True)
    End Sub
    ''' <summary>
    ''' Moves the selected group one row up or down by removing it and inserting the same item
    ''' object at the neighbouring index. For example, moving the row at index 3 Up inserts it at 2
    ''' and pushes the former row 2 to 3. The edge rows depend on the button states set in
    ''' LVGrupe_SelectedIndexChanged, because Insert at -1 or at 10 would be outside the list.
    ''' </summary>
    Private Sub ReArange(ByVal IsUp As Boolean)
        Dim SelIndex As Integer = 0
        Dim SelItem As New ListViewItem

        If LVGrupe.SelectedItems.Count > 0 Then
            SelIndex = LVGrupe.SelectedItems.Item(0).Index
            SelItem = LVGrupe.SelectedItems.Item(0)

            If IsUp Then
                tmpNoviIndex = SelIndex - 1
                LVGrupe.Items.RemoveAt(SelIndex)
                LVGrupe.Items.Insert(tmpNoviIndex, SelItem)
            Else
                tmpNoviIndex = SelIndex + 1
                LVGrupe.Items.RemoveAt(SelIndex)
                LVGrupe.Items.Insert(tmpNoviIndex, SelItem)

            End If
            ' Returns focus to the list and scrolls to the moved row so that repeated Up or Down
            ' clicks continue on it.
            LVGrupe.Focus()
            LVGrupe.SelectedItems.Item(0).Focused = True
            LVGrupe.SelectedItems.Item(0).EnsureVisible()
        End If
    End Sub
    ''' <summary>
    ''' Ignores check events raised by code while MyLoading is True.
    ''' </summary>
    Private Sub LVProjekti_ItemChecked(ByVal sender As Object, _
                                        ByVal e As System.Windows.Forms.ItemCheckedEventArgs) _
                                        Handles LVProjekti.ItemChecked
        If MyLoading = False Then
            DynamicSettings_Project()
        End If
    End Sub
    ''' <summary>
    ''' Re-applies the check state of every project, not only the changed one, to each component and
    ''' activity whose ProjectID sub-item equals the project ID. Any manual component or activity
    ''' choices under all projects are therefore overwritten. MyLoading is set so the component
    ''' check changes made here do not start DynamicSettings_Komponenta; the activities are set
    ''' directly instead. The cost is projects × (components + activities) comparisons per call.
    ''' </summary>
    Private Sub DynamicSettings_Project()
        Cursor.Current = Cursors.WaitCursor
        MyLoading = True
        Dim i As Integer
        Dim j As Integer

        'KOMPONENTE**********************************************
        For i = 0 To LVProjekti.Items.Count - 1
            For j = 0 To LVKomponente.Items.Count - 1
                ' The comparison is on text, so the project ID from the stored procedure and the
                ' ProjectID sub-item must render to identical strings.
                If LVProjekti.Items(i).Text = LVKomponente.Items.Item(j).SubItems(2).Text Then
                    If LVProjekti.Items(i).Checked = True Then
                        LVKomponente.Items(j).Checked = True
                    Else
                        LVKomponente.Items(j).Checked = False
                    End If
                End If
            Next j
        Next i

        'AKTIVNOSTI******************************************************
        For i = 0 To LVProjekti.Items.Count - 1
            For j = 0 To LVAktivnosti.Items.Count - 1
                If LVProjekti.Items(i).Text = LVAktivnosti.Items.Item(j).SubItems(2).Text Then
                    If LVProjekti.Items(i).Checked = True Then
                        'ako granaš ovde onda samo za view vizuelno, 
                        'true pali false gasi aktivnost
                        'AKO GRANAŠ U CHECKED pali sve i posle se poništava
                        LVAktivnosti.Items(j).Checked = True
                    Else
                        LVAktivnosti.Items(j).Checked = False

                    End If
                End If
            Next j
        Next i
        ' Cascading for user clicks is re-enabled only after both passes have finished.
        MyLoading = False

        Cursor.Current = Cursors.Default
    End Sub
    Private Sub LVKomponente_ItemChecked(ByVal sender As Object, _
                                    ByVal e As System.Windows.Forms.ItemCheckedEventArgs) _
                                     Handles LVKomponente.ItemChecked
        ' Same guard as for projects; code-driven changes do not cascade.
        If MyLoading = False Then
            DynamicSettings_Komponenta()
        End If
    End Sub
    ''' <summary>
    ''' Copies each component's check state to its activities (rows whose sub-item 3 equals the
    ''' component ID) in one forward pass. tmpStart marks the first activity not yet consumed, and
    ''' the inner loop stops at the first row that belongs elsewhere. Example: components A, B and
    ''' activities A, A, B. For i=0, rows 0 and 1 match and tmpStart becomes 2; row 2 mismatches and
    ''' the loop exits. For i=1, row 2 matches. A component with no activities mismatches at once
    ''' and consumes nothing.
    ''' </summary>
    Private Sub DynamicSettings_Komponenta()
        Dim i As Integer
        Dim j As Integer
        Dim tmpStart As Integer = 0
        Cursor.Current = Cursors.WaitCursor
        MyLoading = True

        ' False is the full pass over all components; otherwise only component GlobalI is
        ' processed, starting at activity GlobalK.
        If GlobalUlaz = False Then

            For i = 0 To LVKomponente.Items.Count - 1
                For j = tmpStart To LVAktivnosti.Items.Count - 1
                    If LVKomponente.Items(i).Text = LVAktivnosti.Items.Item(j).SubItems(3).Text Then
                        If LVKomponente.Items(i).Checked = True Then
                            LVAktivnosti.Items(j).Checked = True
                        Else
                            LVAktivnosti.Items(j).Checked = False
                        End If
                        ' This only advances correctly because matching rows are consecutive from
                        ' tmpStart, so tmpStart stays equal to j + 1.
                        tmpStart = tmpStart + 1
                    Else
                        ' The scan stops at the first non-matching row; if the two lists are not
                        ' in the same order, later activities keep their old state.
                        Exit For
                    End If
                Next j
            Next i
        Else


            ' The same contiguous scan as above, limited to a single component, with GlobalK kept
            ' between calls as the scan position.
            For j = GlobalK To LVAktivnosti.Items.Count - 1
                If LVKomponente.Items(GlobalI).Text = LVAktivnosti.Items.Item(j).SubItems(3).Text Then
                    If LVKomponente.Items(GlobalI).Checked = True Then
                        LVAktivnosti.Items(j).Checked = True
                    Else
                        LVAktivnosti.Items(j).Checked = False
                    End If
                    GlobalK = GlobalK + 1
                Else
                    Exit For
                End If
            Next j
        End If

        MyLoading = False
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Collects the checked IDs from every list into comma-separated IN lists, encodes the group
    ''' order and visibility, builds and runs one SQL query over tblTenderi, rewrites the grouping
    ''' columns in memory, and opens the TEH_ReportWizard report with the result. The form caption
    ''' is used as a progress display throughout.
    ''' </summary>
    Private Sub Printaj()
        Dim tmpSifre As String = ""
        Dim tmpStatusi As String = ""
        Dim tmpObrJed As String = ""
        Dim tmpTroskovi As String = ""
        Dim tmpKomponente As String = ""
        Dim tmpAktivnosti As String = ""
        Dim tmpPartneri As String = ""
        Dim tmpGradovi As String = ""
        Dim tmpKantoni As String = ""
        Dim tmpTipoviUgovora As String = ""
        Dim tmpRedosled As String = ""
        Dim i As Integer
        Dim j As Integer
        Dim Valuta As String
        Dim SQLText As String
        Dim dbComm As SqlCommand
        Dim myDataSet As New DataSet
        Dim dbParam_Id As SqlParameter
        ' 1 selects analytic output (rbAna), 0 synthetic; OpenReport receives it as a string.
        Dim AnalitikaSintetika As Integer = 1
        Dim tmpVisible As Integer = 0

        ' Index 0 is the company-currency entry, for which "XXX" is sent as @Valuta instead of a
        ' code; any other entry sends its ValutaID text.
        If cboValuta.SelectedIndex = 0 Then
            Valuta = "XXX"
        Else
            Valuta = cboValuta.Text
        End If



        Cursor.Current = Cursors.WaitCursor
        Me.Text = "Preparing groups..."

        'PROJEKTI
        For i = 0 To LVProjekti.CheckedItems.Count - 1
            ' Every ID gets a trailing comma that is cut off afterwards. For example, checked IDs
            ' 3 and 7 give "3,7," and then "3,7".
            tmpSifre = tmpSifre & LVProjekti.CheckedItems(i).Text & ","
        Next
        ' A list with no checked item becomes NULL, so its IN filter matches nothing.
        If tmpSifre = "" Then tmpSifre = "NULL" Else tmpSifre = tmpSifre.Substring(0, tmpSifre.Length - 1)

        'IZVORI
        For i = 0 To LVIzvori.CheckedItems.Count - 1
            ' Status codes from LVIzvori are filtered against TMPCurrentStatus.
            tmpStatusi = tmpStatusi & LVIzvori.CheckedItems(i).Text & ","
        Next
        If tmpStatusi = "" Then tmpStatusi = "NULL" Else tmpStatusi = tmpStatusi.Substring(0, tmpStatusi.Length - 1)

        'OUJ
        For i = 0 To LVObrJed.CheckedItems.Count - 1
            tmpObrJed = tmpObrJed & LVObrJed.CheckedItems(i).Text & ","
        Next
        If tmpObrJed = "" Then tmpObrJed = "NULL" Else tmpObrJed = tmpObrJed.Substring(0, tmpObrJed.Length - 1)

        'TROSKOVI
        For i = 0 To LVTroskovi.CheckedItems.Count - 1
            tmpTroskovi = tmpTroskovi & LVTroskovi.CheckedItems(i).Text & ","
        Next
        If tmpTroskovi = "" Then tmpTroskovi = "NULL" Else tmpTroskovi = tmpTroskovi.Substring(0, tmpTroskovi.Length - 1)

        'KOMPONENTE
        For i = 0 To LVKomponente.CheckedItems.Count - 1
            ' Component IDs are applied to tblAktivnosti.AktivnostID, reached through the
            ' sub-activity join, not to a column of tblTenderi.
            tmpKomponente = tmpKomponente & LVKomponente.CheckedItems(i).Text & ","
        Next
        If tmpKomponente = "" Then tmpKomponente = "NULL" Else tmpKomponente = tmpKomponente.Substring(0, tmpKomponente.Length - 1)

        'AKTIVNOSTI
        For i = 0 To LVAktivnosti.CheckedItems.Count - 1
            ' Sub-activity IDs are compared with tblTenderi.AktivnostID, which the join links to
            ' SubActivnostID.
            tmpAktivnosti = tmpAktivnosti & LVAktivnosti.CheckedItems(i).Text & ","
        Next
        If tmpAktivnosti = "" Then tmpAktivnosti = "NULL" Else tmpAktivnosti = tmpAktivnosti.Substring(0, tmpAktivnosti.Length - 1)

        'PARTNERI
        For i = 0 To LVPartneri.CheckedItems.Count - 1
            tmpPartneri = tmpPartneri & LVPartneri.CheckedItems(i).Text & ","
        Next
        If tmpPartneri = "" Then tmpPartneri = "NULL" Else tmpPartneri = tmpPartneri.Substring(0, tmpPartneri.Length - 1)

        'GRADOVI
        For i = 0 To LVGradovi.CheckedItems.Count - 1
            tmpGradovi = tmpGradovi & LVGradovi.CheckedItems(i).Text & ","
        Next
        If tmpGradovi = "" Then tmpGradovi = "NULL" Else tmpGradovi = tmpGradovi.Substring(0, tmpGradovi.Length - 1)

        'KANTONI
        For i = 0 To LVKantoni.CheckedItems.Count - 1
            ' Regions are strings, so this list holds parameter names instead of values. For
            ' example, two checked regions give "@Regija0,@Regija1", and the loop at the parameter
            ' binding assigns values using the same index i.
            If tmpKantoni = "" Then
                tmpKantoni = "@Regija" & i
            Else
                tmpKantoni = tmpKantoni & "," & "@Regija" & i
            End If
        Next
        ' With no region checked the filter reads IN (NULL), as with the other lists.
        If tmpKantoni = "" Then tmpKantoni = "NULL"

        'TIPOVI UGOVORA
        For i = 0 To LVTipoviUgovora.CheckedItems.Count - 1
            tmpTipoviUgovora = tmpTipoviUgovora & LVTipoviUgovora.CheckedItems(i).Text & ","
        Next
        If tmpTipoviUgovora = "" Then tmpTipoviUgovora = "NULL" Else tmpTipoviUgovora = tmpTipoviUgovora.Substring(0, tmpTipoviUgovora.Length - 1)

        'TipoviGrupa
        For i = 0 To LVGrupe.Items.Count - 1
            ' Each group contributes "1" or "0" for visible, then its key, with "|" between
            ' groups, in the current row order. Example: "1Projekti|0Izvori|1ObrJed|..." when
            ' Izvori is unchecked and the rows have not been moved.
            If LVGrupe.Items(i).Checked Then
                tmpVisible = 1
            Else
                tmpVisible = 0
            End If
            tmpRedosled = tmpRedosled & tmpVisible & LVGrupe.Items(i).Text & "|"
        Next
        ' Removes the final "|". LVGrupe always has ten rows, so the string is never empty here.
        tmpRedosled = tmpRedosled.Substring(0, tmpRedosled.Length - 1)


        If rbAna.Checked = True Then AnalitikaSintetika = 1 Else AnalitikaSintetika = 0

        ' An empty or non-date cut-off is replaced by today and written back, so the query and the
        ' report both receive the same valid date.
        If txtNaDan.Text = "" Then
            txtNaDan.Text = FormatDateTime(Now, vbShortDate)
        Else
            If IsDate(txtNaDan.Text) = False Then
                txtNaDan.Text = FormatDateTime(Now, vbShortDate)
            End If
        End If


        Me.Text = "Preparing data..."

        ' GRUPA1 to GRUPA10 are the grouping columns the report reads, numbered like sub-item 2 of
        ' LVGrupe. GRUPA2 is only the placeholder 'Source' and is replaced row by row with
        ' OrderStatus text. Amounts and Fond pass through dbo.VratiKurs_fn with @Valuta. Inner
        ' joins drop tenders without a matching project, cost, activity or city, while outer joins
        ' keep tenders without a contract type, partner, payments, invoices or organisational
        ' unit. Invoiced and paid totals fall back to 0.00.
        SQLText = "SET NOCOUNT ON " & _
                             "SELECT dbo.tblTenderi.TenderID, dbo.tblTenderi.WBCode, dbo.tblTenderi.NazivEng, dbo.tblTenderi.NazivLoc, dbo.tblProjects.ProjectShortName AS GRUPA1, " & _
                             " dbo.tblTenderi.TMPCurrentStatus AS IzvorID, 'Source' AS GRUPA2, dbo.tblObrJedinice.ObrJedEng AS GRUPA3, dbo.tblObrJedinice.ObrJedLoc, " & _
                             " dbo.tblTroskovi.TrosakNazivENG AS GRUPA4, dbo.tblTroskovi.TrosakNazivLOC, dbo.tblAktivnosti.AktivnostNazivENG AS GRUPA5, " & _
                             " dbo.tblAktivnosti.AktivnostNazivLOC, dbo.tblAktivnostiSub.SubAktivnostNazivENG AS GRUPA6, dbo.tblAktivnostiSub.SubAktivnostNazivLOC, " & _
                             " ISNULL(dbo.tblPartners.PartnerName, N'-Not Signed') AS GRUPA7, dbo.tblGradovi.GradNaziv AS GRUPA8, " & _
                             " ISNULL(dbo.tblTipUgovora.TipUgovoraNazivEng, N'-Not Signed-') AS GRUPA9, ISNULL(dbo.tblTipUgovora.TipUgovoraNazivLoc, N'-Not Signed-') " & _
                             " AS TipUgovoraNazivLoc, dbo.VratiKurs_fn(@Valuta, dbo.tblTenderi.SignedOn, dbo.tblTenderi.Ugovoreno) AS Ugovoreno, dbo.VratiKurs_fn(@Valuta, " & _
                             " dbo.tblTenderi.SignedOn, dbo.tblTenderi.Aneks) AS Aneks, " & _
                             " ISNULL(Tenderi_Fakture_Valuta_Datum2_fn.FAKTURIRANO,0.00) AS FAKTURIRANO, " & _
                             " ISNULL(Tenderi_Placanja_Valuta_Datum_fn.PLACENO,0.00) AS PLACENO, " & _
                             " dbo.tblTenderi.SignedOn, dbo.VratiKurs_fn(@Valuta, ISNULL(dbo.tblTenderi.SignedOn,dbo.tblTenderi.Received), dbo.tblTenderi.PL_FOND) AS Fond, " & _
                             " dbo.tblTenderi.CompletedPlan, dbo.tblTenderi.Completed, tblGradovi.Regija AS GRUPA10 " & _
                             " FROM dbo.tblTenderi INNER JOIN " & _
                             " dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID INNER JOIN " & _
                             " dbo.tblTroskovi ON dbo.tblTenderi.TrosakID = dbo.tblTroskovi.TrosakID INNER JOIN " & _
                             " dbo.tblAktivnosti INNER JOIN " & _
                             " dbo.tblAktivnostiSub ON dbo.tblAktivnosti.AktivnostID = dbo.tblAktivnostiSub.AktivnostID ON " & _
                             " dbo.tblTenderi.AktivnostID = dbo.tblAktivnostiSub.SubActivnostID INNER JOIN " & _
                             " dbo.tblGradovi ON dbo.tblTenderi.GradID = dbo.tblGradovi.GradID LEFT OUTER JOIN " & _
                             " dbo.tblTipUgovora ON dbo.tblTenderi.TipUgovorID = dbo.tblTipUgovora.TipUgovoraID LEFT OUTER JOIN " & _
                             " dbo.tblPartners ON dbo.tblTenderi.PartnerID = dbo.tblPartners.PartnerID LEFT OUTER JOIN " & _
                             " dbo.Tenderi_Placanja_Valuta_Datum_fn(@Valuta,@NaDan) Tenderi_Placanja_Valuta_Datum_fn ON " & _
                             " dbo.tblTenderi.TenderID = Tenderi_Placanja_Valuta_Datum_fn.UgovorID LEFT OUTER JOIN " & _
                             " dbo.Tenderi_Fakture_Valuta_Datum2_fn(@Valuta,@NaDan) Tenderi_Fakture_Valuta_Datum2_fn ON " & _
                             " dbo.tblTenderi.TenderID = Tenderi_Fakture_Valuta_Datum2_fn.UgovorID LEFT OUTER JOIN " & _
                             " dbo.tblObrJedinice ON dbo.tblTenderi.ObrJedID = dbo.tblObrJedinice.ObrJedID" & _
                             " WHERE (dbo.tblTenderi.ProjectID IN (" & tmpSifre & "))"

        ' Each IN test excludes tenders whose column is NULL, because NULL never matches an IN
        ' list; this applies even to columns that are outer-joined above.
        SQLText = SQLText & " AND (dbo.tblTenderi.ObrJedID IN (" & tmpObrJed & ")) "
        SQLText = SQLText & " AND (dbo.tblTenderi.PartnerID IN (" & tmpPartneri & ")) "
        SQLText = SQLText & " AND (dbo.tblTenderi.TrosakID IN (" & tmpTroskovi & ")) "
        SQLText = SQLText & " AND (dbo.tblTenderi.TipUgovorID IN (" & tmpTipoviUgovora & ")) "
        SQLText = SQLText & " AND (dbo.tblTenderi.TMPCurrentStatus IN (" & tmpStatusi & ")) "
        SQLText = SQLText & " AND (dbo.tblTenderi.AktivnostID IN (" & tmpAktivnosti & ")) "
        SQLText = SQLText & " AND (dbo.tblAktivnosti.AktivnostID IN (" & tmpKomponente & ")) "
        SQLText = SQLText & " AND (dbo.tblTenderi.GradID IN (" & tmpGradovi & ")) "
        ' Only tenders signed, or received when there is no signing date, on or before the cut-off
        ' are included.
        SQLText = SQLText & " AND (ISNULL(dbo.tblTenderi.SignedOn,dbo.tblTenderi.Received)<=@NaDan) "
        ' The region test uses ISNULL(...,'') so that the empty-text region item matches cities
        ' without a region.
        SQLText = SQLText & " AND (ISNULL(dbo.tblGradovi.Regija,'') IN (" & tmpKantoni & ")) "

        'kontrola na sampo aneks kao dogovor ili aneks
        If chkSamoAneks.Checked = True Then
            ' When chkSamoAneks is checked, only tenders with a non-zero Aneks are kept; NULL
            ' counts as 0.
            SQLText = SQLText & " AND ISNULL(dbo.tblTenderi.Aneks,0)<>0 "
        End If


        dbComm = New SqlCommand(SQLText, AppGetDB)
        dbComm.CommandType = CommandType.Text
        ' Valuta is either "XXX" or a currency code and is bound with a length of 4.
        dbParam_Id = New SqlParameter("@VALUTA", SqlDbType.NVarChar, 4)
        dbParam_Id.Value = Valuta
        dbComm.Parameters.Add(dbParam_Id)
        dbParam_Id = New SqlParameter("@NaDan", SqlDbType.SmallDateTime)
        ' The textbox text was checked with IsDate above before being bound as the SmallDateTime
        ' cut-off.
        dbParam_Id.Value = txtNaDan.Text
        dbComm.Parameters.Add(dbParam_Id)
        ' Binds one value per placeholder built for tmpKantoni; the indexes match because both
        ' loops walk CheckedItems in the same order.
        For i = 0 To LVKantoni.CheckedItems.Count - 1
            dbParam_Id = New SqlParameter("@Regija" & i, SqlDbType.NVarChar)
            dbParam_Id.Value = LVKantoni.CheckedItems(i).Text
            dbComm.Parameters.Add(dbParam_Id)
        Next

        Dim myAdapter As New SqlDataAdapter(dbComm)
        ' Fill places the result in Tables(0), which the regrouping loop below reads.
        myAdapter.Fill(myDataSet)
        myAdapter.Dispose()

        'REGROUPING
        Me.Text = "Regrouping..."
        For i = 0 To myDataSet.Tables(0).Rows.Count - 1
            ' Replaces the 'Source' placeholder with a letter-prefixed status name, so sorting on
            ' GRUPA2 follows the A to F order of LVIzvori rather than the alphabet of the names.
            myDataSet.Tables(0).Rows(i).Item("GRUPA2") = OrderStatus(myDataSet.Tables(0).Rows(i).Item("IzvorID"))


            ' Appends the fund with two decimals to the English name. For example, a Fond of
            ' 1234.5 is shown as "[Fond:1,234.50]" under an English number format.
            myDataSet.Tables(0).Rows(i).Item("NAZIVENG") = myDataSet.Tables(0).Rows(i).Item("NAZIVENG") & " [Fond:" & FormatNumber(myDataSet.Tables(0).Rows(i).Item("FOND"), 2) & "]"

            myDataSet.Tables(0).Rows(i).Item("NAZIVENG") = myDataSet.Tables(0).Rows(i).Item("NAZIVENG") & " [Regija:" & myDataSet.Tables(0).Rows(i).Item("GRUPA10") & "]"

            ' The local name gets the partner name in brackets; GRUPA7 is read here before the
            ' visibility step can blank it.
            myDataSet.Tables(0).Rows(i).Item("NAZIVLOC") = myDataSet.Tables(0).Rows(i).Item("NAZIVLOC") & " [" & NullToPrazno(myDataSet.Tables(0).Rows(i).Item("GRUPA7")) & "]"

            ' The SQL puts the English names into GRUPA3 to GRUPA6 and GRUPA9; for any other
            ' language they are overwritten with the local columns.
            If CurrentUser.Language <> "English" Then
                myDataSet.Tables(0).Rows(i).Item("GRUPA3") = myDataSet.Tables(0).Rows(i).Item("ObrJedLoc")
                myDataSet.Tables(0).Rows(i).Item("GRUPA4") = myDataSet.Tables(0).Rows(i).Item("TrosakNazivLOC")
                myDataSet.Tables(0).Rows(i).Item("GRUPA5") = myDataSet.Tables(0).Rows(i).Item("AktivnostNazivLoc")
                myDataSet.Tables(0).Rows(i).Item("GRUPA6") = myDataSet.Tables(0).Rows(i).Item("SubAktivnostNazivLOC")
                myDataSet.Tables(0).Rows(i).Item("GRUPA9") = myDataSet.Tables(0).Rows(i).Item("TipUgovoraNazivLoc")
            End If
            '--------- completed - ako je ''-onda completedPlan-----

            If NullToPrazno(myDataSet.Tables(0).Rows(i).Item("Completed")) = "" Then
                ' An empty Completed value is filled with CompletedPlan, so the report always has
                ' one completion date to show.
                myDataSet.Tables(0).Rows(i).Item("Completed") = myDataSet.Tables(0).Rows(i).Item("CompletedPlan")
            End If

            '----------------------------
            For j = 0 To 9
                ' The loop goes through all ten rows by position but matches them through sub-item
                ' 2, so blanking follows the group and not the position it has after reordering.
                ' An unchecked group sets its GRUPAn to "" on every row, so all rows carry the
                ' same value in that column.
                If LVGrupe.Items(j).SubItems(2).Text = "1" Then
                    If LVGrupe.Items(j).Checked = False Then myDataSet.Tables(0).Rows(i).Item("GRUPA1") = ""
                End If
                If LVGrupe.Items(j).SubItems(2).Text = "2" Then
                    If LVGrupe.Items(j).Checked = False Then myDataSet.Tables(0).Rows(i).Item("GRUPA2") = ""
                End If
                If LVGrupe.Items(j).SubItems(2).Text = "3" Then
                    If LVGrupe.Items(j).Checked = False Then myDataSet.Tables(0).Rows(i).Item("GRUPA3") = ""
                End If
                If LVGrupe.Items(j).SubItems(2).Text = "4" Then
                    If LVGrupe.Items(j).Checked = False Then myDataSet.Tables(0).Rows(i).Item("GRUPA4") = ""
                End If
                If LVGrupe.Items(j).SubItems(2).Text = "5" Then
                    If LVGrupe.Items(j).Checked = False Then myDataSet.Tables(0).Rows(i).Item("GRUPA5") = ""
                End If
                If LVGrupe.Items(j).SubItems(2).Text = "6" Then
                    If LVGrupe.Items(j).Checked = False Then myDataSet.Tables(0).Rows(i).Item("GRUPA6") = ""
                End If
                If LVGrupe.Items(j).SubItems(2).Text = "7" Then
                    If LVGrupe.Items(j).Checked = False Then myDataSet.Tables(0).Rows(i).Item("GRUPA7") = ""
                End If
                If LVGrupe.Items(j).SubItems(2).Text = "8" Then
                    If LVGrupe.Items(j).Checked = False Then myDataSet.Tables(0).Rows(i).Item("GRUPA8") = ""
                End If
                If LVGrupe.Items(j).SubItems(2).Text = "9" Then
                    If LVGrupe.Items(j).Checked = False Then myDataSet.Tables(0).Rows(i).Item("GRUPA9") = ""
                End If
                If LVGrupe.Items(j).SubItems(2).Text = "10" Then
                    If LVGrupe.Items(j).Checked = False Then myDataSet.Tables(0).Rows(i).Item("GRUPA10") = ""
                End If
            Next j
            ' Progress shows the zero-based row index against the last index, for example
            ' "Regrouping...5/99" for 100 rows.
            Me.Text = "Regrouping..." & i & "/" & myDataSet.Tables(0).Rows.Count - 1
        Next i

        Me.Text = "Preparing Report..."
        ' Commits the in-memory edits so the rows reach OpenReport in the Unchanged state.
        myDataSet.AcceptChanges()
        ' The report receives the data, the analytic flag, the encoded group order, the currency
        ' combo text and the cut-off date; the remaining arguments are passed as empty strings.
        OpenReport("TEH_ReportWizard", myDataSet, CStr(AnalitikaSintetika), tmpRedosled, cboValuta.Text, txtNaDan.Text, "", "", "", "", "", "", "")

        myDataSet.Dispose()
        Me.Text = "Report Wizard"
    End Sub
    ''' <summary>
    ''' Prefixes a status name with a letter that gives its report order, followed by the localized
    ''' text from LoadRes. Example: 750 returns "D. " followed by LoadRes(750, -1). For a code not
    ''' listed, the Select leaves the return value as Nothing, and the + with a string then yields
    ''' only the LoadRes text, without a prefix.
    ''' </summary>
    Private Function OrderStatus(ByVal StatusID As Integer) As String
        Select Case StatusID
            Case 162
                OrderStatus = "A. "
            Case 163
                OrderStatus = "B. "
            Case 164
                OrderStatus = "C. "
            Case 750
                OrderStatus = "D. "
            Case 165
                OrderStatus = "E. "
            Case 610
                OrderStatus = "F. "
        End Select
        OrderStatus = OrderStatus + LoadRes(StatusID, -1)
    End Function
End Class
