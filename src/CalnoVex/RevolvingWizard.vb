' Builds a filtered report of revolving-fund records and opens it in a DevExpress print preview.
' On load, eight list views are filled with filter values. Five come from the database and three
' from fixed text. Every item starts checked, and a column-header click inverts the checks. A
' combo box offers a contract-status choice. Printaj reads the checked items and the grouping
' radio buttons to build one SQL query, drops rows by contract status in memory, and merges summed
' payments per TenderID before handing the table to rptx_RevolvingWizard.
Imports System.Data.SqlClient
Public Class RevolvingWizard

    ''' <summary>
    ''' Every loader clears its control and rechecks all items. With everything checked, the first
    ''' report covers all data, because Printaj adds no condition for a list whose items are all
    ''' checked.
    ''' </summary>
    Private Sub RevolvingWizard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateLVProjekti()
        PopulateLVParteri()
        PopulateLVLokacije()
        PopulateLVKantoni()
        PopulateLVIzvori()
        PopulateLVVrstaKorisnika()
        PopulateLVVrstaProjekta()
        PopulateLVKvalifikacijaProjekta()
        PopulateCBOUgovoreni()
    End Sub
    ''' <summary>
    ''' Lists only projects the current user can access and that already have revolving records.
    ''' Item Text holds the ProjectID, which Printaj later joins into an IN list.
    ''' </summary>
    Private Sub PopulateLVProjekti()
        Cursor.Current = Cursors.WaitCursor

        Dim strSQL As String = ""

        strSQL = "SELECT dbo.tblProjects.ProjectID, dbo.tblProjects.ProjectShortName, dbo.tblUsersProjects.UserID, dbo.tblUsersProjects.AccessLevel, dbo.tblProjects.BrRacunSpec,  " & vbCrLf
        strSQL = strSQL & " dbo.tblProjects.BrRacunLoc " & vbCrLf
        strSQL = strSQL & " FROM dbo.tblProjects INNER JOIN " & vbCrLf
        strSQL = strSQL & " dbo.tblUsersProjects ON dbo.tblProjects.ProjectID = dbo.tblUsersProjects.ProjectID " & vbCrLf
        ' gUserID is passed through @UserID. AccessLevel 0 hides a project from this user, and WEB
        ' = 1 narrows the list further.
        strSQL = strSQL & " WHERE (dbo.tblUsersProjects.UserID = @UserID) AND (dbo.tblUsersProjects.AccessLevel <> 0) AND (dbo.tblProjects.WEB = 1) " & vbCrLf
        strSQL = strSQL & " AND (dbo.tblProjects.ProjectID IN (SELECT DISTINCT ProjectID FROM dbo.tblRevolving)) "
        strSQL = strSQL & " ORDER BY dbo.tblProjects.ProjectShortName " & vbCrLf

        Dim cmd As New SqlClient.SqlCommand(strSQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        Dim UserIDParam As New SqlParameter("@UserID", SqlDbType.Int)
        UserIDParam.Value = gUserID
        cmd.Parameters.Add(UserIDParam)
        Dim dr As SqlClient.SqlDataReader

        dr = cmd.ExecuteReader
        ' Disposing the command does not close the reader, and rows are still read from dr below.
        cmd.Dispose()

        LVProjekti.Items.Clear()
        Do While dr.Read
            Dim lvI As New ListViewItem
            ' Text gets the raw ProjectID; the short name goes into the second column for display.
            lvI.Text = dr("ProjectID")
            lvI.SubItems.Add(NullToPrazno(dr("ProjectShortName")))
            lvI.Checked = True
            LVProjekti.Items.Add(lvI)
        Loop
        ' The reader is closed before the next loader runs its own command. An open SqlDataReader
        ' blocks other commands on the same connection.
        dr.Close()
        ' Selecting the first row only highlights it; checked state, not selection, drives the
        ' filters.
        If LVProjekti.Items.Count > 0 Then
            LVProjekti.Items(0).Selected = True
        End If

        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Partner names are taken as distinct Korisnik values from tblRevolving, so each name appears
    ''' once.
    ''' </summary>
    Private Sub PopulateLVParteri()
        Cursor.Current = Cursors.WaitCursor

        Dim strSQL As String = ""

        strSQL = "SELECT  DISTINCT Korisnik FROM tblRevolving "
        strSQL = strSQL & " ORDER BY Korisnik  "

        Dim cmd As New SqlClient.SqlCommand(strSQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        Dim dr As SqlClient.SqlDataReader

        dr = cmd.ExecuteReader
        cmd.Dispose()

        LVPartneri.Items.Clear()
        Do While dr.Read
            Dim lvI As New ListViewItem
            ' Text and the visible column both hold the name, and Text is what Printaj binds as a
            ' @PartnerN parameter. A NULL Korisnik goes through NullToPrazno here.
            lvI.Text = NullToPrazno(dr("Korisnik"))
            lvI.SubItems.Add(NullToPrazno(dr("Korisnik")))
            lvI.Checked = True
            LVPartneri.Items.Add(lvI)
        Loop
        dr.Close()
        If LVPartneri.Items.Count > 0 Then
            LVPartneri.Items(0).Selected = True
        End If

        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Offers only cities that some revolving record points to through LokacijaID; Text holds
    ''' GradID for the numeric IN filter.
    ''' </summary>
    Private Sub PopulateLVLokacije()
        Cursor.Current = Cursors.WaitCursor

        Dim strSQL As String = ""

        strSQL = "SELECT GradID,GradNaziv FROM tblGradovi "
        strSQL = strSQL & " WHERE (dbo.tblGradovi.GradID IN (SELECT DISTINCT LokacijaID FROM dbo.tblRevolving)) "
        strSQL = strSQL & " ORDER BY GradNaziv  "

        Dim cmd As New SqlClient.SqlCommand(strSQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        Dim dr As SqlClient.SqlDataReader

        dr = cmd.ExecuteReader
        cmd.Dispose()

        LVLokacije.Items.Clear()
        Do While dr.Read
            Dim lvI As New ListViewItem
            lvI.Text = dr("GradID")
            lvI.SubItems.Add(NullToPrazno(dr("GradNaziv")))
            lvI.Checked = True
            LVLokacije.Items.Add(lvI)
        Loop
        dr.Close()
        If LVLokacije.Items.Count > 0 Then
            LVLokacije.Items(0).Selected = True
        End If

        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Regions are derived from the cities that have revolving records, so a region appears only
    ''' when at least one of its cities is used.
    ''' </summary>
    Private Sub PopulateLVKantoni()
        Cursor.Current = Cursors.WaitCursor

        Dim strSQL As String = ""

        ' ISNULL plus the non-empty test drops missing regions, so dr("Regija") is never DBNull
        ' here. DISTINCT collapses cities sharing a region; for example, three cities in one
        ' region give one item.
        strSQL = "SELECT DISTINCT ISNULL(Regija,'') AS Regija FROM tblGradovi "
        strSQL = strSQL & " WHERE (dbo.tblGradovi.GradID IN (SELECT DISTINCT LokacijaID FROM dbo.tblRevolving)) "
        strSQL = strSQL & " AND ISNULL(Regija,'')<>'' "
        strSQL = strSQL & " ORDER BY Regija  "

        Dim cmd As New SqlClient.SqlCommand(strSQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        Dim dr As SqlClient.SqlDataReader

        dr = cmd.ExecuteReader
        cmd.Dispose()

        LVKantoni.Items.Clear()
        Do While dr.Read
            Dim lvI As New ListViewItem
            lvI.Text = dr("Regija")
            lvI.SubItems.Add(NullToPrazno(dr("Regija")))
            lvI.Checked = True
            LVKantoni.Items.Add(lvI)
        Loop
        dr.Close()
        If LVKantoni.Items.Count > 0 Then
            LVKantoni.Items(0).Selected = True
        End If

        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Funding sources are limited to IDs present in tblRevolving and ordered by ID, not by name;
    ''' Text holds IzvorID.
    ''' </summary>
    Private Sub PopulateLVIzvori()
        Cursor.Current = Cursors.WaitCursor

        Dim strSQL As String = ""

        strSQL = "SELECT IzvorID, IzvorNazivLoc FROM tblIzvori "
        strSQL = strSQL & " WHERE (dbo.tblIzvori.IzvorID IN (SELECT DISTINCT IzvorID FROM dbo.tblRevolving)) "
        strSQL = strSQL & " ORDER BY IzvorID  "

        Dim cmd As New SqlClient.SqlCommand(strSQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        Dim dr As SqlClient.SqlDataReader

        dr = cmd.ExecuteReader
        cmd.Dispose()

        LVIzvori.Items.Clear()
        Do While dr.Read
            Dim lvI As New ListViewItem
            lvI.Text = dr("IzvorID")
            lvI.SubItems.Add(NullToPrazno(dr("IzvorNazivLoc")))
            lvI.Checked = True
            LVIzvori.Items.Add(lvI)
        Loop
        dr.Close()
        If LVIzvori.Items.Count > 0 Then
            LVIzvori.Items(0).Selected = True
        End If

        Cursor.Current = Cursors.Default
    End Sub
    Private Sub PopulateLVVrstaKorisnika()
        Cursor.Current = Cursors.WaitCursor

        Dim lvI As ListViewItem
        LVVrsteKorisnika.Items.Clear()

        Dim strTemp As String = ""

        strTemp = "Fizičke osobe (obrtnici)"
        lvI = New ListViewItem
        lvI.Text = strTemp
        lvI.SubItems.Add(strTemp)
        lvI.Checked = True
        LVVrsteKorisnika.Items.Add(lvI)

        strTemp = "Druge fizičke osobe"
        lvI = New ListViewItem
        lvI.Text = strTemp
        lvI.SubItems.Add(strTemp)
        lvI.Checked = True
        LVVrsteKorisnika.Items.Add(lvI)

        strTemp = "Privredne društva"
        lvI = New ListViewItem
        lvI.Text = strTemp
        lvI.SubItems.Add(strTemp)
        lvI.Checked = True
        LVVrsteKorisnika.Items.Add(lvI)

        strTemp = "Općine/Gradovi"
        lvI = New ListViewItem
        lvI.Text = strTemp
        lvI.SubItems.Add(strTemp)
        lvI.Checked = True
        LVVrsteKorisnika.Items.Add(lvI)

        strTemp = "Federalni organi i tijela/vanbudžetski korisnici"
        lvI = New ListViewItem
        lvI.Text = strTemp
        lvI.SubItems.Add(strTemp)
        lvI.Checked = True
        LVVrsteKorisnika.Items.Add(lvI)

        strTemp = "Ustanove/javne ustanove"
        lvI = New ListViewItem
        lvI.Text = strTemp
        lvI.SubItems.Add(strTemp)
        lvI.Checked = True
        LVVrsteKorisnika.Items.Add(lvI)

        strTemp = "Neprofitne organizacije"
        lvI = New ListViewItem
        lvI.Text = strTemp
        lvI.SubItems.Add(strTemp)
        lvI.Checked = True
        LVVrsteKorisnika.Items.Add(lvI)

        If LVVrsteKorisnika.Items.Count > 0 Then
            LVVrsteKorisnika.Items(0).Selected = True
        End If

        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Fixed project types, compared as exact strings against tblRevolving.VrstaProjekta in
    ''' Printaj.
    ''' </summary>
    Private Sub PopulateLVVrstaProjekta()
        Cursor.Current = Cursors.WaitCursor

        Dim lvI As ListViewItem
        LVVrsteProjekta.Items.Clear()

        Dim strTemp As String = ""

        strTemp = "Stambeni objekti"
        lvI = New ListViewItem
        lvI.Text = strTemp
        lvI.SubItems.Add(strTemp)
        lvI.Checked = True
        LVVrsteProjekta.Items.Add(lvI)

        strTemp = "Nestambeni objekti"
        lvI = New ListViewItem
        lvI.Text = strTemp
        lvI.SubItems.Add(strTemp)
        lvI.Checked = True
        LVVrsteProjekta.Items.Add(lvI)

        strTemp = "Industrijski procesi"
        lvI = New ListViewItem
        lvI.Text = strTemp
        lvI.SubItems.Add(strTemp)
        lvI.Checked = True
        LVVrsteProjekta.Items.Add(lvI)

        strTemp = "Javna rasvjeta"
        lvI = New ListViewItem
        lvI.Text = strTemp
        lvI.SubItems.Add(strTemp)
        lvI.Checked = True
        LVVrsteProjekta.Items.Add(lvI)

        strTemp = "Aktivnosti i procesi u komunalnim uslugama"
        lvI = New ListViewItem
        lvI.Text = strTemp
        lvI.SubItems.Add(strTemp)
        lvI.Checked = True
        LVVrsteProjekta.Items.Add(lvI)

        If LVVrsteProjekta.Items.Count > 0 Then
            LVVrsteProjekta.Items(0).Selected = True
        End If

        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Fixed qualification texts, compared as exact strings against
    ''' tblRevolving.KvalifikacijaProjekta. The list is named Klasifikacija, while the parameters
    ''' are named Kvalifikacija.
    ''' </summary>
    Private Sub PopulateLVKvalifikacijaProjekta()
        Cursor.Current = Cursors.WaitCursor

        Dim lvI As ListViewItem
        LVKlasifikacijaProjekta.Items.Clear()

        Dim strTemp As String = ""

        strTemp = "Smanjenje potrošnje ukupne (toplotne i električne) energije najmanje za 20% na godišnjem nivou"
        lvI = New ListViewItem
        lvI.Text = strTemp
        lvI.SubItems.Add(strTemp)
        lvI.Checked = True
        LVKlasifikacijaProjekta.Items.Add(lvI)

        strTemp = "Smanjenje emisija CO2 najmanje za 20% na godišnjem nivou"
        lvI = New ListViewItem
        lvI.Text = strTemp
        lvI.SubItems.Add(strTemp)
        lvI.Checked = True
        LVKlasifikacijaProjekta.Items.Add(lvI)

        If LVKlasifikacijaProjekta.Items.Count > 0 Then
            LVKlasifikacijaProjekta.Items(0).Selected = True
        End If

        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' A header click inverts each item rather than checking all. For example, with 5 items of
    ''' which 2 are checked, 3 end up checked. Since loaders check everything, the first click
    ''' clears the list.
    ''' </summary>
    Private Sub LVProjekti_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVProjekti.ColumnClick
        Dim i As Integer

        For i = 0 To LVProjekti.Items.Count - 1
            LVProjekti.Items(i).Checked = Not LVProjekti.Items(i).Checked
        Next
    End Sub
    ''' <summary>
    ''' Same inversion for regions. Clearing every item here removes the region filter rather than
    ''' excluding all regions, because Printaj skips an empty selection.
    ''' </summary>
    Private Sub LVKantoni_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVKantoni.ColumnClick
        Dim i As Integer

        For i = 0 To LVKantoni.Items.Count - 1
            LVKantoni.Items(i).Checked = Not LVKantoni.Items(i).Checked
        Next
    End Sub
    Private Sub LVPartneri_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVPartneri.ColumnClick
        Dim i As Integer

        For i = 0 To LVPartneri.Items.Count - 1
            LVPartneri.Items(i).Checked = Not LVPartneri.Items(i).Checked
        Next
    End Sub
    Private Sub LVLokacije_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVLokacije.ColumnClick
        Dim i As Integer

        For i = 0 To LVLokacije.Items.Count - 1
            LVLokacije.Items(i).Checked = Not LVLokacije.Items(i).Checked
        Next
    End Sub
    Private Sub LVIzvori_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVIzvori.ColumnClick
        Dim i As Integer

        For i = 0 To LVIzvori.Items.Count - 1
            LVIzvori.Items(i).Checked = Not LVIzvori.Items(i).Checked
        Next
    End Sub
    Private Sub LVVrsteKorisnika_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVVrsteKorisnika.ColumnClick
        Dim i As Integer

        For i = 0 To LVVrsteKorisnika.Items.Count - 1
            LVVrsteKorisnika.Items(i).Checked = Not LVVrsteKorisnika.Items(i).Checked
        Next
    End Sub
    Private Sub LVVrsteProjekta_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVVrsteProjekta.ColumnClick
        Dim i As Integer

        For i = 0 To LVVrsteProjekta.Items.Count - 1
            LVVrsteProjekta.Items(i).Checked = Not LVVrsteProjekta.Items(i).Checked
        Next
    End Sub
    Private Sub LVKlasifikacijaProjekta_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LVKlasifikacijaProjekta.ColumnClick
        Dim i As Integer

        For i = 0 To LVKlasifikacijaProjekta.Items.Count - 1
            LVKlasifikacijaProjekta.Items(i).Checked = Not LVKlasifikacijaProjekta.Items(i).Checked
        Next
    End Sub
    ''' <summary>
    ''' The three entries are added in a fixed order. Printaj tests SelectedIndex, not the ID field,
    ''' so reordering these adds changes which rows are kept.
    ''' </summary>
    Private Sub PopulateCBOUgovoreni()
        cboUgovoreni.Items.Clear()
        Dim FH As New clsComboHolder

        FH.ID = 0
        FH.Naziv = "SVI"
        cboUgovoreni.Items.Add(FH)
        FH = Nothing

        FH = New clsComboHolder
        FH.ID = 1
        FH.Naziv = "Ugovoreni"
        cboUgovoreni.Items.Add(FH)
        FH = Nothing

        FH = New clsComboHolder
        FH.ID = 2
        FH.Naziv = "Neugovoreni"
        cboUgovoreni.Items.Add(FH)
        FH = Nothing

        ' Index 0 keeps every row, so no contract filtering happens unless the user changes it.
        cboUgovoreni.SelectedIndex = 0
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Printaj()
    End Sub
    ''' <summary>
    ''' Turns the current checks and choices into one query. A condition is added only when a list
    ''' is partly checked. Rows are then dropped by contract status, payments are merged in, and the
    ''' preview is shown.
    ''' </summary>
    Private Sub Printaj()

        Dim strSQL As String = ""

        Cursor.Current = Cursors.WaitCursor

        Dim i As Integer
        Dim strProject As String = ""
        Dim strLokacije As String = ""
        Dim strPartneri As String = ""
        Dim strKantoni As String = ""
        Dim strIzvori As String = ""
        Dim strVrsteKorisnika As String = ""
        Dim strVrsteProjekta As String = ""
        Dim strKvalifikacijeProjekta As String = ""

        Dim lstPartneri As New List(Of SqlParameter)
        Dim lstKantoni As New List(Of SqlParameter)
        Dim lstVrsteKorisnika As New List(Of SqlParameter)
        Dim lstVrsteProjekta As New List(Of SqlParameter)
        Dim lstKvalifikacije As New List(Of SqlParameter)
        Dim sqlParams As New List(Of SqlParameter)

        ' Projects, locations and sources hold numeric IDs in Text and are joined as literal
        ' comma-separated lists. For example, checking IDs 4 and 9 gives "4,9".
        For i = 0 To LVProjekti.CheckedItems.Count - 1
            If i = 0 Then
                strProject = LVProjekti.CheckedItems(i).Text
            Else
                strProject = strProject & "," & LVProjekti.CheckedItems(i).Text
            End If
        Next
        strLokacije = ""
        For i = 0 To LVLokacije.CheckedItems.Count - 1
            If i = 0 Then
                strLokacije = LVLokacije.CheckedItems(i).Text
            Else
                strLokacije = strLokacije & "," & LVLokacije.CheckedItems(i).Text
            End If
        Next
        strPartneri = ""
        ' Text-valued lists get numbered parameter names instead of literals. For example, three
        ' checked partners give "@Partner0,@Partner1,@Partner2", with one SqlParameter built per
        ' name.
        For i = 0 To LVPartneri.CheckedItems.Count - 1
            If i = 0 Then
                strPartneri = "@Partner" & i
            Else
                strPartneri = strPartneri & ",@Partner" & i
            End If
            ' Parameters are collected per list and copied into sqlParams only if that list's IN
            ' clause is actually added. The command therefore never carries parameters that the
            ' SQL does not reference.
            lstPartneri.Add(New SqlParameter("@Partner" & i, LVPartneri.CheckedItems(i).Text))
        Next
        strKantoni = ""
        For i = 0 To LVKantoni.CheckedItems.Count - 1
            If i = 0 Then
                strKantoni = "@Kanton" & i
            Else
                strKantoni = strKantoni & ",@Kanton" & i
            End If
            lstKantoni.Add(New SqlParameter("@Kanton" & i, LVKantoni.CheckedItems(i).Text))
        Next
        strIzvori = ""
        For i = 0 To LVIzvori.CheckedItems.Count - 1
            If i = 0 Then
                strIzvori = LVIzvori.CheckedItems(i).Text
            Else
                strIzvori = strIzvori & "," & LVIzvori.CheckedItems(i).Text
            End If
        Next
        strVrsteKorisnika = ""
        For i = 0 To LVVrsteKorisnika.CheckedItems.Count - 1
            If i = 0 Then
                strVrsteKorisnika = "@VrstaKorisnika" & i
            Else
                strVrsteKorisnika = strVrsteKorisnika & ",@VrstaKorisnika" & i
            End If
            lstVrsteKorisnika.Add(New SqlParameter("@VrstaKorisnika" & i, LVVrsteKorisnika.CheckedItems(i).Text))
        Next
        strVrsteProjekta = ""
        For i = 0 To LVVrsteProjekta.CheckedItems.Count - 1
            If i = 0 Then
                strVrsteProjekta = "@VrstaProjekta" & i
            Else
                strVrsteProjekta = strVrsteProjekta & ",@VrstaProjekta" & i
            End If
            lstVrsteProjekta.Add(New SqlParameter("@VrstaProjekta" & i, LVVrsteProjekta.CheckedItems(i).Text))
        Next
        strKvalifikacijeProjekta = ""
        For i = 0 To LVKlasifikacijaProjekta.CheckedItems.Count - 1
            If i = 0 Then
                strKvalifikacijeProjekta = "@Kvalifikacija" & i
            Else
                strKvalifikacijeProjekta = strKvalifikacijeProjekta & ",@Kvalifikacija" & i
            End If
            lstKvalifikacije.Add(New SqlParameter("@Kvalifikacija" & i, LVKlasifikacijaProjekta.CheckedItems(i).Text))
        Next

        ' The first radio button found checked, in this order, decides which column is exposed as
        ' GRUPA. The report receives that column alongside the fixed columns that follow.
        strSQL = " SELECT  "
        If rbPoProjektu.Checked = True Then
            strSQL = strSQL & " dbo.tblProjects.ProjectShortName AS GRUPA, "
        ElseIf rbLokacija.Checked = True Then
            strSQL = strSQL & " dbo.tblGradovi.GradNaziv AS GRUPA, "
        ElseIf rbKanton.Checked = True Then
            strSQL = strSQL & " dbo.tblGradovi.Regija AS GRUPA, "
        ElseIf rbVrstaProjekta.Checked = True Then
            strSQL = strSQL & " dbo.tblRevolving.VrstaProjekta AS GRUPA, "
        ElseIf rbVrstaKorisnika.Checked = True Then
            strSQL = strSQL & " dbo.tblRevolving.VrstaKorisnika AS GRUPA, "
        ElseIf rbKvalifikacijaProjekta.Checked = True Then
            strSQL = strSQL & " dbo.tblRevolving.KvalifikacijaProjekta AS GRUPA, "
        ElseIf rbKlijent.Checked = True Then
            strSQL = strSQL & " dbo.tblRevolving.Korisnik AS GRUPA, "
        End If
        ' In T-SQL, concatenating with a NULL RedniBroj or BrojProtokola yields NULL under default
        ' settings, so BrojProtokola can come back empty.
        strSQL = strSQL & " dbo.tblRevolving.TenderID, dbo.tblProjects.ProjectShortName AS Projekat, dbo.tblRevolving.RedniBroj + ' ' + dbo.tblRevolving.BrojProtokola AS BrojProtokola, dbo.tblRevolving.NazivProjekta, dbo.tblRevolving.Korisnik,  " & vbCrLf
        strSQL = strSQL & " dbo.tblGradovi.Regija AS Kanton, dbo.tblGradovi.GradNaziv AS Lokacija, dbo.tblRevolving.VrstaKorisnika, dbo.tblRevolving.VrstaProjekta, dbo.tblRevolving.KvalifikacijaProjekta,  " & vbCrLf
        ' ISPLACENO starts at 0.00 for every row and is overwritten after the payment query.
        ' Tenders without payment rows keep 0.00.
        strSQL = strSQL & " dbo.tblRevolving.KvalifikacijaPosto, dbo.tblIzvori.IzvorNazivLoc AS Izvor, dbo.tblRevolving.SVE AS SKOR, dbo.tblRevolving.UGOVORENO AS UGOVORENO, 0.00 AS ISPLACENO,  " & vbCrLf
        ' UG turns a NULL RedniBroj into an empty string so the "-U" test below can call ToString
        ' and Contains on every row.
        strSQL = strSQL & " dbo.tblRevolving.Napomena, ISNULL(dbo.tblRevolving.RedniBroj,'') AS UG " & vbCrLf

        strSQL = strSQL & " FROM dbo.tblRevolving INNER JOIN " & vbCrLf
        strSQL = strSQL & " dbo.tblGradovi ON dbo.tblRevolving.LokacijaID = dbo.tblGradovi.GradID INNER JOIN " & vbCrLf
        strSQL = strSQL & " dbo.tblProjects ON dbo.tblRevolving.ProjectID = dbo.tblProjects.ProjectID INNER JOIN " & vbCrLf
        strSQL = strSQL & " dbo.tblIzvori ON dbo.tblRevolving.IzvorID = dbo.tblIzvori.IzvorID " & vbCrLf
        ' WHERE 1=1 lets each optional condition start with AND, whichever ones end up present.
        strSQL = strSQL & " WHERE 1=1 "

        ' An empty string means nothing was checked, and that is treated like everything checked:
        ' no condition is added. The empty Then branch skips the filter when all items are
        ' checked.
        If Not strProject = "" Then
            If LVProjekti.Items.Count = LVProjekti.CheckedItems.Count Then
            Else
                strSQL = strSQL & " AND dbo.tblRevolving.ProjectID IN (" & strProject & ") "
            End If
        End If
        If Not strLokacije = "" Then
            If LVLokacije.Items.Count = LVLokacije.CheckedItems.Count Then
            Else
                strSQL = strSQL & " AND dbo.tblRevolving.LokacijaID IN (" & strLokacije & ") "
            End If
        End If
        If Not strPartneri = "" Then
            If LVPartneri.Items.Count = LVPartneri.CheckedItems.Count Then
            Else
                ' Korisnik is compared against the bound @PartnerN values, so names with quotes
                ' need no escaping.
                strSQL = strSQL & " AND dbo.tblRevolving.Korisnik IN (" & strPartneri & ") "
                sqlParams.AddRange(lstPartneri)
            End If
        End If
        If Not strKantoni = "" Then
            If LVKantoni.Items.Count = LVKantoni.CheckedItems.Count Then
            Else
                strSQL = strSQL & " AND dbo.tblGradovi.Regija IN (" & strKantoni & ") "
                sqlParams.AddRange(lstKantoni)
            End If
        End If
        If Not strIzvori = "" Then
            If LVIzvori.Items.Count = LVIzvori.CheckedItems.Count Then
            Else
                strSQL = strSQL & " AND dbo.tblRevolving.IzvorID IN (" & strIzvori & ") "
            End If
        End If
        If Not strVrsteKorisnika = "" Then
            If LVVrsteKorisnika.Items.Count = LVVrsteKorisnika.CheckedItems.Count Then
            Else
                strSQL = strSQL & " AND dbo.tblRevolving.VrstaKorisnika IN (" & strVrsteKorisnika & ") "
                sqlParams.AddRange(lstVrsteKorisnika)
            End If
        End If
        If Not strVrsteProjekta = "" Then
            If LVVrsteProjekta.Items.Count = LVVrsteProjekta.CheckedItems.Count Then
            Else
                strSQL = strSQL & " AND dbo.tblRevolving.VrstaProjekta IN (" & strVrsteProjekta & ") "
                sqlParams.AddRange(lstVrsteProjekta)
            End If
        End If
        If Not strKvalifikacijeProjekta = "" Then
            If LVKlasifikacijaProjekta.Items.Count = LVKlasifikacijaProjekta.CheckedItems.Count Then
            Else
                strSQL = strSQL & " AND dbo.tblRevolving.KvalifikacijaProjekta IN (" & strKvalifikacijeProjekta & ") "
                sqlParams.AddRange(lstKvalifikacije)
            End If
        End If

        strSQL = strSQL & "ORDER BY dbo.tblRevolving.TenderID " & vbCrLf

        Dim cmd As New SqlClient.SqlCommand(strSQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddRange(sqlParams.ToArray())

        Dim da As SqlClient.SqlDataAdapter
        Dim dtUgovori As DataTable
        da = New SqlClient.SqlDataAdapter(cmd)
        dtUgovori = New DataTable
        da.Fill(dtUgovori)
        da.Dispose()
        cmd.Dispose()

        ' Contract status is decided in memory after the query, from the UG text. Index 1 keeps
        ' rows whose UG contains "-U", and index 2 keeps the rest. For example, UG "12-U" survives
        ' index 1, while an empty UG survives only index 2.
        If cboUgovoreni.SelectedIndex > 0 Then
            ' Walking from the last row down means RemoveAt never shifts a row that has not been
            ' checked yet.
            For i = dtUgovori.Rows.Count - 1 To 0 Step -1
                If cboUgovoreni.SelectedIndex = 1 Then
                    If Not dtUgovori.Rows(i).Item("UG").ToString.Contains("-U") Then
                        dtUgovori.Rows.RemoveAt(i)
                    End If
                Else
                    If dtUgovori.Rows(i).Item("UG").ToString.Contains("-U") Then
                        dtUgovori.Rows.RemoveAt(i)
                    End If
                End If
            Next
            dtUgovori.AcceptChanges()
        End If

        '1. punimo isplate
        strSQL = " SELECT TenderID, SUM(Iznos) AS IZNOS " & vbCrLf
        strSQL = strSQL & " FROM dbo.tblRevolvingSituacije " & vbCrLf
        strSQL = strSQL & " GROUP BY TenderID " & vbCrLf

        cmd = New SqlClient.SqlCommand(strSQL, AppGetDB())
        cmd.CommandType = CommandType.Text

        da = New SqlClient.SqlDataAdapter(cmd)
        Dim dtIsplate As New DataTable()
        da.Fill(dtIsplate)
        da.Dispose()
        cmd.Dispose()

        Dim dr As DataRow
        ' GROUP BY yields one row per TenderID, so the key is unique and Rows.Find can look up a
        ' tender's total directly.
        dtIsplate.PrimaryKey = {dtIsplate.Columns("TenderID")}
        'prolazimo po ugovorima...
        For i = 0 To dtUgovori.Rows.Count - 1
            dr = dtIsplate.Rows.Find(dtUgovori.Rows(i).Item("TenderID"))
            If Not dr Is Nothing Then
                ' For example, a tender with payment rows of 1000 and 500 gets ISPLACENO 1500.
                dtUgovori.Rows(i).Item("ISPLACENO") = dr("IZNOS")
            End If
        Next
        ' AcceptChanges marks the edited rows as unchanged before the table is passed to the
        ' report.
        dtUgovori.AcceptChanges()

        Dim rpt As DevExpress.XtraReports.UI.XtraReport
        ' The report is built from the in-memory table, so it reflects both the SQL filters and
        ' the contract-status removal.
        rpt = New rptx_RevolvingWizard(dtUgovori)

        ' The ReportPrintTool shows the report in DevExpress's ribbon preview window, where
        ' printing is done.
        Dim pt As New DevExpress.XtraReports.UI.ReportPrintTool(rpt, False)
        pt.ShowRibbonPreview()

        dtUgovori.Dispose()
        dtIsplate.Dispose()

        Cursor.Current = Cursors.Default
    End Sub

End Class
