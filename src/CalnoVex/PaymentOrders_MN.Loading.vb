' Fills the payment-order form when it loads. Captions come from LoadRes, the user's rights may
' hide the edit buttons, and lists and combo boxes are filled from the database through AppGetDB.
' The three list views form a chain: LB holds the projects returned for the current user, LVZag
' holds the headers of the project selected in LB, and LVSta holds the lines of the header
' selected in LVZag. Each list method selects its first row so the next one in the chain finds a
' selection, which is why the load order matters. The combo boxes are filled independently, each
' from its own query, with clsComboHolder items that carry an ID and a display Naziv.
Imports System.Data.SqlClient

Partial Public Class PaymentOrders_MN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' PopulateLB, PopulateLVZag and PopulateLVSta must stay in this order, since each reads the
    ''' first-row selection made by the one before; reordering them would leave the later lists
    ''' empty at load.
    ''' </summary>
    Private Sub PaymentOrders_MN_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Resursi()
        UserRights()
        PopulateLB()
        PopulateLVZag()
        PopulateLVSta()
        PopulateCBOProject()
        PopulateCBOPartner()
        PopulateCBOUser()
        PopulateCBOIzvor()
        PopulateCBOVN()

    End Sub

    Private Sub Resursi()

        Me.Text = LoadRes(197, -1)

        'osnovne
        Me.CancelButton = Me.cmdExit
        ' The line above makes the Esc key act as a click on cmdExit; the new and modify buttons
        ' of both lists share resources 41 and 42.
        Me.cmdNewZag.Text = LoadRes(41, 0)
        Me.cmdModifyZag.Text = LoadRes(42, 0)
        Me.cmdNewSta.Text = LoadRes(41, 0)
        Me.cmdModifySta.Text = LoadRes(42, 0)
        Me.cmdPrint.Text = LoadRes(44, 0)
        Me.cmdExit.Text = LoadRes(22, 0)
        Me.cmdPost.Text = LoadRes(129, 0)

        Me.ColumnHeader1.Text = "ID"
        Me.ColumnHeader2.Text = LoadRes(53, -1)
        Me.ColumnHeader3.Text = LoadRes(113, -1)
        Me.ColumnHeader4.Text = LoadRes(115, -1)
        Me.ColumnHeader5.Text = LoadRes(147, -1)
        Me.ColumnHeader6.Text = LoadRes(621, -1)
        Me.ColumnHeader7.Text = "Ref.No."
        Me.ColumnHeader14.Text = LoadRes(108, -1)

        Me.ColumnHeader8.Text = ""
        Me.ColumnHeader9.Text = LoadRes(147, -1)
        Me.ColumnHeader10.Text = LoadRes(295, -1)
        Me.ColumnHeader11.Text = LoadRes(216, -1)
        Me.ColumnHeader12.Text = "Direct Commitment"
        Me.ColumnHeader13.Text = LoadRes(659, -1)

        Me.lblBroj.Text = LoadRes(113, -1) & ":"
        Me.lblDatum.Text = LoadRes(115, -1) & ":"
        Me.lblTestKey.Text = "Ref.No.:"
        Me.lblPartner.Text = LoadRes(312, -1) & ":"
        Me.lblProject.Text = LoadRes(53, -1) & ":"
        Me.lblUgovor.Text = LoadRes(98, -1) & ":"
        Me.lblPripremio.Text = LoadRes(643, -1) & ":"
        Me.lblOvjerio.Text = LoadRes(644, -1) & ":"
        Me.lblDetalji.Text = LoadRes(621, -1) & ":"
        Me.lblIssued.Text = LoadRes(327, -1) & ":"
        Me.lblSigned.Text = LoadRes(164, -1) & ":"
        Me.lblPaid.Text = LoadRes(175, -1) & ":"
        ' The lbn labels start with empty text, while the lbl labels get a caption followed by a
        ' colon.
        Me.lbnUgovor.Text = ""

        Me.lblVN.Text = LoadRes(83, -1) & ":"
        Me.lblIzvor1.Text = LoadRes(655, -1) & ":"
        Me.lblIzvor2.Text = LoadRes(656, -1) & ":"
        Me.lblDok.Text = LoadRes(657, -1) & ":"
        Me.lblDatDok.Text = LoadRes(658, -1) & ":"
        Me.lblPartnerSta.Text = LoadRes(312, -1) & ":"
        Me.lblUkupno.Text = LoadRes(295, -1) & ":"
        Me.lblKonto.Text = LoadRes(672, -1) & ":"
        Me.lblProtu.Text = LoadRes(216, -1) & ":"
        Me.cbDC.Text = "Direct Commitment"
        Me.lblKontoTroska.Text = LoadRes(659, -1) & ":"
        Me.lblTrosak.Text = LoadRes(95, -1) & ":"
        Me.lblAktivnost.Text = LoadRes(96, -1) & ":"

        Me.lbnKonto.Text = ""
        Me.lbnProtu.Text = ""
        Me.lbnKontoTroska.Text = ""
        Me.lbnTrosak.Text = ""
        Me.lbnAktivnost.Text = ""

        ' Labels are taken out of the tab order so keyboard focus skips them.
        lblUgovor.TabStop = False
        lbnUgovor.TabStop = False
        lblKonto.TabStop = False
        lblProtu.TabStop = False
        lblKontoTroska.TabStop = False
        lblDok.TabStop = False
        lblTrosak.TabStop = False
        lblAktivnost.TabStop = False

    End Sub

    Private Sub UserRights()
        'user u toplevelu ne moze mjenjati nista
        If CurrentUser.TL = 1 Then
            MyReadonly = True
            Me.cmdNewZag.Visible = False
            Me.cmdModifyZag.Visible = False
            Me.cmdNewSta.Visible = False
            Me.cmdModifySta.Visible = False
        End If
    End Sub

    Private Sub PopulateLB()

        Dim cmb As SqlCommand
        Dim prm As SqlParameter
        Dim dr As SqlDataReader
        Dim lvItem As ListViewItem

        ' ProjectsFilter gets the current user's ID, so LB holds only the rows that procedure
        ' returns for that user: ProjectID as the item text and ProjectShortName as its subitem.
        cmb = New SqlCommand("ProjectsFilter", AppGetDB)
        With cmb
            .CommandType = CommandType.StoredProcedure

            prm = New SqlParameter("@UserID", SqlDbType.Int)
            prm.Value = CurrentUser.UserID
            .Parameters.Add(prm)

            dr = .ExecuteReader
            .Dispose()

        End With

        LB.Items.Clear()

        Do While dr.Read

            lvItem = New ListViewItem
            lvItem.Text = dr("ProjectID")
            lvItem.SubItems.Add(NullToPrazno(dr("ProjectShortName")))

            LB.Items.Add(lvItem)

        Loop
        dr.Close()

        ' Selecting the first project is what lets PopulateLVZag find a selection during load;
        ' with no projects LB stays unselected and both later lists are cleared.
        If LB.Items.Count > 0 Then LB.Items.Item(0).Selected = True

    End Sub

    Private Sub PopulateLVZag()

        Dim cmb As SqlCommand
        Dim prm As SqlParameter
        Dim dr As SqlDataReader
        Dim lvItem As ListViewItem

        ' With no selected project no query runs and the list is emptied, which in turn makes
        ' PopulateLVSta clear LVSta.
        If LB.SelectedItems.Count = 0 Then
            LVZag.Items.Clear()
            Exit Sub
        End If

        ' PaymentOrdersLVZag_MN returns the headers for one project; every column read below must
        ' exist in its result set, or the reader's indexer throws.
        cmb = New SqlCommand("PaymentOrdersLVZag_MN", AppGetDB)
        With cmb

            .CommandType = CommandType.StoredProcedure

            prm = New SqlParameter("@ProjectID", SqlDbType.Int)
            ' The item text holds the ProjectID as a string, e.g. "12", which is sent as 12
            ' through the Int parameter.
            prm.Value = LB.SelectedItems(0).Text
            .Parameters.Add(prm)

            dr = .ExecuteReader
            .Dispose()

        End With

        LVZag.Items.Clear()
        Do While dr.Read

            lvItem = New ListViewItem
            lvItem.Text = dr("ZagID")
            ' The partner ID is kept in Tag, so the row carries it without showing it as a column.
            lvItem.Tag = NullToNula(dr("PartnerID"))
            lvItem.SubItems.Add(NullToPrazno(dr("Datum")))
            lvItem.SubItems.Add(NullToPrazno(dr("PartnerName")))
            lvItem.SubItems.Add(NullToPrazno(dr("Details")))
            lvItem.SubItems.Add(NullToPrazno(dr("TestKey")))
            ' A knjizeno value of 0 shows resource 57 and any other value shows resource 56, so a
            ' row with knjizeno 1 gets the text of 56.
            If NullToNula(dr("knjizeno")) = 0 Then
                lvItem.SubItems.Add(LoadRes("57", -1))
            Else
                lvItem.SubItems.Add(LoadRes("56", -1))
            End If
            LVZag.Items.Add(lvItem)

        Loop
        dr.Close()

        ' Same first-row selection as in PopulateLB, so PopulateLVSta has a header to load lines
        ' for.
        If LVZag.Items.Count > 0 Then LVZag.Items.Item(0).Selected = True

    End Sub

    Private Sub PopulateLVSta()

        Dim cmb As SqlCommand
        Dim prm As SqlParameter
        Dim dr As SqlDataReader
        Dim lvItem As ListViewItem

        If LVZag.SelectedItems.Count = 0 Then
            LVSta.Items.Clear()
            Exit Sub
        End If

        cmb = New SqlCommand("PaymentOrdersLVSta_MN", AppGetDB)
        With cmb

            .CommandType = CommandType.StoredProcedure

            prm = New SqlParameter("@ZagID", SqlDbType.Int)
            ' The header's ZagID string from LVZag's item text becomes the Int parameter, just as
            ' the project ID does above.
            prm.Value = LVZag.SelectedItems(0).Text
            .Parameters.Add(prm)

            dr = .ExecuteReader
            .Dispose()

        End With

        LVSta.Items.Clear()
        Do While dr.Read

            lvItem = New ListViewItem
            lvItem.Text = dr("StaID")
            lvItem.SubItems.Add(NullToPrazno(dr("PartnerName")))
            ' Ukupno is shown with two decimals, e.g. 1234.5 becomes 1,234.50 under an English
            ' locale, so the column holds text and not a number.
            lvItem.SubItems.Add(FormatNumber(NullToNula(dr("Ukupno")), 2))
            lvItem.SubItems.Add(NullToPrazno(dr("Protukonto")))
            ' DC uses the same 57/56 resource pair as the knjizeno flag in PopulateLVZag: 0 gives
            ' 57, anything else gives 56.
            If NullToNula(dr("DC")) = 0 Then
                lvItem.SubItems.Add(LoadRes("57", -1))
            Else
                lvItem.SubItems.Add(LoadRes("56", -1))
            End If

            lvItem.SubItems.Add(NullToPrazno(dr("KontoTroska")))

            LVSta.Items.Add(lvItem)

        Loop
        dr.Close()

        If LVSta.Items.Count > 0 Then LVSta.Items.Item(0).Selected = True

    End Sub

    Private Sub PopulateCBOProject()

        Dim cmb As SqlCommand
        Dim dr As SqlDataReader
        Dim cmbItem As clsComboHolder

        ' All projects are listed here, not the user-filtered set that ProjectsFilter gives LB.
        cmb = New SqlCommand("SELECT * FROM tblProjects ORDER BY ProjectShortName", AppGetDB)
        With cmb
            .CommandType = CommandType.Text
            dr = .ExecuteReader
            .Dispose()
        End With

        cboProject.Items.Clear()

        ' A blank entry with ID 0 goes first so the combo can show no project; none of the other
        ' combos get such an entry.
        cmbItem = New clsComboHolder
        With cmbItem
            .ID = 0
            .Naziv = ""
        End With
        cboProject.Items.Add(cmbItem)

        Do While dr.Read
            cmbItem = New clsComboHolder
            With cmbItem
                .ID = dr("ProjectID")
                .Naziv = NullToPrazno(dr("ProjectShortName"))
            End With
            cboProject.Items.Add(cmbItem)
        Loop
        dr.Close()

    End Sub

    Private Sub PopulateCBOPartner()

        Dim cmb As SqlCommand
        Dim dr As SqlDataReader
        Dim cmbItem As clsComboHolder

        cmb = New SqlCommand("SELECT * FROM dbo.tblPartners ORDER BY PartnerName", AppGetDB)
        With cmb
            .CommandType = CommandType.Text
            dr = .ExecuteReader
            .Dispose()
        End With

        cboPartner.Items.Clear()
        cboPartnerSta.Items.Clear()

        Do While dr.Read
            ' One holder object is added to both partner combos, so cboPartner and cboPartnerSta
            ' list the same partners in the same order.
            cmbItem = New clsComboHolder
            With cmbItem
                .ID = dr("PartnerID")
                .Naziv = NullToPrazno(dr("PartnerName"))
            End With
            cboPartner.Items.Add(cmbItem)
            cboPartnerSta.Items.Add(cmbItem)
        Loop
        dr.Close()

    End Sub

    Private Sub PopulateCBOUser()

        Dim cmb As SqlCommand
        Dim dr As SqlDataReader
        Dim cmbItem As clsComboHolder

        ' Users follow the same pattern: each holder is shared by cboPripremio and cboOvjerio,
        ' sorted by UserName.
        cmb = New SqlCommand("SELECT * FROM dbo.tblUsers ORDER BY UserName", AppGetDB)
        With cmb
            .CommandType = CommandType.Text
            dr = .ExecuteReader
            .Dispose()
        End With

        cboPripremio.Items.Clear()
        cboOvjerio.Items.Clear()

        Do While dr.Read
            cmbItem = New clsComboHolder
            With cmbItem
                .ID = dr("UserID")
                .Naziv = NullToPrazno(dr("UserName"))
            End With
            cboPripremio.Items.Add(cmbItem)
            cboOvjerio.Items.Add(cmbItem)
        Loop
        dr.Close()

    End Sub

    Private Sub PopulateCBOIzvor()
        Dim cmb As SqlCommand
        Dim dr As SqlDataReader
        Dim cmbItem As clsComboHolder
        Dim strSQLCBO As String

        ' Sources are joined to their project so the name can show which project each belongs to;
        ' with no ORDER BY, rows come in whatever order the server returns.
        strSQLCBO = "SELECT dbo.tblIzvori.IzvorID, dbo.tblProjects.ProjectShortName, dbo.tblIzvori.IzvorNazivEng, dbo.tblIzvori.IzvorNazivLoc "
        strSQLCBO = strSQLCBO & "FROM dbo.tblIzvori INNER JOIN "
        strSQLCBO = strSQLCBO & "dbo.tblProjects ON dbo.tblIzvori.ProjectID = dbo.tblProjects.ProjectID "
        cmb = New SqlCommand(strSQLCBO, AppGetDB)
        With cmb
            .CommandType = CommandType.Text
            dr = .ExecuteReader
            .Dispose()
        End With

        cboIzvor1.Items.Clear()
        cboIzvor2.Items.Clear()
        Do While dr.Read
            cmbItem = New clsComboHolder
            With cmbItem
                .ID = dr("IzvorID")
                ' Only a Language of exactly "English" picks the English name, and any other value
                ' uses the local one; an English name Grant A in project P1 shows as Grant A (P1).
                If CurrentUser.Language = "English" Then
                    .Naziv = NullToPrazno(dr("IzvorNazivEng")) & " (" & NullToPrazno(dr("ProjectShortName")) & ")"
                Else
                    .Naziv = NullToPrazno(dr("IzvorNazivLoc")) & " (" & NullToPrazno(dr("ProjectShortName")) & ")"
                End If
            End With
            cboIzvor1.Items.Add(cmbItem)
            cboIzvor2.Items.Add(cmbItem)
        Loop
        dr.Close()

    End Sub

    Private Sub PopulateCBOVN()

        Dim cmb As SqlCommand
        Dim dr As SqlDataReader
        Dim cmbItem As clsComboHolder

        cmb = New SqlCommand("SELECT * FROM dbo.tblVrsteNaloga ORDER BY VNID", AppGetDB)
        With cmb
            .CommandType = CommandType.Text
            dr = .ExecuteReader
            .Dispose()
        End With

        cboVN.Items.Clear()

        Do While dr.Read
            cmbItem = New clsComboHolder
            With cmbItem
                .ID = dr("VNID")
                If CurrentUser.Language = "English" Then
                    ' The ID is put before the name, e.g. VNID 3 with VNENG Transfer shows as
                    ' 3-Transfer, and the list follows VNID order.
                    .Naziv = NullToPrazno(dr("VNID")) & "-" & NullToPrazno(dr("VNENG"))
                Else
                    .Naziv = NullToPrazno(dr("VNID")) & "-" & NullToPrazno(dr("VNLOC"))
                End If
            End With
            cboVN.Items.Add(cmbItem)
        Loop
        dr.Close()

    End Sub

End Class
