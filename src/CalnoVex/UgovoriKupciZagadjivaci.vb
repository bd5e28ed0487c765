Imports System.Data.SqlClient

''' <summary>
''' Contracts with polluters (tblTenderiKupci with VRSTA 0): the decisions on the fee for emissions,
''' by method (Ispusti, Asfaltne baze, Površinske emisije), with their number, date, status and amount.
''' Callers that open one contract set GmyID (its TenderID) before Show; the form then opens that
''' contract for editing, or only selects it for a read-only user.
''' </summary>
Public Class UgovoriKupciZagadjivaci

    Friend GmyID As Integer = 0
    Private MyReadOnly As Boolean = False
    ''' <summary>
    ''' PopulateLV returns at once while this is True, so the SelectedIndexChanged that
    ''' PopulateCBOFilter raises when it sets index 0 does not query the list mid-load. Load clears
    ''' it and then fills the list once.
    ''' </summary>
    Private MyLoading As Boolean = True
    ''' <summary>
    ''' Created in Load only after the first PopulateLV. That first fill therefore reattaches
    ''' Nothing at its end, and later fills reattach this sorter.
    ''' </summary>
    Private lvwColumnSorter As ListViewColumnSorter

    Private Sub UgovoriKupciZagadjivaci_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combos are filled before any LoadFields call because Izaberi can only select items
        ' that already exist. UserRights runs before Lock so that Lock sees MyReadOnly.
        MyLoading = True
        Resursi()
        UserRights()
        PopulateCBOFilter()
        PopulateCBOProject()
        PopulateCBOPartner()
        PopulateCBOGrad()
        PopulateCBOKorisnik()
        ' These items are plain strings without an ID, so Izaberi cannot be used here. The method
        ' is set and saved through cboZNacin.Text as the Z_NACIN column.
        PopulateCBOTekst(cboZNacin, New String() {"Ispusti", "Asfaltne baze", "Površinske emisije"})
        MyLoading = False
        Lock(False)
        PopulateLV()
        lvwColumnSorter = New ListViewColumnSorter
        LV.ListViewItemSorter = lvwColumnSorter

        ' The list row is matched by comparing the first-column text with CStr(GmyID). LoadFields
        ' reads the contract by ID itself, so the editor still opens when no row of the list
        ' matches.
        If GmyID <> 0 Then
            For I As Integer = 0 To LV.Items.Count - 1
                If LV.Items(I).Text = CStr(GmyID) Then
                    LV.Items(I).Selected = True
                    LV.Items(I).Focused = True
                    LV.Items(I).EnsureVisible()
                    Exit For
                End If
            Next
            If Not MyReadOnly Then
                LoadFields(GmyID)
                Lock(True)
            End If
        End If
    End Sub

    Private Sub Resursi()
        Me.Text = "Ugovori - Zagađivači"
        Me.CancelButton = cmdExit
        cmdNew.Text = LoadRes(41, 0)
        cmdModify.Text = LoadRes(42, 0)
        cmdDelete.Text = LoadRes(43, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)

        ' The nine headers label the columns in the order PopulateLV adds them: ID, project,
        ' WBCode shown as year, decision number, local name, partner, city, status and amount.
        ColumnHeader1.Text = LoadRes(118, -1)
        ColumnHeader2.Text = LoadRes(53, -1)
        ColumnHeader3.Text = "Godina"
        ColumnHeader4.Text = "Broj rješenja"
        ColumnHeader5.Text = LoadRes(71, -1)
        ColumnHeader6.Text = LoadRes(86, -1)
        ColumnHeader7.Text = LoadRes(73, -1)
        ColumnHeader8.Text = "Status"
        ColumnHeader9.Text = LoadRes(295, -1)

        lblFilter.Text = LoadRes(53, -1) & ":"
        lblProject.Text = LoadRes(53, -1) & ":"
        ' WBCode is labelled as the year, and ClearFields fills it with the current year for a new
        ' contract.
        lblWBCode.Text = "Godina:"
        lblNazivLoc.Text = LoadRes(71, -1) & " (Local):"
        lblNazivEng.Text = LoadRes(71, -1) & " (English):"
        lblPartner.Text = LoadRes(86, -1) & ":"
        lblGrad.Text = LoadRes(73, -1) & ":"
        lblKorisnik.Text = LoadRes(205, -1) & ":"
        lblPrijavljen.Text = LoadRes(162, -1) & ":"
        lblZBroj.Text = "Broj rješenja:"
        lblZDatum.Text = "Datum rješenja:"
        lblZStatus.Text = "Status:"
        lblZIznos.Text = LoadRes(295, -1) & " " & MojaFirma.Currency & ":"
        lblNapomena.Text = LoadRes(167, -1) & ":"
        lblZNacin.Text = "Metoda:"
    End Sub

    Private Sub UserRights()
        ' Only Read_Only access hides the buttons and sets MyReadOnly. Any other access level
        ' leaves the form editable.
        If GetBRITENEXRight(BRITENEXRight.BRITENEX_Zagadjivaci) = BRITENEXAccess.Read_Only Then
            cmdNew.Visible = False
            cmdModify.Visible = False
            cmdDelete.Visible = False
            MyReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' True shows the contract's fields and turns Print into Save and Exit into Cancel; False goes
    ''' back to the list.
    ''' </summary>
    Private Sub Lock(ByVal Ulaz As Boolean)
        ' PN.Visible is the form's mode flag. cmdPrint_Click and cmdExit_Click test it to choose
        ' Save or print, and Cancel or close.
        PN.Visible = Ulaz
        LV.Visible = Not Ulaz
        cboFilter.Enabled = Not Ulaz
        ' The edit buttons reappear on the list only for users who are not read-only, so
        ' Lock(False) never re-exposes them after UserRights hid them.
        cmdNew.Visible = Not Ulaz And Not MyReadOnly
        cmdModify.Visible = Not Ulaz And Not MyReadOnly
        cmdDelete.Visible = Not Ulaz And Not MyReadOnly
        If Ulaz Then
            cmdPrint.Text = LoadRes(55, 0)
            cmdExit.Text = LoadRes(45, 0)
        Else
            cmdPrint.Text = LoadRes(44, 0)
            cmdExit.Text = LoadRes(22, 0)
        End If
    End Sub

    Friend Sub PopulateLV()
        If MyLoading Then Exit Sub
        Cursor.Current = Cursors.WaitCursor
        LV.BeginUpdate()
        LV.Items.Clear()
        ' The sorter is detached so that adding rows does not re-sort on each Add. It is put back
        ' once the fill is done.
        LV.ListViewItemSorter = Nothing

        Dim SQL As String
        SQL = "SELECT dbo.tblTenderiKupci.TenderID, dbo.tblProjects.ProjectShortName, dbo.tblTenderiKupci.WBCode, dbo.tblTenderiKupci.Z_BROJ, "
        SQL &= " dbo.tblTenderiKupci.NazivLoc, dbo.tblPartners.PartnerName, dbo.tblGradovi.GradNaziv, dbo.tblTenderiKupci.Z_STATUS, dbo.tblTenderiKupci.Z_KM_UKUPNO "
        SQL &= " FROM dbo.tblTenderiKupci INNER JOIN "
        ' The INNER JOIN drops contracts whose ProjectID has no project row. The LEFT joins keep
        ' rows with no city or partner and show those columns blank.
        SQL &= " dbo.tblProjects ON dbo.tblTenderiKupci.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN "
        SQL &= " dbo.tblGradovi ON dbo.tblTenderiKupci.LocationID = dbo.tblGradovi.GradID LEFT OUTER JOIN "
        SQL &= " dbo.tblPartners ON dbo.tblTenderiKupci.PartnerID = dbo.tblPartners.PartnerID "
        ' A null VRSTA counts as 0, so such rows are listed with the polluter contracts.
        SQL &= " WHERE ISNULL(dbo.tblTenderiKupci.VRSTA,0) = 0 "
        ' ProjectID is compared as text with LIKE. "%" matches every project, and an ID such as
        ' "12" has no wildcard, so it matches only ProjectID 12.
        SQL &= " AND (CAST(dbo.tblTenderiKupci.ProjectID AS nvarchar) LIKE @Project) "
        SQL &= " ORDER BY dbo.tblTenderiKupci.TenderID "
        Dim cm As New SqlCommand(SQL, AppGetDB)
        cm.CommandType = CommandType.Text
        ' Index 0 is the blank "%" entry from PopulateCBOFilter, and -1 means nothing is selected.
        ' Both list all projects.
        If cboFilter.SelectedIndex <= 0 Then
            cm.Parameters.Add("@Project", SqlDbType.NVarChar, 64).Value = "%"
        Else
            cm.Parameters.Add("@Project", SqlDbType.NVarChar, 64).Value = CStr(cboFilter.SelectedItem.ID)
        End If
        Dim dr As SqlDataReader = cm.ExecuteReader
        cm.Dispose()
        While dr.Read
            Dim i As New ListViewItem
            ' The first column holds TenderID as text. Load, Save, Modify and Delete find or
            ' convert the record from this text.
            i.Text = dr.Item("TenderID")
            i.SubItems.Add(NullToPrazno(dr.Item("ProjectShortName")))
            i.SubItems.Add(NullToPrazno(dr.Item("WBCode")))
            i.SubItems.Add(NullToPrazno(dr.Item("Z_BROJ")))
            i.SubItems.Add(NullToPrazno(dr.Item("NazivLoc")))
            i.SubItems.Add(NullToPrazno(dr.Item("PartnerName")))
            i.SubItems.Add(NullToPrazno(dr.Item("GradNaziv")))
            i.SubItems.Add(NullToPrazno(dr.Item("Z_STATUS")))
            ' Only the amount subitem gets the "Broj" Tag. LV_ColumnClick reads the first row's
            ' Tag to set the sorter type, so the other columns pass an empty type.
            i.SubItems.Add(FormatNumber(NullToNula(dr.Item("Z_KM_UKUPNO")), 2)).Tag = "Broj"
            LV.Items.Add(i)
        End While
        dr.Close()
        ' The first row is selected so that Modify, Delete and Enter have a target right after a
        ' refresh. Save then also selects the row it saved.
        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
        LV.EndUpdate()
        LV.ListViewItemSorter = lvwColumnSorter
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub PopulateCBOFilter()
        cboFilter.Items.Clear()
        Dim cb As New clsComboHolder
        ' The "%" ID on the blank first entry becomes the LIKE pattern that matches every project
        ' in PopulateLV.
        cb.ID = "%"
        cb.Naziv = ""
        cboFilter.Items.Add(cb)
        Dim cm As New SqlCommand("SELECT * FROM dbo.tblProjects ORDER BY ProjectShortName", AppGetDB)
        cm.CommandType = CommandType.Text
        Dim dr As SqlDataReader = cm.ExecuteReader
        cm.Dispose()
        While dr.Read
            cb = New clsComboHolder
            cb.ID = dr.Item("ProjectID")
            cb.Naziv = NullToPrazno(dr.Item("ProjectShortName"))
            cboFilter.Items.Add(cb)
        End While
        dr.Close()
        cboFilter.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Unlike cboFilter, this list has no blank entry. Save refuses to write a contract without a
    ''' project.
    ''' </summary>
    Private Sub PopulateCBOProject()
        cboProject.Items.Clear()
        Dim cm As New SqlCommand("SELECT * FROM dbo.tblProjects ORDER BY ProjectShortName", AppGetDB)
        cm.CommandType = CommandType.Text
        Dim dr As SqlDataReader = cm.ExecuteReader
        cm.Dispose()
        While dr.Read
            Dim cb As New clsComboHolder
            cb.ID = dr.Item("ProjectID")
            cb.Naziv = NullToPrazno(dr.Item("ProjectShortName"))
            cboProject.Items.Add(cb)
        End While
        dr.Close()
    End Sub

    Private Sub PopulateCBOPartner()
        cboPartner.Items.Clear()
        Dim cm As New SqlCommand("SELECT * FROM dbo.tblPartners ORDER BY PartnerName", AppGetDB)
        cm.CommandType = CommandType.Text
        Dim dr As SqlDataReader = cm.ExecuteReader
        cm.Dispose()
        While dr.Read
            Dim cb As New clsComboHolder
            cb.ID = dr.Item("PartnerID")
            cb.Naziv = NullToPrazno(dr.Item("PartnerName"))
            cboPartner.Items.Add(cb)
        End While
        dr.Close()
    End Sub

    Private Sub PopulateCBOGrad()
        cboGrad.Items.Clear()
        Dim cm As New SqlCommand("SELECT * FROM dbo.tblGradovi ORDER BY GradNaziv", AppGetDB)
        cm.CommandType = CommandType.Text
        Dim dr As SqlDataReader = cm.ExecuteReader
        cm.Dispose()
        While dr.Read
            Dim cb As New clsComboHolder
            cb.ID = dr.Item("GradID")
            cb.Naziv = NullToPrazno(dr.Item("GradNaziv"))
            cboGrad.Items.Add(cb)
        End While
        dr.Close()
    End Sub

    Private Sub PopulateCBOKorisnik()
        cboKorisnik.Items.Clear()
        Dim cm As New SqlCommand("SELECT * FROM dbo.tblUsers ORDER BY UserName", AppGetDB)
        cm.CommandType = CommandType.Text
        Dim dr As SqlDataReader = cm.ExecuteReader
        cm.Dispose()
        While dr.Read
            Dim cb As New clsComboHolder
            cb.ID = dr.Item("UserID")
            cb.Naziv = NullToPrazno(dr.Item("UserName"))
            cboKorisnik.Items.Add(cb)
        End While
        dr.Close()
    End Sub

    Private Sub PopulateCBOTekst(ByVal CBO As ELComboVS8, ByVal Tekstovi() As String)
        CBO.Items.Clear()
        For Each Naziv As String In Tekstovi
            CBO.Items.Add(Naziv)
        Next
    End Sub

    ''' <summary>
    ''' The selection is cleared first, so an ID with no match leaves nothing selected. IDs are
    ''' compared as strings, e.g. a stored 7 selects the item whose ID is "7". Use it only on combos
    ''' whose items carry an ID.
    ''' </summary>
    Private Sub Izaberi(ByVal CBO As ELComboVS8, ByVal ID As Object)
        CBO.SelectedIndex = -1
        For I As Integer = 0 To CBO.Items.Count - 1
            If CStr(CBO.Items(I).ID) = CStr(ID) Then
                CBO.SelectedIndex = I
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' A DBNull date becomes empty text. Any other value is shown as a short date in the current
    ''' culture.
    ''' </summary>
    Private Function DatumText(ByVal Ulaz As Object) As String
        If IsDBNull(Ulaz) Then Return ""
        Return FormatDateTime(Ulaz, DateFormat.ShortDate)
    End Function

    ''' <summary>
    ''' Empty text is written as SQL NULL. Other text goes through CDate, which throws on text it
    ''' cannot read as a date.
    ''' </summary>
    Private Function DatumParam(ByVal Ulaz As String) As Object
        If Ulaz = "" Then Return DBNull.Value
        Return CDate(Ulaz)
    End Function

    Private Sub ClearFields()
        ' "-1" marks a new contract, and Save takes its INSERT branch while lblCode holds it.
        lblCode.Text = "-1"
        cboProject.SelectedIndex = -1
        txtWBCode.Text = CStr(Year(Now))
        txtNazivLoc.Text = ""
        txtNazivEng.Text = ""
        cboPartner.SelectedIndex = -1
        cboGrad.SelectedIndex = -1
        ' A new contract defaults to the logged-in user, today's date and an amount of zero.
        Izaberi(cboKorisnik, CurrentUser.UserID)
        txtPrijavljen.Text = FormatDateTime(Now, DateFormat.ShortDate)
        txtZBroj.Text = ""
        txtZDatum.Text = ""
        txtZStatus.Text = ""
        txtZIznos.Text = FormatNumber(0, 2)
        txtNapomena.Text = ""
        cboZNacin.Text = ""
    End Sub

    Private Sub LoadFields(ByVal TenderID As Integer)
        ' Clearing first means a TenderID with no row leaves new-record defaults with lblCode
        ' "-1", so a later Save inserts a new contract.
        ClearFields()
        Dim cm As New SqlCommand("SELECT * FROM dbo.tblTenderiKupci WHERE TenderID=@TenderID", AppGetDB)
        cm.CommandType = CommandType.Text
        cm.Parameters.Add("@TenderID", SqlDbType.Int).Value = TenderID
        Dim dr As SqlDataReader = cm.ExecuteReader
        cm.Dispose()
        ' TenderID filters to at most one row. Each column is copied into its control, and null
        ' dates and texts become empty.
        While dr.Read
            lblCode.Text = dr.Item("TenderID")
            Izaberi(cboProject, NullToNula(dr.Item("ProjectID")))
            txtWBCode.Text = NullToPrazno(dr.Item("WBCode"))
            txtNazivLoc.Text = NullToPrazno(dr.Item("NazivLoc"))
            txtNazivEng.Text = NullToPrazno(dr.Item("NazivEng"))
            Izaberi(cboPartner, NullToNula(dr.Item("PartnerID")))
            Izaberi(cboGrad, NullToNula(dr.Item("LocationID")))
            Izaberi(cboKorisnik, NullToNula(dr.Item("UserID")))
            txtPrijavljen.Text = DatumText(dr.Item("Prijavljen"))
            txtZBroj.Text = NullToPrazno(dr.Item("Z_BROJ"))
            txtZDatum.Text = DatumText(dr.Item("Z_DATUM"))
            txtZStatus.Text = NullToPrazno(dr.Item("Z_STATUS"))
            txtZIznos.Text = FormatNumber(NullToNula(dr.Item("Z_KM_UKUPNO")), 2)
            txtNapomena.Text = NullToPrazno(dr.Item("Napomena"))
            cboZNacin.Text = NullToPrazno(dr.Item("Z_NACIN"))
        End While
        dr.Close()
    End Sub

    Private Sub Save()
        If MyReadOnly Then Exit Sub
        Dim ErrMsg As String = ""
        ' Every missing required field is added to one message so that the user sees them all at
        ' once. Nothing is written until all four are filled.
        If cboProject.Text = "" Then ErrMsg &= MM(lblProject.Text)
        If txtNazivLoc.Text = "" Then ErrMsg &= MM(lblNazivLoc.Text)
        If cboPartner.Text = "" Then ErrMsg &= MM(lblPartner.Text)
        If cboKorisnik.Text = "" Then ErrMsg &= MM(lblKorisnik.Text)
        If ErrMsg <> "" Then
            MsgBox(MME(ErrMsg))
            Exit Sub
        End If
        ' An emptied amount becomes zero so that the CDec conversion below has a number to read.
        If txtZIznos.Text = "" Then txtZIznos.Text = FormatNumber(0, 2)

        Dim SQL As String
        ' A new contract is inserted with VRSTA 0 so it appears in this form's list. The UPDATE
        ' branch leaves VRSTA as it is.
        If lblCode.Text = "-1" Then
            SQL = "INSERT INTO dbo.tblTenderiKupci (VRSTA, ProjectID, WBCode, NazivLoc, NazivEng, PartnerID, LocationID, UserID, "
            SQL &= " Prijavljen, Z_BROJ, Z_DATUM, Z_STATUS, Z_KM_UKUPNO, Napomena, Z_NACIN) "
            SQL &= " VALUES (0, @ProjectID, @WBCode, @NazivLoc, @NazivEng, @PartnerID, @LocationID, @UserID, "
            SQL &= " @Prijavljen, @Z_BROJ, @Z_DATUM, @Z_STATUS, @Z_KM_UKUPNO, @Napomena, @Z_NACIN) "
            ' The same batch assigns the new identity to the output parameter @TenderID, which is
            ' read back after execution.
            SQL &= " SELECT @TenderID=@@IDENTITY "
        Else
            SQL = "UPDATE dbo.tblTenderiKupci SET ProjectID=@ProjectID, WBCode=@WBCode, NazivLoc=@NazivLoc, NazivEng=@NazivEng, "
            SQL &= " PartnerID=@PartnerID, LocationID=@LocationID, UserID=@UserID, Prijavljen=@Prijavljen, Z_BROJ=@Z_BROJ, "
            SQL &= " Z_DATUM=@Z_DATUM, Z_STATUS=@Z_STATUS, Z_KM_UKUPNO=@Z_KM_UKUPNO, Napomena=@Napomena, Z_NACIN=@Z_NACIN "
            SQL &= " WHERE TenderID=@TenderID "
        End If
        Dim cm As New SqlCommand(SQL, AppGetDB)
        cm.CommandType = CommandType.Text
        ' The one @TenderID parameter is an output on insert and carries the existing ID as input
        ' on update.
        Dim par As New SqlParameter("@TenderID", SqlDbType.Int)
        If lblCode.Text = "-1" Then
            par.Direction = ParameterDirection.Output
        Else
            par.Value = CInt(lblCode.Text)
        End If
        cm.Parameters.Add(par)
        cm.Parameters.Add("@ProjectID", SqlDbType.Int).Value = cboProject.SelectedItem.ID
        cm.Parameters.Add("@WBCode", SqlDbType.NVarChar, 64).Value = txtWBCode.Text
        cm.Parameters.Add("@NazivLoc", SqlDbType.NVarChar, 64).Value = txtNazivLoc.Text
        cm.Parameters.Add("@NazivEng", SqlDbType.NVarChar, 64).Value = txtNazivEng.Text
        cm.Parameters.Add("@PartnerID", SqlDbType.Int).Value = cboPartner.SelectedItem.ID
        ' With no city chosen, LocationID is stored as 0. LoadFields then passes 0 to Izaberi,
        ' which selects only an item whose ID is "0".
        If cboGrad.Text = "" Then
            cm.Parameters.Add("@LocationID", SqlDbType.Int).Value = 0
        Else
            cm.Parameters.Add("@LocationID", SqlDbType.Int).Value = cboGrad.SelectedItem.ID
        End If
        cm.Parameters.Add("@UserID", SqlDbType.Int).Value = cboKorisnik.SelectedItem.ID
        cm.Parameters.Add("@Prijavljen", SqlDbType.SmallDateTime).Value = DatumParam(txtPrijavljen.Text)
        cm.Parameters.Add("@Z_BROJ", SqlDbType.NVarChar, 255).Value = txtZBroj.Text
        cm.Parameters.Add("@Z_DATUM", SqlDbType.SmallDateTime).Value = DatumParam(txtZDatum.Text)
        cm.Parameters.Add("@Z_STATUS", SqlDbType.NVarChar, 255).Value = txtZStatus.Text
        ' CDec reads the text back in the current culture, so the two-decimal text FormatNumber
        ' wrote is turned back into its value.
        cm.Parameters.Add("@Z_KM_UKUPNO", SqlDbType.Decimal).Value = CDec(txtZIznos.Text)
        cm.Parameters.Add("@Napomena", SqlDbType.NVarChar, 4000).Value = txtNapomena.Text
        cm.Parameters.Add("@Z_NACIN", SqlDbType.NVarChar, 255).Value = cboZNacin.Text
        ' On a database error the exception text is shown and the editor stays open with the
        ' entered values. Nothing is logged and the list is not refreshed.
        Try
            cm.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.ToString)
            Exit Sub
        End Try
        Dim IDD As Integer
        ' A new contract takes its ID from the output parameter, and an edited one keeps the ID in
        ' lblCode. Both are used for the log and for reselecting the row.
        If lblCode.Text = "-1" Then
            IDD = cm.Parameters("@TenderID").Value
        Else
            IDD = CInt(lblCode.Text)
        End If
        cm.Dispose()
        Log("Save Zagadjivaci:" & IDD & "-" & txtNazivLoc.Text)

        ' The list is reloaded and the saved row is looked up by ID. If the current filter hides
        ' it, no row matches and the selection PopulateLV made stays.
        PopulateLV()
        For I As Integer = 0 To LV.Items.Count - 1
            If LV.Items(I).Text = CStr(IDD) Then
                LV.Items(I).Selected = True
                LV.Items(I).Focused = True
                LV.Items(I).EnsureVisible()
                Exit For
            End If
        Next
        Sviraj("STAVKA")
        Lock(False)
    End Sub

    ''' <summary>
    ''' Deletion is refused while ledger rows point to the contract; otherwise the user confirms.
    ''' </summary>
    Private Sub Delete()
        ' Only the first selected row is checked and deleted, even when several are selected.
        If LV.SelectedItems.Count = 0 Or MyReadOnly Then Exit Sub
        Dim s As String = ""
        ' s collects the names of the tables whose rows block deletion. Here only tblGkMaster is
        ' checked, against UgovorID equal to the selected TenderID.
        If ProvjeraBrisanja("dbo.tblGkMaster", "UgovorID", LV.SelectedItems(0).Text) = False Then s = s & " - tblGkMaster" & vbCrLf
        If s <> "" Then
            WarningMessage(LoadRes(263) & ":" & vbCrLf & s & vbCrLf & LoadRes(264))
            Exit Sub
        End If
        ' The prompt shows the TenderID and the local name from subitem 4. A gYesNo of 0 means the
        ' user declined.
        ShowYesNo(LoadRes(58), LV.SelectedItems(0).Text & " " & LV.SelectedItems(0).SubItems(4).Text, LoadRes(17))
        If gYesNo = 0 Then Exit Sub
        Dim cm As New SqlCommand("DELETE FROM dbo.tblTenderiKupci WHERE TenderID=@TenderID", AppGetDB)
        cm.CommandType = CommandType.Text
        cm.Parameters.Add("@TenderID", SqlDbType.Int).Value = CInt(LV.SelectedItems(0).Text)
        cm.ExecuteNonQuery()
        cm.Dispose()
        ' The log reads the ID from the selection before PopulateLV clears and refills the list.
        Log("Delete Zagadjivaci:" & LV.SelectedItems(0).Text)
        PopulateLV()
    End Sub

    Private Sub Printaj()
        Dim MyReport As rptx_LVPrint
        Dim printTool As DevExpress.XtraReports.UI.ReportPrintTool

        ' The report is built from the form title and the list control itself, so it follows the
        ' rows, filter and sort the list currently shows.
        MyReport = New rptx_LVPrint(Me.Text, LV)
        printTool = New DevExpress.XtraReports.UI.ReportPrintTool(MyReport, False)
        printTool.ShowRibbonPreview()
    End Sub

    ''' <summary>
    ''' Modify loads the fields before switching to the editor, while cmdNew clears them first.
    ''' Read-only users and an empty selection are ignored.
    ''' </summary>
    Private Sub Modify()
        If LV.SelectedItems.Count = 0 Or MyReadOnly Then Exit Sub
        LoadFields(CInt(LV.SelectedItems(0).Text))
        Lock(True)
        cboProject.Focus()
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        If MyReadOnly Then Exit Sub
        ClearFields()
        Lock(True)
        cboProject.Focus()
    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Delete()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' In the editor the same button saves, and on the list it prints.
        If PN.Visible Then
            Save()
        Else
            Printaj()
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' In edit mode, Exit acts as Cancel and returns to the list without saving.
        If PN.Visible Then
            Lock(False)
        Else
            Sviraj("IZLAZ")
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The list is reloaded for the chosen project. During Load the reload is skipped because of
    ''' MyLoading.
    ''' </summary>
    Private Sub cboFilter_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFilter.SelectedIndexChanged
        PopulateLV()
    End Sub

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

    Private Sub LV_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LV.ColumnClick
        ' The ID column has no Tag, so it is given the same "Broj" type the amount column carries.
        ' The other columns take their type from the first row's Tag, and an empty list keeps the
        ' previous type.
        If e.Column = 0 Then
            lvwColumnSorter.SetType = "Broj"
        ElseIf LV.Items.Count > 0 Then
            lvwColumnSorter.SetType = CStr(LV.Items(0).SubItems(e.Column).Tag)
        End If
        ' Clicking the sorted column again reverses the order. A new column starts ascending.
        If e.Column = lvwColumnSorter.SortColumn Then
            If (lvwColumnSorter.Order = Windows.Forms.SortOrder.Descending) Then
                lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending
            Else
                lvwColumnSorter.Order = Windows.Forms.SortOrder.Descending
            End If
        Else
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending
        End If
        LV.Sort()
    End Sub

End Class
