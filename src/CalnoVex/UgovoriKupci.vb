''' <summary>
''' Lists customer contracts from tblTenderiKupci, optionally narrowed to one project, and lets the
''' user create, edit and delete them in an edit area (PN) that takes the list's place. Load sets
''' the captions, applies the user's rights, fills the filter and the list, then the lookup combos,
''' and finally selects the row named by MyMoveToID. Modify loads the selected record into the
''' fields, fills LVFinansije with its ledger rows, and then derives the totals from both. Save
''' picks an insert or update procedure from lblCode, reloads the list and reselects the saved row.
''' Lock switches between list mode and edit mode, and cmdPrint and cmdExit change their meaning
''' with it.
''' </summary>
Public Class UgovoriKupci
    ''' <summary>
    ''' Set only by UserRights. Modify, Delete and Save all check it, because double-click and the
    ''' Enter and Delete keys reach those methods even when the buttons are hidden.
    ''' </summary>
    Private MyReadOnly As Boolean = False
    ''' <summary>
    ''' Friend, so other code can change it. While it is False, PopulateLV leaves the list
    ''' untouched, including after a filter change, a delete or a save.
    ''' </summary>
    Friend MyRepopulate As Boolean = True
    ''' <summary>
    ''' A TenderID held as text and matched against each row's Text once Load has filled the list.
    ''' "0" means no row is requested, so it must be set before Load runs to have any effect.
    ''' </summary>
    Friend MyMoveToID As String = "0"

    ''' <summary>
    ''' PopulateCBOFilter must run before PopulateLV, because PopulateLV reads cboFilter.Text. With
    ''' nothing chosen yet, that text is "" and every project is listed. The edit combos are filled
    ''' here so that LoadFields can match IDs against them later.
    ''' </summary>
    Private Sub UgovoriKupci_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        UserRights()
        PopulateCBOFilter()
        PopulateLV()
        PopulateCBOProject()
        PopulateCBOPartner()
        PopulateCBOGrad()
        PopulateCBOKorisnik()
        PopulateCBOUgovorDobavljac()
        ' The scan stops at the first match. If no row has this ID, the selection stays on the
        ' first row that PopulateLV selected.
        If MyMoveToID <> "0" Then
            For I As Integer = 0 To LV.Items.Count - 1
                If LV.Items(I).Text = MyMoveToID Then
                    LV.Items(I).Selected = True
                    LV.Items(I).Focused = True
                    LV.Items(I).EnsureVisible()
                    Exit For
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' A TE value of 1 hides the three editing buttons and sets MyReadOnly. Any other value leaves
    ''' everything enabled.
    ''' </summary>
    Private Sub UserRights()
        If CurrentUser.TE = 1 Then
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
            MyReadOnly = True
        End If
    End Sub
    ''' <summary>
    ''' Sets every caption through LoadRes. The WB Code texts and one "ID" header are fixed strings.
    ''' </summary>
    Private Sub Resursi()
        Me.Text = LoadRes(793)  '"Ugovori (Kupci)"
        Me.CancelButton = cmdExit

        ColumnHeader1.Text = LoadRes(118)   '"ID"
        ColumnHeader2.Text = LoadRes(53)    '"Project"
        ColumnHeader3.Text = "WB Code" 
        ColumnHeader4.Text = LoadRes(71) & " (Local)"  '"Name"
        ColumnHeader5.Text = LoadRes(71) & " (English)"  '"Name"
        ColumnHeader6.Text = LoadRes(86)   '"Partner"
        ColumnHeader7.Text = LoadRes(311)
        ColumnHeader8.Text = LoadRes(167)   '"napomena"
        ColumnHeader9.Text = "ID"
        ColumnHeader10.Text = LoadRes(84)   '"Date"
        ColumnHeader11.Text = LoadRes(87)   '"Doc type"
        ColumnHeader12.Text = LoadRes(90)   '"Doc"
        ColumnHeader13.Text = LoadRes(174)   '"Faktura"
        ColumnHeader14.Text = LoadRes(175)   '"Placanje"
        ColumnHeader15.Text = LoadRes(91)   '"Description"
        cmdNew.Text = LoadRes(41, 0)    ' "&New"
        cmdModify.Text = LoadRes(42, 0) ' "&Modify"
        cmdDelete.Text = LoadRes(43, 0) ' "&Delete"
        cmdPrint.Text = LoadRes(44, 0)  ' "&Print"
        cmdExit.Text = LoadRes(22, 0)   ' "E&xit"

        TabPage1.Text = LoadRes(158)   '"Ugovor"
        TabPage2.Text = LoadRes(159)   '"Finansije"

        ' Stays blank until LoadFields shows a record's ID.
        lblTenderID.Text = ""

        lblProject.Text = LoadRes(53) & ":"   '"Project"
        lblWBCode.Text = "WB Code:" 
        lblNazivEng.Text = LoadRes(71) & " (English):"    '"Naziv"
        lblNazivLoc.Text = LoadRes(71) & " (Local):"    '"Naziv"
        lblPartner.Text = LoadRes(86) & ":"   '"Partner"
        lblGrad.Text = LoadRes(73) & ":"   '"Grad"
        lblPrijavljen.Text = LoadRes(162) & ":"    '"Prijavljen"
        lblPotpisan.Text = LoadRes(164) & ":"   '"Potpisan"
        lblZavrsen.Text = LoadRes(750) & ":"   '"Zavrsen"
        lblArhiviran.Text = LoadRes(165) & ":"   '"Arhiviran"
        lblKorisnik.Text = LoadRes(205) & ":"    '"Korisnik"
        lblUgovorDobavljac.Text = LoadRes(794) & ":"   '"Ugovor (dobavljac)"
        lblUgovoreno.Text = LoadRes(168) & ":"   '"Ugovoreno"
        lblAneks.Text = LoadRes(169) & ":"
        ' Includes the company currency, so the total's label names its unit.
        lblUkupno.Text = LoadRes(170) & " " & MojaFirma.Currency & ":"  '"Ukupno"
        lblNeFakturirano.Text = LoadRes(171) & ":"   '"Ne Fakturirano"
        lblNeplaceno.Text = LoadRes(172) & ":"   '"Neplaceno"
        lblObaveze.Text = LoadRes(173) & ":"   '"Obaveze"

        ' Keeps Tab from stopping on the link label that opens the supplier contract.
        lblUgovorDobavljac.TabStop = False
    End Sub
    ''' <summary>
    ''' Rebuilds the contract list for the project chosen in cboFilter. A project's contracts appear
    ''' only if that project exists in tblProjects, because of the inner join; the outer joins keep
    ''' contracts that have no city or partner.
    ''' </summary>
    Private Sub PopulateLV()
        With LV
            If MyRepopulate Then
                Cursor.Current = Cursors.WaitCursor
                .Items.Clear()
                Dim SQL As String = ""
                SQL = "SELECT     dbo.tblTenderiKupci.TenderID, dbo.tblTenderiKupci.ProjectID, dbo.tblProjects.ProjectShortName, dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.NazivEng,  "
                SQL &= "                      dbo.tblTenderiKupci.NazivLoc, dbo.tblPartners.PartnerName, dbo.tblGradovi.GradNaziv, dbo.tblTenderiKupci.Potpisan,  "
                SQL &= "                      dbo.tblTenderiKupci.Napomena "
                SQL &= "FROM         dbo.tblTenderiKupci INNER JOIN "
                SQL &= "                      dbo.tblProjects ON dbo.tblTenderiKupci.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN "
                SQL &= "                      dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID LEFT OUTER JOIN "
                SQL &= "                      dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID "
                ' ProjectID is compared as text with LIKE. "%" matches every row, while a plain ID
                ' has no wildcard and matches exactly. For example, 12 matches '12' but not '112'.
                SQL &= "WHERE     (CAST(dbo.tblTenderiKupci.ProjectID AS nvarchar) LIKE @Project) "
                Dim cm As New SqlClient.SqlCommand(SQL, AppGetDB)
                cm.CommandType = CommandType.Text
                Dim parProject As New SqlClient.SqlParameter("@Project", SqlDbType.NVarChar, 64)
                ' Empty text covers both "nothing selected" and the blank first entry, so both
                ' cases list all projects.
                If cboFilter.Text = "" Then
                    parProject.Value = "%"
                Else
                    parProject.Value = cboFilter.SelectedItem.ID
                End If
                cm.Parameters.Add(parProject)
                Dim dr As SqlClient.SqlDataReader = cm.ExecuteReader
                cm.Dispose()
                While dr.Read
                    Dim i As New ListViewItem
                    ' Text carries the TenderID, which LoadFields, PopulateLVFinansije, Delete and
                    ' Save's reselection all read as the row key.
                    i.Text = dr.Item("TenderID")
                    i.Tag = dr.Item("ProjectID")
                    ' Subitems follow the SELECT order. Delete shows SubItems(1), the project
                    ' short name, in its confirmation.
                    i.SubItems.Add(NullToPrazno(dr.Item("ProjectShortName")))
                    i.SubItems.Add(NullToPrazno(dr.Item("WBCode")))
                    i.SubItems.Add(NullToPrazno(dr.Item("NazivEng")))
                    i.SubItems.Add(NullToPrazno(dr.Item("NazivLoc")))
                    i.SubItems.Add(NullToPrazno(dr.Item("PartnerName")))
                    i.SubItems.Add(NullToPrazno(dr.Item("GradNaziv")))
                    i.SubItems.Add(NullToPrazno(dr.Item("Napomena")))
                    ' A row with a non-empty Potpisan value is shown in bold, and all other rows
                    ' in regular type.
                    If NullToPrazno(dr.Item("Potpisan")) = "" Then
                        i.Font = New Font("Tahoma", 8, FontStyle.Regular)
                    Else
                        i.Font = New Font("Tahoma", 8, FontStyle.Bold)
                    End If
                    .Items.Add(i)
                End While
                dr.Close()
                ' Preselects the first row, so that Enter and Delete have a target straight after
                ' loading.
                If .Items.Count > 0 Then .Items(0).Selected = True
                Cursor.Current = Cursors.Default
            End If
        End With
    End Sub
    ''' <summary>
    ''' Fills LVFinansije with ledger rows from tblGkMaster that point to the selected contract
    ''' through UgovorID. Only rows whose account has KontoTypeID 1 are included. With no selection,
    ''' it just empties the list.
    ''' </summary>
    Private Sub PopulateLVFinansije()
        If LV.SelectedItems.Count = 0 Then
            LVFinansije.Items.Clear()
            Exit Sub
        End If
        Dim SQL As String = ""
        SQL = "SELECT dbo.tblGkMaster.ID, dbo.tblGkMaster.VNID, dbo.tblGkMaster.NALOG, dbo.tblGkMaster.DOK, dbo.tblGkMaster.DATDOK,  "
        SQL &= " dbo.tblGkMaster.DUGUJE AS Faktura, dbo.tblGkMaster.POTRAZUJE AS Placanje, dbo.tblGkMaster.OPISENG, dbo.tblGkMaster.OPISLOC "
        SQL &= "FROM dbo.tblGkMaster INNER JOIN "
        SQL &= " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        SQL &= "WHERE     (dbo.tblKonta.KontoTypeID = 1) AND (dbo.tblGkMaster.UgovorID = @UgovorID) "
        Dim cm As New SqlClient.SqlCommand(SQL, AppGetDB)
        cm.CommandType = CommandType.Text
        Dim par As New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
        par.Value = LV.SelectedItems(0).Text
        cm.Parameters.Add(par)
        LVFinansije.Items.Clear()
        Dim dr As SqlClient.SqlDataReader = cm.ExecuteReader
        cm.Dispose()
        Dim i As ListViewItem
        ' Potrazuje accumulates the Faktura column (DUGUJE) and Duguje accumulates the Placanje
        ' column (POTRAZUJE).
        Dim Potrazuje As Double = 0
        Dim Duguje As Double = 0
        While dr.Read
            i = New ListViewItem
            i.Text = dr.Item("ID")
            i.SubItems.Add(NullToPrazno(dr.Item("VNID")) & " - " & NullToPrazno(dr.Item("Nalog")))
            i.SubItems.Add(NullToPrazno(dr.Item("DOK")))
            i.SubItems.Add(NullToPrazno(dr.Item("DATDOK")))
            i.SubItems.Add(FormatNumber(NullToNula(dr.Item("Faktura")), 2))
            i.SubItems.Add(FormatNumber(NullToNula(dr.Item("Placanje")), 2))
            ' The description column follows the user's language setting. Only "English" selects
            ' OPISENG.
            If CurrentUser.Language = "English" Then
                i.SubItems.Add(NullToPrazno(dr.Item("OPISENG")))
            Else
                i.SubItems.Add(NullToPrazno(dr.Item("OPISLOC")))
            End If
            ' FormatNumber returns text that is converted back to Double on addition, so each row
            ' adds its amount rounded to two decimals. For example, 1234.567 adds 1234.57.
            Potrazuje += FormatNumber(NullToNula(dr.Item("Faktura")), 2)
            Duguje += FormatNumber(NullToNula(dr.Item("Placanje")), 2)
            LVFinansije.Items.Add(i)
        End While
        dr.Close()
        ' Adds a separator row and a totals row, both with Text "-1", and only when at least one
        ' ledger row exists. PreracunFinansije skips "-1" rows, so the totals are not counted
        ' twice.
        If LVFinansije.Items.Count > 0 Then
            i = New ListViewItem
            i.Text = "-1"
            i.SubItems.Add(" ")
            i.SubItems.Add(" ")
            i.SubItems.Add(" ")
            i.SubItems.Add(" ------------------")
            i.SubItems.Add(" ------------------")
            i.SubItems.Add(" ")
            LVFinansije.Items.Add(i)

            i = New ListViewItem
            i.Text = "-1"
            i.SubItems.Add(" ")
            i.SubItems.Add(" ")
            i.SubItems.Add(" ")
            i.SubItems.Add(FormatNumber(Potrazuje, 2))
            i.SubItems.Add(FormatNumber(Duguje, 2))
            i.SubItems.Add(" ")
            LVFinansije.Items.Add(i)
        End If
        If LVFinansije.Items.Count > 0 Then LVFinansije.Items(0).Selected = True
    End Sub
    ''' <summary>
    ''' The first entry has ID "%" and an empty caption, which PopulateLV treats as "all projects".
    ''' The remaining projects come from ProjectsFilter for the current UserID.
    ''' </summary>
    Private Sub PopulateCBOFilter()
        cboFilter.Items.Clear()
        Dim cb As New clsComboHolder
        cb.ID = "%"
        cb.Naziv = ""
        cboFilter.Items.Add(cb)
        Dim cm As New SqlClient.SqlCommand("ProjectsFilter", AppGetDB)
        cm.CommandType = CommandType.StoredProcedure
        Dim par As New SqlClient.SqlParameter("@UserID", SqlDbType.Int)
        par.Value = CurrentUser.UserID
        cm.Parameters.Add(par)
        Dim dr As SqlClient.SqlDataReader = cm.ExecuteReader
        cm.Dispose()
        While dr.Read
            cb = New clsComboHolder
            cb.ID = dr.Item("ProjectID")
            cb.Naziv = NullToPrazno(dr.Item("ProjectShortName"))
            cboFilter.Items.Add(cb)
        End While
        dr.Close()
    End Sub
    ''' <summary>
    ''' Lists every project, with no blank entry. Save rejects an empty project.
    ''' </summary>
    Private Sub PopulateCBOProject()
        cboProject.Items.Clear()
        Dim cm As New SqlClient.SqlCommand("SELECT * FROM dbo.tblProjects ORDER BY ProjectShortName", AppGetDB)
        cm.CommandType = CommandType.Text
        Dim dr As SqlClient.SqlDataReader = cm.ExecuteReader
        cm.Dispose()
        Dim cb As clsComboHolder
        While dr.Read
            cb = New clsComboHolder
            cb.ID = dr.Item("ProjectID")
            cb.Naziv = NullToPrazno(dr.Item("ProjectShortName"))
            cboProject.Items.Add(cb)
        End While
        dr.Close()
    End Sub
    ''' <summary>
    ''' The blank entry has ID "0". LoadFields turns a null LocationID into 0, so such a record
    ''' selects this entry.
    ''' </summary>
    Private Sub PopulateCBOGrad()
        cboGrad.Items.Clear()
        Dim cb As New clsComboHolder
        cb.ID = "0"
        cb.Naziv = ""
        cboGrad.Items.Add(cb)
        Dim cm As New SqlClient.SqlCommand("SELECT * FROM dbo.tblGradovi ORDER BY GradNaziv", AppGetDB)
        cm.CommandType = CommandType.Text
        Dim dr As SqlClient.SqlDataReader = cm.ExecuteReader
        cm.Dispose()
        While dr.Read
            cb = New clsComboHolder
            cb.ID = dr.Item("GradID")
            cb.Naziv = NullToPrazno(dr.Item("GradNaziv"))
            cboGrad.Items.Add(cb)
        End While
        dr.Close()
    End Sub
    ''' <summary>
    ''' Also starts with a blank "0" entry. Save sends 0 when the partner text is empty.
    ''' </summary>
    Private Sub PopulateCBOPartner()
        cboPartner.Items.Clear()
        Dim cb As New clsComboHolder
        cb.ID = "0"
        cb.Naziv = ""
        cboPartner.Items.Add(cb)
        Dim cm As New SqlClient.SqlCommand("SELECT * FROM dbo.tblPartners ORDER BY PartnerName", AppGetDB)
        cm.CommandType = CommandType.Text
        Dim dr As SqlClient.SqlDataReader = cm.ExecuteReader
        cm.Dispose()
        While dr.Read
            cb = New clsComboHolder
            cb.ID = dr.Item("PartnerID")
            cb.Naziv = NullToPrazno(dr.Item("PartnerName"))
            cboPartner.Items.Add(cb)
        End While
        dr.Close()
    End Sub
    ''' <summary>
    ''' Has no blank entry, so a null UserID converted to 0 matches nothing and leaves the combo
    ''' unselected.
    ''' </summary>
    Private Sub PopulateCBOKorisnik()
        Dim cm As New SqlClient.SqlCommand("SELECT * FROM dbo.tblUsers ORDER BY UserName", AppGetDB)
        cm.CommandType = CommandType.Text
        Dim dr As SqlClient.SqlDataReader = cm.ExecuteReader
        cm.Dispose()
        cboKorisnik.Items.Clear()
        While dr.Read
            Dim cb As New clsComboHolder
            cb.ID = dr.Item("UserID")
            cb.Naziv = NullToPrazno(dr.Item("UserName"))
            cboKorisnik.Items.Add(cb)
        End While
        dr.Close()
    End Sub
    ''' <summary>
    ''' Each entry shows "TenderID - NazivLoc" and keeps TenderID as its ID. The link label reads
    ''' that ID to open the contract.
    ''' </summary>
    Private Sub PopulateCBOUgovorDobavljac()
        Dim cm As New SqlClient.SqlCommand("SELECT * FROM dbo.tblTenderi ORDER BY TenderID", AppGetDB)
        cm.CommandType = CommandType.Text
        Dim dr As SqlClient.SqlDataReader = cm.ExecuteReader
        cm.Dispose()
        cboUgovorDobavljac.Items.Clear()
        While dr.Read
            Dim cb As New clsComboHolder
            cb.ID = dr.Item("TenderID")
            cb.Naziv = NullToPrazno(dr.Item("TenderID")) & " - " & NullToPrazno(dr.Item("NazivLoc"))
            cboUgovorDobavljac.Items.Add(cb)
        End While
        dr.Close()
    End Sub
    ''' <summary>
    ''' Reloads the list for the newly chosen project, subject to MyRepopulate.
    ''' </summary>
    Private Sub cboFilter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFilter.SelectedIndexChanged
        PopulateLV()
    End Sub
    ''' <summary>
    ''' True hides the list and filter and shows PN at a fixed spot. It also hides New, Modify and
    ''' Delete, and relabels Print to Save and Exit to Cancel. False restores list mode.
    ''' cmdPrint_Click and cmdExit_Click test PN.Visible, so their actions follow these labels.
    ''' </summary>
    Private Sub Lock(ByVal Ulaz As Boolean)
        If Ulaz = False Then
            PN.Visible = False
            cboFilter.Visible = True
            LV.Visible = True
            cmdNew.Visible = True
            cmdModify.Visible = True
            cmdDelete.Visible = True
            cmdPrint.Text = LoadRes(44, 0)  ' "&Print"
            cmdExit.Text = LoadRes(22, 0)   ' "E&xit"
        Else
            LV.Visible = False
            cboFilter.Visible = False
            PN.Location = New Point(12, 8)
            PN.Visible = True
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
            cmdPrint.Text = LoadRes(55, 0)  ' "&Save"
            cmdExit.Text = LoadRes(45, 0)   ' "Cance&l"
        End If
    End Sub
    ''' <summary>
    ''' Resets every edit control. Amount fields are set to a formatted zero rather than empty text,
    ''' so PreracunFinansije and Save start from 0.
    ''' </summary>
    Private Sub ClearFields()
        lblTenderID.Text = ""
        cboProject.SelectedIndex = -1
        txtWBCode.Text = ""
        txtNazivEng.Text = ""
        txtNazivLoc.Text = ""
        cboPartner.SelectedIndex = -1
        cboGrad.SelectedIndex = -1
        txtPrijavljen.Text = ""
        txtPotpisan.Text = ""
        txtZavrsen.Text = ""
        txtArhiviran.Text = ""
        cboKorisnik.SelectedIndex = -1
        txtNapomena.Text = ""
        txtUgovoreno.Text = FormatNumber(0, 2)
        txtAneks.Text = FormatNumber(0, 2)
        txtUkupno.Text = FormatNumber(0, 2)
        LVFinansije.Items.Clear()
        cboUgovorDobavljac.SelectedIndex = -1
        txtNeFakturirano.Text = FormatNumber(0, 2)
        txtNeplaceno.Text = FormatNumber(0, 2)
        txtObaveze.Text = FormatNumber(0, 2)
    End Sub
    ''' <summary>
    ''' Loads the selected contract into the edit fields. lblCode receives the TenderID, which tells
    ''' Save to update rather than insert.
    ''' </summary>
    Private Sub LoadFields()
        ClearFields()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Dim cm As New SqlClient.SqlCommand("SELECT * FROM dbo.tblTenderiKupci WHERE TenderID=@TenderID", AppGetDB)
        cm.CommandType = CommandType.Text
        Dim parID As New SqlClient.SqlParameter("@TenderID", SqlDbType.Int)
        parID.Value = LV.SelectedItems(0).Text
        cm.Parameters.Add(parID)
        Dim dr As SqlClient.SqlDataReader = cm.ExecuteReader
        cm.Dispose()
        Dim I As Integer
        While dr.Read
            lblCode.Text = dr.Item("TenderID")
            lblTenderID.Visible = True
            lblTenderID.Text = dr.Item("TenderID")
            txtWBCode.Text = NullToPrazno(dr.Item("WBCode"))
            txtNazivEng.Text = NullToPrazno(dr.Item("NazivEng"))
            txtNazivLoc.Text = NullToPrazno(dr.Item("NazivLoc"))
            txtPrijavljen.Text = NullToPrazno(dr.Item("Prijavljen"))
            txtPotpisan.Text = NullToPrazno(dr.Item("Potpisan"))
            txtZavrsen.Text = NullToPrazno(dr.Item("Zavrsen"))
            txtArhiviran.Text = NullToPrazno(dr.Item("Arhiviran"))
            txtNapomena.Text = NullToPrazno(dr.Item("Napomena"))

            txtUgovoreno.Text = FormatNumber(NullToNula(dr.Item("Ugovoreno")), 2)
            txtAneks.Text = FormatNumber(NullToNula(dr.Item("Aneks")), 2)
            ' The total is rebuilt from the two formatted texts just written. For example,
            ' 1,000.00 and 200.00 give 1,200.00.
            txtUkupno.Text = FormatNumber(CDbl(txtUgovoreno.Text) + CDbl(txtAneks.Text), 2)

            ' Each combo is matched by ID, and a null foreign key is treated as 0. When no entry
            ' matches, the SelectedIndex of -1 from ClearFields stays in place. The combos must
            ' already be filled, which Load ensures.
            For I = 0 To cboProject.Items.Count - 1
                If cboProject.Items(I).ID = NullToNula(dr.Item("ProjectID")) Then
                    cboProject.SelectedIndex = I
                    Exit For
                End If
            Next
            For I = 0 To cboPartner.Items.Count - 1
                If cboPartner.Items(I).ID = NullToNula(dr.Item("PartnerID")) Then
                    cboPartner.SelectedIndex = I
                    Exit For
                End If
            Next
            For I = 0 To cboGrad.Items.Count - 1
                If cboGrad.Items(I).ID = NullToNula(dr.Item("LocationID")) Then
                    cboGrad.SelectedIndex = I
                    Exit For
                End If
            Next
            For I = 0 To cboKorisnik.Items.Count - 1
                If cboKorisnik.Items(I).ID = NullToNula(dr.Item("UserID")) Then
                    cboKorisnik.SelectedIndex = I
                    Exit For
                End If
            Next
            For I = 0 To cboUgovorDobavljac.Items.Count - 1
                If cboUgovorDobavljac.Items(I).ID = NullToNula(dr.Item("UgovorDobaljacID")) Then
                    cboUgovorDobavljac.SelectedIndex = I
                    Exit For
                End If
            Next
        End While
        dr.Close()
    End Sub
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Delete()
    End Sub
    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub
    ''' <summary>
    ''' In edit mode this cancels: it returns to the list without saving anything. Otherwise it
    ''' closes the form.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If PN.Visible Then
            Lock(False)
        Else
            Sviraj("IZLAZ")
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Setting lblCode to "-1" marks the record as new, so Save calls the insert procedure and
    ''' reads back the generated ID.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ClearFields()
        Lock(True)
        lblCode.Text = "-1"
        PN.SelectedIndex = 0
        cboProject.Focus()
    End Sub
    ''' <summary>
    ''' Saves when the edit area is shown, and prints otherwise.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        If PN.Visible Then
            Save()
        Else
            Print()
        End If
    End Sub
    ''' <summary>
    ''' Double-click, and Enter or Delete below, skip the button visibility rules. Modify and Delete
    ''' check MyReadOnly themselves.
    ''' </summary>
    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Modify()
    End Sub
    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Modify()
        ElseIf e.KeyCode = Keys.Delete Then
            Delete()
        End If
    End Sub
    ''' <summary>
    ''' Derives the summary amounts from the entered amounts and the ledger rows. For example,
    ''' amounts of 1000 and 200 give a total of 1200. With Faktura totalling 700 and Placanje 500,
    ''' NeFakturirano is 500, Neplaceno is 200 and Obaveze is 700.
    ''' </summary>
    Private Sub PreracunFinansije()
        Dim Ugovoreno As Double = 0
        Dim Aneks As Double = 0
        Dim Ukupno As Double = 0
        Dim NeFakturirano As Double = 0
        Dim Neplaceno As Double = 0
        Dim Obaveze As Double = 0
        Dim Potrazuje As Double = 0
        Dim Duguje As Double = 0
        Dim I As Integer

        ' Empty or non-numeric text counts as 0, so CDbl is never given text it cannot convert.
        If txtUgovoreno.Text = "" OrElse Not IsNumeric(txtUgovoreno.Text) Then
            Ugovoreno = 0
        Else
            Ugovoreno = CDbl(txtUgovoreno.Text)
        End If
        If txtAneks.Text = "" OrElse Not IsNumeric(txtAneks.Text) Then
            Aneks = 0
        Else
            Aneks = CDbl(txtAneks.Text)
        End If
        Ukupno = Ugovoreno + Aneks

        For I = 0 To LVFinansije.Items.Count - 1
            If LVFinansije.Items(I).Text <> "-1" Then
                ' Indexes 4 and 5 are the Faktura and Placanje subitems, in the order
                ' PopulateLVFinansije adds them.
                Potrazuje += CDbl(LVFinansije.Items(I).SubItems(4).Text)
                Duguje += CDbl(LVFinansije.Items(I).SubItems(5).Text)
            End If
        Next I

        NeFakturirano = Ukupno - Potrazuje
        Neplaceno = Potrazuje - Duguje
        Obaveze = Ukupno - Duguje

        txtUkupno.Text = FormatNumber(Ukupno, 2)
        txtNeFakturirano.Text = FormatNumber(NeFakturirano, 2)
        txtNeplaceno.Text = FormatNumber(Neplaceno, 2)
        txtObaveze.Text = FormatNumber(Obaveze, 2)
    End Sub
    ''' <summary>
    ''' Refuses to delete while ProvjeraBrisanja returns False for tblGkMaster rows that point to
    ''' this contract through UgovorID. In that case it warns with the table name and stops.
    ''' Otherwise it asks for confirmation through ShowYesNo, whose answer arrives in gYesNo.
    ''' </summary>
    Private Sub Delete()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub
        With LV
            Dim Komanda As String
            Dim s As String = ""
            If ProvjeraBrisanja("dbo.tblGkMaster", "UgovorID", .SelectedItems(0).Text) = False Then s = s & " - tblGkMaster" & vbCrLf

            Dim Poruka As String = ""
            If s <> "" Then
                Poruka = LoadRes(263) & ":" & vbCrLf & s & vbCrLf & LoadRes(264)
                WarningMessage(Poruka)
                Exit Sub
            End If

            ShowYesNo(LoadRes(58), .SelectedItems(0).Text & " " & .SelectedItems(0).SubItems(1).Text, LoadRes(17))
            If gYesNo = enuYesNo.No Then Exit Sub
            Komanda = "DELETE FROM dbo.tblTenderiKupci WHERE TenderID=@TenderID"
            Dim cm As New SqlClient.SqlCommand(Komanda, AppGetDB)
            cm.CommandType = CommandType.Text
            Dim parID As New SqlClient.SqlParameter("@TenderID", SqlDbType.Int)
            parID.Value = .SelectedItems(0).Text
            cm.Parameters.Add(parID)
            cm.ExecuteNonQuery()
            cm.Dispose()
            ' The log reads the selected row before PopulateLV clears the list and moves the
            ' selection to the first row.
            Log("Delete TenderiKupci:" & .SelectedItems(0).Text)
            PopulateLV()
        End With
    End Sub
    ''' <summary>
    ''' LoadFields must run before PopulateLVFinansije and PreracunFinansije. The recalculation
    ''' reads the amount texts and the ledger rows that those two calls fill.
    ''' </summary>
    Private Sub Modify()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub
        ClearFields()
        LoadFields()
        PopulateLVFinansije()
        PreracunFinansije()

        Lock(True)
        PN.SelectedIndex = 0
        cboProject.Focus()
    End Sub
    Private Sub Print()
        MsgBox("Under Construction!")
    End Sub
    ''' <summary>
    ''' Each empty required field adds MM's text to ErrMsg, and any collected text stops the save.
    ''' The partner is reported missing only when both the partner and Potpisan are empty.
    ''' </summary>
    Private Sub Save()
        If MyReadOnly Then Exit Sub
        Dim ErrMsg As String = ""
        If cboProject.Text = "" Then ErrMsg &= MM(lblProject.Text)
        If txtNazivLoc.Text = "" Then ErrMsg &= MM(lblNazivLoc.Text)
        If txtNazivEng.Text = "" Then ErrMsg &= MM(lblNazivEng.Text)
        If txtPrijavljen.Text = "" Then ErrMsg &= MM(lblPrijavljen.Text)
        If txtPotpisan.Text = "" AndAlso cboPartner.Text = "" Then ErrMsg &= MM(lblPartner.Text)
        If cboGrad.Text = "" Then ErrMsg &= MM(lblGrad.Text)
        If cboKorisnik.Text = "" Then ErrMsg &= MM(lblKorisnik.Text)
        If ErrMsg <> "" Then
            MsgBox(MME(ErrMsg))
            Exit Sub
        End If
        Dim IDD As Integer = 0
        Dim Komanda As String
        ' Calls TenderiKupciNew when lblCode is "-1" (set by cmdNew) and TenderiKupciModify
        ' otherwise. Both get the same parameter list.
        If lblCode.Text = "-1" Then
            Komanda = "TenderiKupciNew"
        Else
            Komanda = "TenderiKupciModify"
        End If
        Dim cm As New SqlClient.SqlCommand(Komanda, AppGetDB)
        cm.CommandType = CommandType.StoredProcedure
        Dim par As SqlClient.SqlParameter
        par = New SqlClient.SqlParameter("@TenderID", SqlDbType.Int)
        ' When inserting, @TenderID is an output parameter that returns the new key after
        ' ExecuteNonQuery.
        If lblCode.Text = "-1" Then
            par.Direction = ParameterDirection.Output
        Else
            par.Value = lblCode.Text
        End If
        cm.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
        par.Value = cboProject.SelectedItem.ID
        cm.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@WBCode", SqlDbType.NVarChar, 64)
        par.Value = txtWBCode.Text
        cm.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@NazivEng", SqlDbType.NVarChar, 64)
        par.Value = txtNazivEng.Text
        cm.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@NazivLoc", SqlDbType.NVarChar, 64)
        par.Value = txtNazivLoc.Text
        cm.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
        ' An empty partner, city or user is sent as 0.
        If cboPartner.Text = "" Then
            par.Value = 0
        Else
            par.Value = cboPartner.SelectedItem.ID
        End If
        cm.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@LocationID", SqlDbType.Int)
        If cboGrad.Text = "" Then
            par.Value = 0
        Else
            par.Value = cboGrad.SelectedItem.ID
        End If
        cm.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@Prijavljen", SqlDbType.SmallDateTime)
        ' Date fields are sent as the raw text for SmallDateTime, or Nothing when the text is
        ' empty.
        If Me.txtPrijavljen.Text = "" Then
            par.Value = Nothing
        Else
            par.Value = Me.txtPrijavljen.Text
        End If
        cm.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@Potpisan", SqlDbType.SmallDateTime)
        If Me.txtPotpisan.Text = "" Then
            par.Value = Nothing
        Else
            par.Value = Me.txtPotpisan.Text
        End If
        cm.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@Zavrsen", SqlDbType.SmallDateTime)
        If Me.txtZavrsen.Text = "" Then
            par.Value = Nothing
        Else
            par.Value = Me.txtZavrsen.Text
        End If
        cm.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@Arhiviran", SqlDbType.SmallDateTime)
        If Me.txtArhiviran.Text = "" Then
            par.Value = Nothing
        Else
            par.Value = Me.txtArhiviran.Text
        End If
        cm.Parameters.Add(par)

        par = New SqlClient.SqlParameter("@UserID", SqlDbType.Int)
        If cboKorisnik.Text = "" Then
            par.Value = 0
        Else
            par.Value = cboKorisnik.SelectedItem.ID
        End If
        cm.Parameters.Add(par)

        par = New SqlClient.SqlParameter("@Ugovoreno", SqlDbType.Float)
        If txtUgovoreno.Text = "" Then
            par.Value = 0
        Else
            par.Value = CDbl(txtUgovoreno.Text)
        End If
        cm.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@Aneks", SqlDbType.Float)
        If txtAneks.Text = "" Then
            par.Value = 0
        Else
            par.Value = CDbl(txtAneks.Text)
        End If
        cm.Parameters.Add(par)

        par = New SqlClient.SqlParameter("@Napomena", SqlDbType.NVarChar, 4000)
        par.Value = txtNapomena.Text
        cm.Parameters.Add(par)

        par = New SqlClient.SqlParameter("@UgovorDobaljacID", SqlDbType.Int)
        If cboUgovorDobavljac.Text = "" Then
            par.Value = 0
        Else
            par.Value = cboUgovorDobavljac.SelectedItem.ID
        End If
        cm.Parameters.Add(par)

        cm.ExecuteNonQuery()
        If lblCode.Text = "-1" Then
            ' IDD holds the saved row's key, which the loop below uses to reselect the row once
            ' the list is reloaded.
            IDD = cm.Parameters("@TenderID").Value
        Else
            IDD = CInt(lblCode.Text)
        End If
        cm.Dispose()
        ' For a new record, lblCode still reads "-1" at this point.
        Log("Save Contract Customer:" & lblCode.Text & "-" & txtNazivLoc.Text)
        PopulateLV()
        For I As Integer = 0 To LV.Items.Count - 1
            If LV.Items(I).Text = IDD Then
                LV.Items(I).Selected = True
                LV.Items(I).Focused = True
                LV.Items(I).EnsureVisible()
                Exit For
            End If
        Next
        Sviraj("STAVKA")
        Lock(False) 'poziva se nakon Sviraja ili na Sviraj puca
    End Sub
    ''' <summary>
    ''' Leaving either amount field refreshes the derived totals straight away.
    ''' </summary>
    Private Sub txtUgovoreno_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUgovoreno.Leave
        PreracunFinansije()
    End Sub
    Private Sub txtAneks_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAneks.Leave
        PreracunFinansije()
    End Sub
    ''' <summary>
    ''' Does nothing when no supplier contract is chosen. Otherwise it closes any open
    ''' TenderSingleForm and ignores any error from that. It then reopens the form, owned by this
    ''' one, for the chosen TenderID with "GKSingle" passed to SetPosiljalac.
    ''' </summary>
    Private Sub lblUgovorDobavljac_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblUgovorDobavljac.LinkClicked
        If cboUgovorDobavljac.Text = "" Then Exit Sub
        Try
            TenderSingleForm.Close()
        Catch ex As Exception
        End Try
        TenderSingleForm.Owner = Me
        TenderSingleForm.SetID(cboUgovorDobavljac.SelectedItem.ID)
        TenderSingleForm.SetPosiljalac("GKSingle")
        TenderSingleForm.Show()
        TenderSingleForm.BringToFront()
    End Sub
End Class
