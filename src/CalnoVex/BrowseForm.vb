' Shows one shared lookup dialog that lists rows of code, local name and English name from one of
' many tables, filters them as the user types, and copies the chosen row into fields on whichever
' form opened it. A caller key, set through SetPosiljalac before the form loads, drives every
' step. Load calls Resursi to set the caption and headers for that key, then PopulateLV to build
' the matching SQL and fill the list. Each change in a filter box calls PopulateLV again. Accept,
' double-click or Enter run Prenesi, which uses the same key to pick the target form and fields
' and then closes the dialog.
Imports System.Data.SqlClient

Public Class BrowseForm
    ''' <summary>
    ''' Caller key read by Resursi, PopulateLV, Prenesi, the exit button and the file link, each
    ''' through its own Select Case. The default empty string matches no case, so the key must be
    ''' set before the form loads.
    ''' </summary>
    Private MyPosiljalac As String = ""
    ''' <summary>
    ''' Extra LIKE pattern applied to the cast ProjectID only in the Izvori, Ugovori/PO_Details and
    ''' Aktivnosti queries. The default "%" matches any project id that is not NULL. A NULL
    ''' ProjectID casts to NULL and fails LIKE, so those rows never appear.
    ''' </summary>
    Private MyDodFilter As String = "%"

    ''' <summary>
    ''' Created in Load after the first fill, so the first PopulateLV runs with this still Nothing.
    ''' Later fills detach it and then reattach it.
    ''' </summary>
    Private lvwColumnSorter As ListViewColumnSorter

    Private Sub BrowseForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Runs before the first query, so the Dopuna box and the partner link are already shown or
        ' hidden when the list appears.
        Me.Resursi()
        PopulateLV()

        ' Create an instance of a ListView column sorter and assign it
        ' to the ListView control.
        lvwColumnSorter = New ListViewColumnSorter
        ' In WinForms, assigning ListViewItemSorter sorts the items straight away with the
        ' sorter's starting settings.
        Me.LV.ListViewItemSorter = lvwColumnSorter
    End Sub

    ''' <summary>
    ''' Must be called before the form loads, because Load reads both values. If DodFilter is
    ''' Nothing, PopulateLV sends an empty pattern, which LIKE matches only against empty text.
    ''' </summary>
    Friend Sub SetPosiljalac(ByVal Posiljalac As String, Optional ByVal DodFilter As String = "%")
        MyPosiljalac = Posiljalac
        MyDodFilter = DodFilter
    End Sub

    ''' <summary>
    ''' Every keystroke in any of the three filter boxes runs a new database query and rebuilds the
    ''' whole list.
    ''' </summary>
    Private Sub txtAll_TextChanged(sender As Object, e As EventArgs) Handles txtSifra.TextChanged, txtLOC.TextChanged, txtENG.TextChanged
        PopulateLV()
    End Sub

    Private Sub cmdPrihvati_Click(sender As Object, e As EventArgs) Handles cmdPrihvati.Click
        ' Uses the default MyCancel of False, so nothing happens when no row is selected.
        Prenesi()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        ' For some keys, cancelling clears the caller's code and name fields and puts focus back
        ' on the code box, so no half-typed value is left behind. Keys not listed here leave the
        ' caller untouched.
        Select Case MyPosiljalac
            Case "VrsteNaloga"
                GKSingleForm.txtVN.Text = ""
                GKSingleForm.lbnVN.Text = ""
                GKSingleForm.txtVN.Focus()
            Case "Projects"
                GKSingleForm.txtProject.Text = ""
                GKSingleForm.lbnProject.Text = ""
                GKSingleForm.txtProject.Focus()
            Case "ObrJed"
                GKSingleForm.txtObrJed.Text = ""
                GKSingleForm.lbnObrJed.Text = ""
                GKSingleForm.txtObrJed.Focus()
            Case "Partners"
                GKSingleForm.txtPartner.Text = ""
                GKSingleForm.lbnPartner.Text = ""
                GKSingleForm.txtPartner.Focus()
            Case "Ugovori"
                GKSingleForm.txtUgovor.Text = ""
                GKSingleForm.lbnUgovor.Text = ""
                GKSingleForm.txtUgovor.Focus()
            Case "Transakcije"
                GKSingleForm.txtTransakcija.Text = ""
                GKSingleForm.lbnTransakcija.Text = ""
                GKSingleForm.txtTransakcija.Focus()
            Case "Izvori"
                GKSingleForm.txtIzvor.Text = ""
                GKSingleForm.lbnIzvor.Text = ""
                GKSingleForm.txtIzvor.Focus()
            ' Empty case: for Ambalaza the caller's fields are kept as they are.
            Case "Ambalaza"
            Case "VrsteNaloga_BEEP"
                GKSingleBEEP.txtVN.Text = ""
                GKSingleBEEP.lbnVN.Text = ""
                GKSingleBEEP.txtVN.Focus()
            Case "Operater"
                ' For Operater nothing is cleared; the caller's name box only gets focus with its
                ' text selected.
                UgovoriKupciAmbalaza.txtPrenNaziv.Focus()
                UgovoriKupciAmbalaza.txtPrenNaziv.SelectAll()
            Case "StalnaRekapitulacija"
                UpitnaDatumiFrom.txtBroj.Text = ""
                UpitnaDatumiFrom.lblIzvor.Text = ""
                UpitnaDatumiFrom.txtBroj.Focus()
        End Select
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    ''' <summary>
    ''' A click on the sorted column toggles between Ascending and Descending. A click on a new
    ''' column starts it at Ascending.
    ''' </summary>
    Private Sub LV_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LV.ColumnClick
        ' Determine if clicked column is already the column that is being sorted.
        If e.Column = lvwColumnSorter.SortColumn Then
            ' Reverse the current sort direction for this column.
            If (lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending) Then
                lvwColumnSorter.Order = Windows.Forms.SortOrder.Descending
            Else
                lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending
            End If
        Else
            ' Set the column number that is to be sorted.
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = Windows.Forms.SortOrder.Ascending
        End If

        ' Perform the sort with these new sort options.
        Me.LV.Sort()

        ' LV_KeyDown and Prenesi need a selected row, so selecting the first row after a sort lets
        ' Enter work at once.
        If Me.LV.Items.Count > 0 Then
            Me.LV.Items(0).Selected = True
            Me.LV.Items(0).EnsureVisible()
        End If
    End Sub

    Private Sub LV_DoubleClick(sender As Object, e As EventArgs) Handles LV.DoubleClick
        ' A double-click on empty space does nothing.
        If Me.LV.SelectedItems.Count = 0 Then Exit Sub
        Prenesi()
    End Sub

    Private Sub LV_KeyDown(sender As Object, e As KeyEventArgs) Handles LV.KeyDown
        If Me.LV.SelectedItems.Count = 0 Then Exit Sub
        ' Only Enter is handled; all other keys keep the ListView's default behaviour.
        Select Case e.KeyCode
            Case Keys.Enter
                Prenesi()
        End Select
    End Sub

    Private Sub Resursi()
        ' The title starts as a resource text plus " - ". The Select below appends the category
        ' for the key, so keys not listed there keep a title ending in " - ".
        Me.Text = LoadRes(117, -1) + " - "
        ' Escape goes through cmdExit_Click, so it clears the caller's fields the same way the
        ' exit button does.
        Me.CancelButton = Me.cmdExit
        Me.cmdExit.Text = LoadRes(22, 0)
        Me.cmdPrihvati.Text = LoadRes(116, 0)
        Me.ColumnHeader1.Text = LoadRes(118, -1)
        Me.ColumnHeader2.Text = LoadRes(71, -1) + " (Local)"
        Me.ColumnHeader3.Text = LoadRes(71, -1) + " (English)"
        Me.lnkDatoteka.Text = LoadRes(41, -1) + "..."
        ' The Dopuna box, its label and the file link start hidden. Only the description keys show
        ' the box, and only the Partners key shows the link.
        Me.txtDopuna.Visible = False
        Me.lblDopuna.Visible = False
        Me.lnkDatoteka.Visible = False 'samo je partners

        ' Default headers are code, local name and English name. The partner keys, MjestoIsplate,
        ' Ambalaza and Operater replace them to match what their queries put in the LOC and ENG
        ' columns.
        Select Case MyPosiljalac
            Case "VrsteNaloga", "SSVrsteNaloga", "GKShema", "GKShemaUgovori", "VrsteNaloga_BEEP", "GKShemaUgovori2"
                Me.Text = Me.Text + LoadRes(65, -1)
            Case "Konta", "Protu", "BrzaKonta", "SSProtu", "KarticaPartner_Konto"
                Me.Text = Me.Text + LoadRes(40, -1)
            Case "Projects", "ProjectsFMR"
                Me.Text = Me.Text + LoadRes(26, -1)
            Case "Partners", "BrzaKupci", "BrzaDobavljaci", "SSPartners", _
                    "PO_Partner", "PartnerFilter", "UgovoriOD", "KarticaPartner_Partner", _
                    "Journal_Partners", "UpitnaIOSFZO", "TenderSingleForm"

                Me.Text = Me.Text + LoadRes(66, -1)
                ' For partner keys the third column holds the partner's city from the query's ENG
                ' column, not an English name, so both name headers are relabelled.
                Me.ColumnHeader2.Text = LoadRes(71, -1)
                Me.ColumnHeader3.Text = LoadRes(73, -1)
                If MyPosiljalac = "Partners" Then
                    Me.lnkDatoteka.Visible = True
                End If
            ' Description keys show the Dopuna box. Prenesi appends its text to the chosen
            ' description.
            Case "OpisiLoc", "OpisiEng", "SSOpisiLoc", "SSOpisiEng", "OpisiLoc_BEEP", "OpisiEng_BEEP"
                Me.Text = Me.Text + LoadRes(91, -1)
                Me.txtDopuna.Visible = True
                Me.lblDopuna.Text = LoadRes(543, -1) + ":"
                Me.lblDopuna.Visible = True
            Case "Transakcije", "TransakcijeFMR"
                Me.Text = Me.Text + LoadRes(94, -1)
            Case "Izvori", "IzvoriFMR"
                Me.Text = Me.Text + LoadRes(28, -1)
            Case "Ugovori", "PO_Details"
                Me.Text = Me.Text + LoadRes(121, -1)
            Case "Troskovi", "TroskoviFMR", "POMN_Trosak"
                Me.Text = Me.Text + LoadRes(68, -1)
            Case "Aktivnosti", "AktivnostiFMR", "POMN_Aktivnost"
                Me.Text = Me.Text + LoadRes(69, -1)
            Case "SSSifra", "BrzaStalna"
                Me.Text = Me.Text + LoadRes(30, -1)
            Case "ObrJed", "ObrJedFMR", "KarticaPartner_ObrJed"
                Me.Text = Me.Text + LoadRes(538, -1)
            Case "MjestoIsplate"
                Me.Text = Me.Text + LoadRes(403, -1)
                Me.ColumnHeader2.Text = LoadRes(403, -1)
                Me.ColumnHeader3.Text = LoadRes(403, -1) + " " + LoadRes(253, -1)
            Case "Ambalaza"
                ' Ambalaza and Operater use literal captions instead of resources, and the third
                ' header is blank.
                Me.Text = "Šifre djelatnosti"
                Me.ColumnHeader1.Text = "Šifra Djelatnosti"
                Me.ColumnHeader2.Text = "Naziv Djelatnosti"
                Me.ColumnHeader3.Text = ""
            Case "Operater"
                Me.Text = "Operater"
                Me.ColumnHeader1.Text = "Šifra Djelatnosti"
                Me.ColumnHeader2.Text = "Naziv Djelatnosti"
                Me.ColumnHeader3.Text = ""
        End Select
    End Sub

    ''' <summary>
    ''' Builds one SELECT for the current key. Every query returns three columns aliased SIFRA, LOC
    ''' and ENG, so the fill loop below works the same for every table. Numeric ids are cast to
    ''' nvarchar so the typed code can be prefix-matched with LIKE like the names.
    ''' </summary>
    Private Sub PopulateLV()
        Dim MyCmd As SqlCommand
        Dim p As SqlParameter
        Dim MyDR As SqlDataReader
        Dim MyItem As ListViewItem

        Dim MySQL As String = ""
        ' Emptied before the query, so the list is blank if the key matches no case or the query
        ' fails.
        LV.Items.Clear()

        Select Case MyPosiljalac
            ' Order types come from two parts joined with UNION ALL: rows with ProjectID -1, which
            ' every user sees, plus rows of projects where the current user's AccessLevel is not
            ' 0. The three LIKE filters are repeated in each part because each SELECT needs its
            ' own WHERE.
            Case "VrsteNaloga", "SSVrsteNaloga", "GKShema", "GKShemaUgovori", "VrsteNaloga_BEEP", "GKShemaUgovori2"
                MySQL = "SELECT     VNID AS SIFRA, VNLOC AS LOC, VNENG AS ENG "
                MySQL = MySQL + "FROM         dbo.tblVrsteNaloga WHERE  ProjectID = - 1 "
                MySQL = MySQL + "AND VNID LIKE @SIFRA AND VNLOC LIKE @LOC AND VNENG LIKE @ENG "
                MySQL = MySQL + "UNION ALL "
                MySQL = MySQL + "SELECT     dbo.tblVrsteNaloga.VNID AS SIFRA, dbo.tblVrsteNaloga.VNLOC AS LOC, dbo.tblVrsteNaloga.VNENG AS ENG "
                MySQL = MySQL + "FROM         dbo.tblVrsteNaloga INNER JOIN "
                MySQL = MySQL + "                      dbo.tblUsersProjects ON dbo.tblVrsteNaloga.ProjectID = dbo.tblUsersProjects.ProjectID "
                MySQL = MySQL + "WHERE     (dbo.tblVrsteNaloga.ProjectID <> - 1) AND (dbo.tblUsersProjects.AccessLevel <> 0) AND (dbo.tblUsersProjects.UserID=" + gUserID.ToString + ") "
                MySQL = MySQL + "AND VNID LIKE @SIFRA AND VNLOC LIKE @LOC AND VNENG LIKE @ENG "
            Case "Konta", "Protu", "BrzaKonta", "SSProtu", "PrometKonta", "KarticaPartner_Konto", "KontoPartnerPromet_Konto"
                ' Konta rows are not limited by project or user; only the three filters apply.
                MySQL = "SELECT Konto AS SIFRA, KontoLOC AS LOC, KontoEng AS ENG FROM dbo.tblKonta "
                MySQL = MySQL + "WHERE Konto LIKE @SIFRA AND KontoLOC LIKE @LOC AND KontoENG LIKE @ENG  "

            Case "Projects", "ProjectsFMR"
                ' Only projects the current user can access (AccessLevel not 0) are listed. The
                ' ORDER BY by short name holds only while no column sorter is attached; on later
                ' fills the reattached sorter sorts the list again.
                MySQL = "SELECT CAST(dbo.tblProjects.ProjectID AS nvarchar) AS SIFRA, dbo.tblProjects.ProjectShortName AS LOC, dbo.tblProjects.ProjectLongNameEng AS ENG "
                MySQL = MySQL + "FROM dbo.tblProjects INNER JOIN "
                MySQL = MySQL + "dbo.tblUsersProjects ON dbo.tblProjects.ProjectID = dbo.tblUsersProjects.ProjectID "
                MySQL = MySQL + "WHERE   (dbo.tblUsersProjects.UserID=" + gUserID.ToString + ") AND (dbo.tblUsersProjects.AccessLevel <> 0) AND (CAST(dbo.tblProjects.ProjectID AS nvarchar) LIKE @SIFRA) AND  "
                MySQL = MySQL + " (dbo.tblProjects.ProjectShortName LIKE @LOC) AND (dbo.tblProjects.ProjectLongNameEng LIKE @ENG) "
                MySQL = MySQL + "ORDER BY dbo.tblProjects.ProjectShortName "

            Case "Partners", "BrzaKupci", "BrzaDobavljaci", "SSPartners", _
                    "PO_Partner", "PartnerFilter", "UgovoriOD", "KarticaPartner_Partner", _
                    "Journal_Partners", "KontoPartnerPromet_Partner", "UpitnaIOSFZO", "TenderSingleForm"
                ' LEFT OUTER JOIN keeps partners that have no city, and ISNULL turns their missing
                ' city into an empty string. That way the ENG filter, which is "%" when its box is
                ' empty, still matches them.
                MySQL = "SELECT CAST(dbo.tblPartners.PartnerID AS NVARCHAR) AS SIFRA, dbo.tblPartners.PartnerName AS LOC, ISNULL(dbo.tblGradovi.GradNaziv, N'') AS ENG "
                MySQL = MySQL + "FROM dbo.tblPartners LEFT OUTER JOIN "
                MySQL = MySQL + "dbo.tblGradovi ON dbo.tblPartners.PartnerCityID = dbo.tblGradovi.GradID "
                MySQL = MySQL + "WHERE     (CAST(dbo.tblPartners.PartnerID AS NVARCHAR) LIKE @SIFRA) AND (dbo.tblPartners.PartnerName LIKE @LOC) AND (ISNULL(dbo.tblGradovi.GradNaziv, "
                MySQL = MySQL + "N'') LIKE @ENG) "
            Case "OpisiLoc", "OpisiEng", "SSOpisiLoc", "SSOpisiEng", "OpisiLoc_BEEP", "OpisiEng_BEEP"
                ' Lists stored descriptions. When MojaFirma.DodOpis is 1, distinct description
                ' pairs already used in tblGKMaster are added with "->" as their code. Those rows
                ' have no code filter, so typing "7" in the code box still shows every matching
                ' "->" row.
                MySQL = "SELECT CAST(ID as NVARCHAR) AS SIFRA, OpisLoc AS LOC, OpisEng AS ENG FROM dbo.tblOpisi "
                MySQL = MySQL + " WHERE CAST(ID as NVARCHAR) LIKE @SIFRA AND OpisLoc LIKE @LOC AND OpisEng LIKE @ENG "
                If MojaFirma.DodOpis = 1 Then
                    MySQL = MySQL + " UNION ALL "
                    MySQL = MySQL + " SELECT DISTINCT '->' AS SIFRA, OPISLOC AS LOC, OPISENG AS ENG FROM dbo.tblGKMaster "
                    MySQL = MySQL + " WHERE OpisLoc LIKE @LOC AND OpisEng LIKE @ENG "
                End If
            Case "Transakcije", "TransakcijeFMR"
                MySQL = "SELECT CAST(TransakcijaID as NVARCHAR) AS SIFRA, TransakcijaNazivLoc AS LOC, TransakcijaNazivEng AS ENG FROM dbo.tblTransakcije "
                MySQL = MySQL + "WHERE CAST(TransakcijaID as NVARCHAR) LIKE @SIFRA AND TransakcijaNazivLoc LIKE @LOC AND TransakcijaNazivEng LIKE @ENG "
            Case "Izvori", "IzvoriFMR"
                ' Both names get the project's short name in parentheses, empty parentheses when
                ' there is no project. The LOC and ENG filters match that combined text, so typing
                ' matches from the start of the source name.
                MySQL = "SELECT     CAST(dbo.tblIzvori.IzvorID AS NVARCHAR) AS SIFRA, dbo.tblIzvori.IzvorNazivLoc + N' (' + ISNULL(dbo.tblProjects.ProjectShortName, N'') + N')' AS LOC,  "
                MySQL = MySQL + "                      dbo.tblIzvori.IzvorNazivEng + N' (' + ISNULL(dbo.tblProjects.ProjectShortName, N'') + N')' AS ENG "
                MySQL = MySQL + "FROM         dbo.tblIzvori LEFT OUTER JOIN "
                MySQL = MySQL + "                      dbo.tblProjects ON dbo.tblIzvori.ProjectID = dbo.tblProjects.ProjectID "
                MySQL = MySQL + "WHERE     (CAST(dbo.tblIzvori.IzvorID AS NVARCHAR) LIKE @SIFRA) AND (dbo.tblIzvori.IzvorNazivLoc + N' (' + ISNULL(dbo.tblProjects.ProjectShortName, N'')  "
                MySQL = MySQL + "                      + N')' LIKE @LOC) AND (dbo.tblIzvori.IzvorNazivEng + N' (' + ISNULL(dbo.tblProjects.ProjectShortName, N'') + N')' LIKE @ENG) "
                ' Limits sources to projects matching MyDodFilter. With the default "%" every
                ' source whose ProjectID is not NULL passes.
                MySQL = MySQL + " AND CAST(dbo.tblIzvori.ProjectID as nvarchar) LIKE @DODFILTER"
            Case "Ugovori", "PO_Details"
                ' Ugovori and PO_Details share this tender query, limited by project through
                ' MyDodFilter.
                MySQL = "SELECT CAST(TenderID as NVARCHAR) AS SIFRA,NazivLoc AS LOC, NazivEng AS ENG FROM dbo.tblTenderi "
                MySQL = MySQL + "WHERE CAST(TenderID as NVARCHAR) LIKE @SIFRA AND NazivLoc LIKE @LOC AND NazivEng LIKE @ENG "
                MySQL = MySQL + " AND CAST(ProjectID as nvarchar) LIKE @DODFILTER"
            Case "Troskovi", "TroskoviFMR", "POMN_Trosak"
                ' INNER JOIN leaves out costs without a group. Each name carries its group name in
                ' parentheses, and rows come back ordered by group id.
                MySQL = "SELECT     CAST(dbo.tblTroskovi.TrosakID AS NVARCHAR) AS SIFRA, dbo.tblTroskovi.TrosakNazivLOC + N' (' + dbo.tblTroskoviGrupe.TrosakGrupaLoc + N')' AS LOC, "
                MySQL = MySQL + "                       dbo.tblTroskovi.TrosakNazivENG + N' (' + dbo.tblTroskoviGrupe.TrosakGrupaEng + N')' AS ENG "
                MySQL = MySQL + "FROM         dbo.tblTroskovi INNER JOIN "
                MySQL = MySQL + "                      dbo.tblTroskoviGrupe ON dbo.tblTroskovi.TrosakGrupaID = dbo.tblTroskoviGrupe.TrosakGrupaID "
                MySQL = MySQL + "WHERE CAST(dbo.tblTroskovi.TrosakID as NVARCHAR) LIKE @SIFRA AND dbo.tblTroskovi.TrosakNazivLOC + N' (' + dbo.tblTroskoviGrupe.TrosakGrupaLoc + N')' LIKE @LOC AND dbo.tblTroskovi.TrosakNazivENG + N' (' + dbo.tblTroskoviGrupe.TrosakGrupaEng + N')' LIKE @ENG "
                MySQL = MySQL + "ORDER BY dbo.tblTroskoviGrupe.TrosakGrupaID "
            Case "Aktivnosti", "AktivnostiFMR", "POMN_Aktivnost"
                ' The activity name is joined to the project short name with "-", and INNER JOIN
                ' leaves out activities whose project is missing. MyDodFilter limits rows to a
                ' project.
                MySQL = "SELECT CAST(SubActivnostID as NVARCHAR) AS SIFRA,dbo.tblAktivnostiSub.SubAktivnostNazivLOC + N'-' + dbo.tblProjects.ProjectShortName AS LOC, dbo.tblAktivnostiSub.SubAktivnostNazivENG + N'-' + dbo.tblProjects.ProjectShortName AS ENG "
                MySQL = MySQL + "FROM dbo.tblAktivnostiSub INNER JOIN dbo.tblProjects ON dbo.tblAktivnostiSub.ProjectID = dbo.tblProjects.ProjectID "
                MySQL = MySQL + "WHERE CAST(SubActivnostID as NVARCHAR) LIKE @SIFRA AND dbo.tblAktivnostiSub.SubAktivnostNazivLOC + N'-' + dbo.tblProjects.ProjectShortName LIKE @LOC AND dbo.tblAktivnostiSub.SubAktivnostNazivENG + N'-' + dbo.tblProjects.ProjectShortName LIKE @ENG "
                MySQL = MySQL + " AND CAST(dbo.tblAktivnostiSub.ProjectID as nvarchar) LIKE @DODFILTER"
            Case "SSSifra", "BrzaStalna", "StalnaRekapitulacija"
                ' StalnaRekapitulacija shares this query with SSSifra and BrzaStalna. Resursi
                ' gives it no title case of its own.
                MySQL = "SELECT CAST(Sifra as NVARCHAR) AS SIFRA,NazivLoc AS LOC, NazivEng AS ENG FROM dbo.tblStalnaSredstva "
                MySQL = MySQL + "WHERE CAST(Sifra as NVARCHAR) LIKE @SIFRA AND NazivLoc LIKE @LOC AND NazivEng LIKE @ENG "
            Case "ObrJed", "ObrJedFMR", "KarticaPartner_ObrJed"
                MySQL = "SELECT CAST(ObrJedID as NVARCHAR) AS SIFRA, ObrJedLoc AS LOC, ObrJedEng AS ENG FROM dbo.tblObrJedinice "
                MySQL = MySQL + "WHERE CAST(ObrJedID as NVARCHAR) LIKE @SIFRA AND ObrJedLoc LIKE @LOC AND ObrJedEng LIKE @ENG "
            Case "MjestoIsplate"
                ' Distinct payment-place and account pairs are taken from the users table. The
                ' code column is always the literal "0", so typing "0" keeps the rows and typing
                ' "1" empties the list.
                MySQL = "SELECT DISTINCT N'0' AS SIFRA, MJESTOISPLATE AS LOC, MJESTOISPLATERACUN AS ENG "
                MySQL = MySQL + "FROM dbo.tblUsers "
                MySQL = MySQL + "WHERE N'0' LIKE @SIFRA AND MJESTOISPLATE LIKE @LOC AND MJESTOISPLATERACUN LIKE @ENG "
            Case "Ambalaza" ' Upitna iz tendera
                ' Distinct activity code and name pairs from tender customers, leaving out rows
                ' where either is blank. ENG is always empty and @ENG is not in the WHERE, so the
                ' third filter box has no effect.
                MySQL = " SELECT DISTINCT A_SIFDJELATNOSTI AS SIFRA, ISNULL(A_NAZDJELATNOSTI,N'') AS LOC , N'' AS ENG "
                MySQL = MySQL + " FROM dbo.tblTenderiKupci "
                MySQL = MySQL + " WHERE ISNULL(A_SIFDJELATNOSTI, N'') <> N'' AND ISNULL(A_NAZDJELATNOSTI,N'') <> N'' "
                MySQL = MySQL + " AND A_SIFDJELATNOSTI LIKE @SIFRA AND ISNULL(A_NAZDJELATNOSTI,N'') LIKE @LOC "
                MySQL = MySQL + " ORDER BY A_SIFDJELATNOSTI "
            Case "Operater"
                ' Distinct operator name, registration and phone. The code filter matches the
                ' name, the LOC filter matches the registration, and @ENG is not used.
                MySQL = " SELECT DISTINCT ISNULL(A_PREN_NAZIV,N'') AS SIFRA, ISNULL(A_PREN_REG,N'') AS LOC , ISNULL(A_PREN_TELEFON,N'') AS ENG "
                MySQL = MySQL + " FROM dbo.tblTenderiKupci "
                MySQL = MySQL + " WHERE ISNULL(A_PREN_NAZIV, N'') <> N'' "
                MySQL = MySQL + " AND A_PREN_NAZIV LIKE @SIFRA AND ISNULL(A_PREN_REG,N'') LIKE @LOC "
                MySQL = MySQL + " ORDER BY ISNULL(A_PREN_NAZIV,N'') "

        End Select

        ' Shows the wait cursor while the query runs and the list fills; it is reset to the
        ' default at the end.
        Cursor.Current = Cursors.WaitCursor

        MyCmd = New SqlCommand(MySQL, AppGetDB())
        MyCmd.CommandType = CommandType.Text

        ' Each filter box becomes a prefix pattern: an empty box gives "%", otherwise the text
        ' plus "%". Typing "12" gives "12%", which matches 12, 120 and 1234 but not 312. A % or _
        ' typed by the user acts as a LIKE wildcard.
        p = New SqlParameter("@SIFRA", SqlDbType.NVarChar, 64)
        If txtSifra.Text = "" Then
            p.Value = "%"
        Else
            p.Value = txtSifra.Text + "%"
        End If
        MyCmd.Parameters.Add(p)

        p = New SqlParameter("@LOC", SqlDbType.NVarChar, 64)
        If txtLOC.Text = "" Then
            p.Value = "%"
        Else
            p.Value = txtLOC.Text + "%"
        End If
        MyCmd.Parameters.Add(p)

        p = New SqlParameter("@ENG", SqlDbType.NVarChar, 64)
        If txtENG.Text = "" Then
            p.Value = "%"
        Else
            p.Value = txtENG.Text + "%"
        End If
        MyCmd.Parameters.Add(p)

        ' Added to every command, even when the query text does not use it; SQL Server ignores an
        ' extra parameter. No size is given, so it comes from the value.
        p = New SqlParameter("@DODFILTER", SqlDbType.NVarChar)
        ' A Nothing filter is sent as an empty string, never as DBNull.
        p.Value = If(MyDodFilter, "")
        MyCmd.Parameters.Add(p)

        MyDR = MyCmd.ExecuteReader()
        MyCmd.Dispose()

        ' Detaches the sorter so the list is not re-sorted on every Add while it fills.
        Me.LV.ListViewItemSorter = Nothing

        LV.Items.Clear()
        LV.BeginUpdate()
        Do While MyDR.Read
            MyItem = New ListViewItem
            ' The row's code becomes the item text, and LOC and ENG become sub-items 1 and 2, the
            ' indexes Prenesi reads for the local and English names.
            MyItem.Text = MyDR.Item("SIFRA")
            MyItem.SubItems.Add(NullToPrazno(MyDR.Item("LOC")))
            MyItem.SubItems.Add(NullToPrazno(MyDR.Item("ENG")))
            LV.Items.Add(MyItem)
        Loop
        MyDR.Close()

        ' Selecting the first row lets Enter and Accept work without a mouse click.
        If Me.LV.Items.Count > 0 Then
            Me.LV.Items(0).Selected = True
        End If

        ' On a later fill, reattaching the sorter sorts the new rows with the column and order the
        ' user last chose, so that order wins over any ORDER BY in the query. On the first fill
        ' the sorter is still Nothing and the query order stays.
        Me.LV.ListViewItemSorter = lvwColumnSorter
        Me.LV.EndUpdate()

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' The link is shown only for the Partners key. Close does not end this method, so the partner
    ''' form is still opened after the dialog closes.
    ''' </summary>
    Private Sub lnkDatoteka_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkDatoteka.LinkClicked
        Me.Close()
        Select Case MyPosiljalac
            Case "Partners"
                ' Any open partner form is closed before it is set up again, and any exception
                ' from that close is discarded.
                Try
                    PartneriForm.Close()
                Catch ex As Exception
                End Try
                ' The partner form gets this dialog's owner, so it belongs to the same window that
                ' opened the lookup.
                PartneriForm.Owner = Me.Owner
                PartneriForm.SetPosiljalc("Partners")
                PartneriForm.Show()
                PartneriForm.BringToFront()
        End Select
    End Sub

    ''' <summary>
    ''' Copies the selected row into the caller chosen by the key. Codes come from the item text.
    ''' Names come from sub-item 2 when CurrentUser.Language is "English" and from sub-item 1
    ''' otherwise. Most cases then move focus to the caller's next field, and the dialog always
    ''' closes at the end.
    ''' </summary>
    Private Sub Prenesi(Optional MyCancel As Boolean = False)
        Dim i As Integer

        ' With no selection and MyCancel False, the dialog stays open and nothing is written. With
        ' MyCancel True it just closes.
        If Me.LV.SelectedItems.Count = 0 Then
            If MyCancel = True Then
                Me.Close()
                Exit Sub
            Else
                Exit Sub
            End If
        End If

        Select Case MyPosiljalac
            Case "VrsteNaloga"
                GKSingleForm.txtVN.Text = LV.SelectedItems(0).Text
                If CurrentUser.Language = "English" Then
                    GKSingleForm.lbnVN.Text = LV.SelectedItems(0).SubItems(2).Text
                Else
                    GKSingleForm.lbnVN.Text = LV.SelectedItems(0).SubItems(1).Text
                End If
                GKSingleForm.txtNalog.Focus()
            Case "VrsteNaloga_BEEP"
                GKSingleBEEP.txtVN.Text = LV.SelectedItems(0).Text
                If CurrentUser.Language = "English" Then
                    GKSingleBEEP.lbnVN.Text = LV.SelectedItems(0).SubItems(2).Text
                Else
                    GKSingleBEEP.lbnVN.Text = LV.SelectedItems(0).SubItems(1).Text
                End If
                GKSingleBEEP.txtNalog.Focus()
            Case "GKShema"
                GKShemaForm.txtVN.Text = LV.SelectedItems(0).Text
                If CurrentUser.Language = "English" Then
                    GKShemaForm.lbnVN.Text = LV.SelectedItems(0).SubItems(2).Text
                Else
                    GKShemaForm.lbnVN.Text = LV.SelectedItems(0).SubItems(1).Text
                End If
                GKShemaForm.txtNalog.Focus()
            Case "Konta"
                GKSingleForm.txtKonto.Text = LV.SelectedItems(0).Text
                If CurrentUser.Language = "English" Then
                    GKSingleForm.lbnKonto.Text = LV.SelectedItems(0).SubItems(2).Text
                Else
                    GKSingleForm.lbnKonto.Text = LV.SelectedItems(0).SubItems(1).Text
                End If
                GKSingleForm.txtProject.Focus()
            Case "Projects"
                GKSingleForm.txtProject.Text = LV.SelectedItems(0).Text
                ' Projects always copy the local short name, whatever the user's language.
                GKSingleForm.lbnProject.Text = LV.SelectedItems(0).SubItems(1).Text

                ' The next field depends on MojaFirma.VrstaUnosa: 1 goes to the konto box, any
                ' other value goes to the unit box.
                If MojaFirma.VrstaUnosa = 1 Then GKSingleForm.txtKonto.Focus() Else GKSingleForm.txtObrJed.Focus()
            Case "Partners"
                ' Partner keys copy the partner name from sub-item 1, because sub-item 2 holds the
                ' city.
                GKSingleForm.txtPartner.Text = LV.SelectedItems(0).Text
                GKSingleForm.lbnPartner.Text = LV.SelectedItems(0).SubItems(1).Text
                GKSingleForm.txtDok.Focus()
            Case "OpisiLoc"
                ' Both description boxes are filled from the row, each with a space and the Dopuna
                ' text added. Row "Payment" with Dopuna "May" gives "Payment May". An empty Dopuna
                ' leaves a trailing space.
                GKSingleForm.txtOpisLoc.Text = LV.SelectedItems(0).SubItems(1).Text + " " + txtDopuna.Text
                GKSingleForm.txtOpisEng.Text = LV.SelectedItems(0).SubItems(2).Text + " " + txtDopuna.Text
                GKSingleForm.txtOpisLoc.Focus()
                GKSingleForm.txtOpisLoc.Select()
            Case "OpisiEng"
                ' Same fill as OpisiLoc, but focus goes to the English box.
                GKSingleForm.txtOpisEng.Text = LV.SelectedItems(0).SubItems(2).Text + " " + txtDopuna.Text
                GKSingleForm.txtOpisLoc.Text = LV.SelectedItems(0).SubItems(1).Text + " " + txtDopuna.Text
                GKSingleForm.txtOpisEng.Focus()
                GKSingleForm.txtOpisEng.Select()
            Case "OpisiLoc_BEEP"
                GKSingleBEEP.txtOpisLoc.Text = LV.SelectedItems(0).SubItems(1).Text + " " + txtDopuna.Text
                GKSingleBEEP.txtOpisEng.Text = LV.SelectedItems(0).SubItems(2).Text + " " + txtDopuna.Text
                GKSingleBEEP.txtOpisLoc.Focus()
                GKSingleBEEP.txtOpisLoc.Select()
            Case "OpisiEng_BEEP"
                GKSingleBEEP.txtOpisEng.Text = LV.SelectedItems(0).SubItems(2).Text + " " + txtDopuna.Text
                GKSingleBEEP.txtOpisLoc.Text = LV.SelectedItems(0).SubItems(1).Text + " " + txtDopuna.Text
                GKSingleBEEP.txtOpisEng.Focus()
                GKSingleBEEP.txtOpisEng.Select()
            Case "Protu"
                GKSingleForm.txtProtu.Text = LV.SelectedItems(0).Text
                If CurrentUser.Language = "English" Then
                    GKSingleForm.lbnProtu.Text = LV.SelectedItems(0).SubItems(2).Text
                Else
                    GKSingleForm.lbnProtu.Text = LV.SelectedItems(0).SubItems(1).Text
                End If
                GKSingleForm.txtProtu.Focus()
            Case "Transakcije"
                GKSingleForm.txtTransakcija.Text = LV.SelectedItems(0).Text
                If CurrentUser.Language = "English" Then
                    GKSingleForm.lbnTransakcija.Text = LV.SelectedItems(0).SubItems(2).Text
                Else
                    GKSingleForm.lbnTransakcija.Text = LV.SelectedItems(0).SubItems(1).Text
                End If
                GKSingleForm.txtTransakcija.Focus()
            Case "Izvori"
                GKSingleForm.txtIzvor.Text = LV.SelectedItems(0).Text
                If CurrentUser.Language = "English" Then
                    GKSingleForm.lbnIzvor.Text = LV.SelectedItems(0).SubItems(2).Text
                Else
                    GKSingleForm.lbnIzvor.Text = LV.SelectedItems(0).SubItems(1).Text
                End If
                GKSingleForm.txtIzvor.Focus()
            Case "Ugovori"
                ' With MyCancel True the contract fields are cleared instead of filled; focus goes
                ' to the contract box either way.
                If Not MyCancel Then
                    GKSingleForm.txtUgovor.Text = LV.SelectedItems(0).Text
                    If CurrentUser.Language = "English" Then
                        GKSingleForm.lbnUgovor.Text = LV.SelectedItems(0).SubItems(2).Text
                    Else
                        GKSingleForm.lbnUgovor.Text = LV.SelectedItems(0).SubItems(1).Text
                    End If
                Else
                    GKSingleForm.txtUgovor.Text = ""
                    GKSingleForm.lbnUgovor.Text = ""
                End If
                GKSingleForm.txtUgovor.Focus()
            Case "Troskovi"
                GKSingleForm.txtTrosak.Text = LV.SelectedItems(0).Text
                If CurrentUser.Language = "English" Then
                    GKSingleForm.lbnTrosak.Text = LV.SelectedItems(0).SubItems(2).Text
                Else
                    GKSingleForm.lbnTrosak.Text = LV.SelectedItems(0).SubItems(1).Text
                End If
                GKSingleForm.txtTrosak.Focus()
            Case "Aktivnosti"
                GKSingleForm.txtAktivnost.Text = LV.SelectedItems(0).Text
                If CurrentUser.Language = "English" Then
                    GKSingleForm.lbnAktivnost.Text = LV.SelectedItems(0).SubItems(2).Text
                Else
                    GKSingleForm.lbnAktivnost.Text = LV.SelectedItems(0).SubItems(1).Text
                End If
                GKSingleForm.txtAktivnost.Focus()
            Case "BrzaKupci", "BrzaDobavljaci"
                ' Customer and supplier lookups in BrzaForm copy the local name only, which for
                ' partners is the name and not the city.
                BrzaForm.txtSifra.Text = LV.SelectedItems(0).Text
                BrzaForm.lblNaziv.Text = LV.SelectedItems(0).SubItems(1).Text
                BrzaForm.cmdPrint.Focus()
            Case "BrzaKonta"
                BrzaForm.txtSifra.Text = LV.SelectedItems(0).Text
                If CurrentUser.Language = "English" Then
                    BrzaForm.lblNaziv.Text = LV.SelectedItems(0).SubItems(2).Text
                Else
                    BrzaForm.lblNaziv.Text = LV.SelectedItems(0).SubItems(1).Text
                End If
                BrzaForm.cmdPrint.Focus()
            Case "PrometKonta"
                PrometKontaForm.txtSifra.Text = LV.SelectedItems(0).Text
                If CurrentUser.Language = "English" Then
                    PrometKontaForm.lblNaziv.Text = LV.SelectedItems(0).SubItems(2).Text
                Else
                    PrometKontaForm.lblNaziv.Text = LV.SelectedItems(0).SubItems(1).Text
                End If
                PrometKontaForm.cmdPrint.Focus()

            Case "SSVrsteNaloga"
                SSSingleForm.txtVN.Text = LV.SelectedItems(0).Text
                If CurrentUser.Language = "English" Then
                    SSSingleForm.lbnVN.Text = LV.SelectedItems(0).SubItems(2).Text
                Else
                    SSSingleForm.lbnVN.Text = LV.SelectedItems(0).SubItems(1).Text
                End If
                SSSingleForm.txtNalog.Focus()
            Case "SSPartners"
                SSSingleForm.txtPartner.Text = LV.SelectedItems(0).Text
                SSSingleForm.lbnPartner.Text = LV.SelectedItems(0).SubItems(1).Text
                SSSingleForm.txtDok.Focus()
            Case "SSOpisiLoc"
                SSSingleForm.txtOpisLoc.Text = LV.SelectedItems(0).SubItems(1).Text + " " + txtDopuna.Text
                SSSingleForm.txtOpisEng.Text = LV.SelectedItems(0).SubItems(2).Text + " " + txtDopuna.Text
                SSSingleForm.txtOpisLoc.Focus()
                SSSingleForm.txtOpisLoc.Select()
            Case "SSOpisiEng"
                SSSingleForm.txtOpisEng.Text = LV.SelectedItems(0).SubItems(2).Text + " " + txtDopuna.Text
                SSSingleForm.txtOpisLoc.Text = LV.SelectedItems(0).SubItems(1).Text + " " + txtDopuna.Text
                SSSingleForm.txtOpisEng.Focus()
                SSSingleForm.txtOpisEng.Select()
            Case "SSProtu"
                SSSingleForm.txtProtu.Text = LV.SelectedItems(0).Text
                If CurrentUser.Language = "English" Then
                    SSSingleForm.lbnProtu.Text = LV.SelectedItems(0).SubItems(2).Text
                Else
                    SSSingleForm.lbnProtu.Text = LV.SelectedItems(0).SubItems(1).Text
                End If
                SSSingleForm.txtProtu.Focus()
            Case "SSSifra"
                SSSingleForm.txtSifra.Text = LV.SelectedItems(0).Text
                If CurrentUser.Language = "English" Then
                    SSSingleForm.lbnSifra.Text = LV.SelectedItems(0).SubItems(2).Text
                Else
                    SSSingleForm.lbnSifra.Text = LV.SelectedItems(0).SubItems(1).Text
                End If
                SSSingleForm.txtSifra.Focus()
            Case "BrzaStalna"
                BrzaForm.txtSifra.Text = LV.SelectedItems(0).Text
                If CurrentUser.Language = "English" Then
                    BrzaForm.lblNaziv.Text = LV.SelectedItems(0).SubItems(2).Text
                Else
                    BrzaForm.lblNaziv.Text = LV.SelectedItems(0).SubItems(1).Text
                End If
                BrzaForm.txtSifra.Focus()

            Case "PO_Partner"
                PaymentOrderForm.txtPartner.Text = LV.SelectedItems(0).Text
                PaymentOrderForm.lbnPartner.Text = LV.SelectedItems(0).SubItems(1).Text
                PaymentOrderForm.txtDetails.Focus()
            Case "PO_Details"
                ' Only the tender name is written into the payment order details; the code is not
                ' copied.
                If CurrentUser.Language = "English" Then
                    PaymentOrderForm.txtDetails.Text = LV.SelectedItems(0).SubItems(2).Text
                Else
                    PaymentOrderForm.txtDetails.Text = LV.SelectedItems(0).SubItems(1).Text
                End If
                PaymentOrderForm.txtMinistar.Focus()

            Case "ProjectsFMR"
                FMRTroskoviForm.txtProject.Text = LV.SelectedItems(0).Text
                FMRTroskoviForm.lbnProject.Text = LV.SelectedItems(0).SubItems(1).Text
                FMRTroskoviForm.txtPartner.Focus()
            Case "TransakcijeFMR"
                FMRTroskoviForm.txtTransakcija.Text = LV.SelectedItems(0).Text
                If CurrentUser.Language = "English" Then
                    FMRTroskoviForm.lbnTransakcija.Text = LV.SelectedItems(0).SubItems(2).Text
                Else
                    FMRTroskoviForm.lbnTransakcija.Text = LV.SelectedItems(0).SubItems(1).Text
                End If
                FMRTroskoviForm.txtTransakcija.Focus()
            Case "IzvoriFMR"
                FMRTroskoviForm.txtIzvor.Text = LV.SelectedItems(0).Text
                If CurrentUser.Language = "English" Then
                    FMRTroskoviForm.lbnIzvor.Text = LV.SelectedItems(0).SubItems(2).Text
                Else
                    FMRTroskoviForm.lbnIzvor.Text = LV.SelectedItems(0).SubItems(1).Text
                End If
                FMRTroskoviForm.txtIzvor.Focus()
            Case "TroskoviFMR"
                FMRTroskoviForm.txtTrosak.Text = LV.SelectedItems(0).Text
                If CurrentUser.Language = "English" Then
                    FMRTroskoviForm.lbnTrosak.Text = LV.SelectedItems(0).SubItems(2).Text
                Else
                    FMRTroskoviForm.lbnTrosak.Text = LV.SelectedItems(0).SubItems(1).Text
                End If
                FMRTroskoviForm.txtTrosak.Focus()
            Case "AktivnostiFMR"
                FMRTroskoviForm.txtAktivnost.Text = LV.SelectedItems(0).Text
                If CurrentUser.Language = "English" Then
                    FMRTroskoviForm.lbnAktivnost.Text = LV.SelectedItems(0).SubItems(2).Text
                Else
                    FMRTroskoviForm.lbnAktivnost.Text = LV.SelectedItems(0).SubItems(1).Text
                End If
                FMRTroskoviForm.txtAktivnost.Focus()
            Case "ObrJed"
                GKSingleForm.txtObrJed.Text = LV.SelectedItems(0).Text
                If CurrentUser.Language = "English" Then
                    GKSingleForm.lbnObrJed.Text = LV.SelectedItems(0).SubItems(2).Text
                Else
                    GKSingleForm.lbnObrJed.Text = LV.SelectedItems(0).SubItems(1).Text
                End If
                GKSingleForm.txtObrJed.Focus()
            Case "PartnerFilter"
                ' Builds a comma-separated list of partner codes. An empty box gets "12", then
                ' choosing "40" gives "12,40". Choosing the same code twice adds it twice.
                If FMRTroskoviForm.txfPartner.Text = "" Then
                    FMRTroskoviForm.txfPartner.Text = LV.SelectedItems(0).Text
                Else
                    FMRTroskoviForm.txfPartner.Text = FMRTroskoviForm.txfPartner.Text + "," + LV.SelectedItems(0).Text
                End If
                FMRTroskoviForm.txfPartner.Focus()
            Case "ObrJedFMR"
                FMRTroskoviForm.txtObrJed.Text = LV.SelectedItems(0).Text
                If CurrentUser.Language = "English" Then
                    FMRTroskoviForm.lbnObrJed.Text = LV.SelectedItems(0).SubItems(2).Text
                Else
                    FMRTroskoviForm.lbnObrJed.Text = LV.SelectedItems(0).SubItems(1).Text
                End If
                FMRTroskoviForm.txtObrJed.Focus()
            Case "MjestoIsplate"
                ' Copies the payment place and its account and ignores the constant "0" code.
                ' Focus is not moved.
                UsersForm.txtMjestoIsplate.Text = LV.SelectedItems(0).SubItems(1).Text
                UsersForm.txtMjestoIsplateRacun.Text = LV.SelectedItems(0).SubItems(2).Text
            Case "POMN_Trosak"
                PaymentOrders_MN.txtTrosak.Text = LV.SelectedItems(0).Text
                If CurrentUser.Language = "English" Then
                    PaymentOrders_MN.lbnTrosak.Text = LV.SelectedItems(0).SubItems(2).Text
                Else
                    PaymentOrders_MN.lbnTrosak.Text = LV.SelectedItems(0).SubItems(1).Text
                End If
                PaymentOrders_MN.txtTrosak.Focus()
            Case "POMN_Aktivnost"
                PaymentOrders_MN.txtAktivnost.Text = LV.SelectedItems(0).Text
                If CurrentUser.Language = "English" Then
                    PaymentOrders_MN.lbnAktivnost.Text = LV.SelectedItems(0).SubItems(2).Text
                Else
                    PaymentOrders_MN.lbnAktivnost.Text = LV.SelectedItems(0).SubItems(1).Text
                End If
                PaymentOrders_MN.txtAktivnost.Focus()
            Case "UgovoriOD"
                UgovoriODForm.txtPartner.Text = LV.SelectedItems(0).Text
                UgovoriODForm.lbnPartner.Text = LV.SelectedItems(0).SubItems(1).Text
                UgovoriODForm.txtRata.Focus()
            Case "GKShemaUgovori"
                GKShemaUgovoriForm.txtVN.Text = LV.SelectedItems(0).Text
                If CurrentUser.Language = "English" Then
                    GKShemaUgovoriForm.lbnVN.Text = LV.SelectedItems(0).SubItems(2).Text
                Else
                    GKShemaUgovoriForm.lbnVN.Text = LV.SelectedItems(0).SubItems(1).Text
                End If
                GKShemaUgovoriForm.txtNalog.Focus()
            Case "GKShemaUgovori2"
                GKShemaUgovori2.txtVN.Text = LV.SelectedItems(0).Text
                If CurrentUser.Language = "English" Then
                    GKShemaUgovori2.lbnVN.Text = LV.SelectedItems(0).SubItems(2).Text
                Else
                    GKShemaUgovori2.lbnVN.Text = LV.SelectedItems(0).SubItems(1).Text
                End If
                GKShemaUgovori2.txtNalog.Focus()
            Case "KarticaPartner_Konto"
                KarticaPartner.txtKonto.Text = LV.SelectedItems(0).Text
                ' KarticaPartner always gets the local name.
                KarticaPartner.lbnKonto.Text = LV.SelectedItems(0).SubItems(1).Text
            Case "KarticaPartner_Partner"
                KarticaPartner.txtPartner.Text = LV.SelectedItems(0).Text
                KarticaPartner.lbnPartner.Text = LV.SelectedItems(0).SubItems(1).Text
            Case "Ambalaza"
                ' Activity code and name are copied into the tender customer form; the empty third
                ' column is not used.
                UgovoriKupciAmbalaza.txtSifDjelatnosti.Text = LV.SelectedItems(0).Text
                UgovoriKupciAmbalaza.txtNazivDjelatnosti.Text = LV.SelectedItems(0).SubItems(1).Text
            Case "Operater"
                ' Operator name, registration and phone fill three separate boxes on the tender
                ' customer form.
                UgovoriKupciAmbalaza.txtPrenNaziv.Text = LV.SelectedItems(0).Text
                UgovoriKupciAmbalaza.txtPrenBroj.Text = LV.SelectedItems(0).SubItems(1).Text
                UgovoriKupciAmbalaza.txtPrenTelefon.Text = LV.SelectedItems(0).SubItems(2).Text
            Case "Journal_Partners"
                JournalForm.txtPartner.Text = LV.SelectedItems(0).Text
                JournalForm.lbnPartner.Text = LV.SelectedItems(0).SubItems(1).Text
                JournalForm.cmdRefresh.Focus()
            Case "KontoPartnerPromet_Konto"
                KontoPartnerPromet.txtKonto.Text = LV.SelectedItems(0).Text
                KontoPartnerPromet.lbnKonto.Text = LV.SelectedItems(0).SubItems(1).Text
            Case "KontoPartnerPromet_Partner"
                KontoPartnerPromet.txtPartner.Text = LV.SelectedItems(0).Text
                KontoPartnerPromet.lbnPartner.Text = LV.SelectedItems(0).SubItems(1).Text
            Case "KarticaPartner_ObrJed"
                KarticaPartner.txtPartner.Text = LV.SelectedItems(0).Text
                KarticaPartner.lbnPartner.Text = LV.SelectedItems(0).SubItems(1).Text
            Case "UpitnaIOSFZO"
                UpitnaIOSFZO.txtSifra.Text = LV.SelectedItems(0).Text
                UpitnaIOSFZO.lblNaziv.Text = LV.SelectedItems(0).SubItems(1).Text
            Case "StalnaRekapitulacija"
                UpitnaDatumiFrom.txtBroj.Text = LV.SelectedItems(0).Text
                UpitnaDatumiFrom.lblIzvor.Text = LV.SelectedItems(0).SubItems(1).Text
                UpitnaDatumiFrom.txtBroj.Focus()
            Case "TenderSingleForm"
                ' Selects the combo entry whose ID equals the chosen code. If no entry matches,
                ' the combo's selection stays as it was.
                For i = 0 To TenderSingleForm.cboPartner.Items.Count - 1
                    If TenderSingleForm.cboPartner.Items(i).ID = LV.SelectedItems(0).Text Then
                        TenderSingleForm.cboPartner.SelectedIndex = i
                        Exit For
                    End If
                Next
        End Select
        ' Runs for every key, including keys without a case above, so the dialog always closes
        ' once a row is selected.
        Sviraj("IZLAZ")
        Me.Close()
    End Sub
End Class
