''' <summary>
''' Lists revolving records from tblRevolving, joined with partner, city and project names, in the
''' LV list under a row of filter boxes that are sized and placed to sit above its columns. Loading
''' fills every filter combo while myLoading is True, so their change events do not query; it then
''' clears the flag and runs PopulateLV once. Each later filter edit reruns PopulateLV, which builds
''' one query from all non-empty filters. New, modify and print open the RevolvingSingle or
''' RevolvingOptions forms with TenderID values from the list. Delete acts directly on the database
''' and then reloads the list.
''' </summary>
Public Class RevolvingForm
    ''' <summary>
    ''' Set by UserRights for read-only users; Modify and Delete both return early while it is True,
    ''' so Enter, Delete and double-click do nothing either.
    ''' </summary>
    Private MyReadOnly As Boolean = False
    Friend MyRepopulate As Boolean = True

    ''' <summary>
    ''' Detached while PopulateLV fills the list and attached again afterwards; LV_ColumnClick keeps
    ''' the current sort column and direction here.
    ''' </summary>
    Private lvwColumnSorter As ListViewColumnSorter

    Dim myTitle As String = "Revolving"
    ''' <summary>
    ''' True while Load fills the combos, since setting SelectedIndex raises the change handlers;
    ''' PopulateLV and every filter handler return at once while it is set.
    ''' </summary>
    Dim myLoading As Boolean = True

    Private Sub RevolvingForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        myLoading = True

        ' Resursi and UserRights run before any data is loaded, so captions and hidden buttons are
        ' in place when the first rows appear.
        Resursi()
        UserRights()

        PopulateCBOObveznik()
        PopulateCBOLokacija()
        PopulateCBOProject()
        PopulateCBOVrstaKorisnika()
        PopulateCBOVrstaProjekta()
        PopulateCBOKvalifikacija()

        ' Cleared only after all six combos are filled; if PopulateLV ran before this, it would
        ' return without loading anything.
        myLoading = False

        ' On this first call lvwColumnSorter is still Nothing, so PopulateLV leaves the list
        ' unsorted until the sorter is attached below.
        PopulateLV()

        'set up the ColumnSorter
        lvwColumnSorter = New ListViewColumnSorter()
        LV.ListViewItemSorter = lvwColumnSorter

    End Sub

    Public Sub New()

        InitializeComponent()

        ' Called right after InitializeComponent, because the layout reads LV's width and column
        ' widths, which exist only once the designer code has run.
        PostaviVelicinuForme()

    End Sub

    Private Sub PostaviVelicinuForme()

        ' The form takes the screen's working area less a fixed margin, and LV's width is read
        ' afterwards, so the column stretch below depends on the screen size.
        Me.Width = Screen.PrimaryScreen.WorkingArea.Width - 40
        Me.Height = Screen.PrimaryScreen.WorkingArea.Height - 100
        Me.StartPosition = FormStartPosition.CenterScreen

        'raširi kolone ListView-a ako ima viška prostora
        Dim Razlika As Integer = LV.Width - 838 - 40
        Dim i As Integer

        If Razlika > 100 Then
            ' CInt rounds the share to the nearest whole number, so the total added can differ
            ' from Razlika by a few pixels.
            Razlika = CInt(Razlika / LV.Columns.Count)
            For i = 0 To LV.Columns.Count - 1
                LV.Columns(i).Width = LV.Columns(i).Width + Razlika
            Next
        End If

        ' Each filter box is placed at the summed width of the columns to its left plus 12, with
        ' its column's width, so it sits over that column. The first box starts at 32 and is 20
        ' narrower.
        txtSifra.Location = New Point(32, 12)
        txtSifra.Size = New System.Drawing.Size(LV.Columns(0).Width - 20, 21)

        cboProjekat.Location = New Point(LV.Columns(0).Width + 12, 12)
        cboProjekat.Size = New System.Drawing.Size(LV.Columns(1).Width, 21)

        txtProgram.Location = New Point(LV.Columns(0).Width + LV.Columns(1).Width + 12, 12)
        txtProgram.Size = New System.Drawing.Size(LV.Columns(2).Width, 21)

        cboObveznik.Location = New Point(LV.Columns(0).Width + LV.Columns(1).Width + LV.Columns(2).Width + 12, 12)
        cboObveznik.Size = New System.Drawing.Size(LV.Columns(3).Width, 21)

        cboLokacija.Location = New Point(LV.Columns(0).Width + LV.Columns(1).Width + LV.Columns(2).Width + LV.Columns(3).Width + 12, 12)
        cboLokacija.Size = New System.Drawing.Size(LV.Columns(4).Width, 21)

        cboVrstaKorisnika.Location = New Point(LV.Columns(0).Width + LV.Columns(1).Width + LV.Columns(2).Width + LV.Columns(3).Width + LV.Columns(4).Width + 12, 12)
        cboVrstaKorisnika.Size = New System.Drawing.Size(LV.Columns(5).Width, 21)

        cboVrstaProjekta.Location = New Point(LV.Columns(0).Width + LV.Columns(1).Width + LV.Columns(2).Width + LV.Columns(3).Width + LV.Columns(4).Width + LV.Columns(5).Width + 12, 12)
        cboVrstaProjekta.Size = New System.Drawing.Size(LV.Columns(6).Width, 21)

        cboKvalifikacija.Location = New Point(LV.Columns(0).Width + LV.Columns(1).Width + LV.Columns(2).Width + LV.Columns(3).Width + LV.Columns(4).Width + LV.Columns(5).Width + LV.Columns(6).Width + 12, 12)
        cboKvalifikacija.Size = New System.Drawing.Size(LV.Columns(7).Width, 21)

        txtNaziv.Location = New Point(LV.Columns(0).Width + LV.Columns(1).Width + LV.Columns(2).Width + LV.Columns(3).Width + LV.Columns(4).Width + LV.Columns(5).Width + LV.Columns(6).Width + LV.Columns(7).Width + 12, 12)
        txtNaziv.Size = New System.Drawing.Size(LV.Columns(8).Width, 21)

        txtKanton.Location = New Point(LV.Columns(0).Width + LV.Columns(1).Width + LV.Columns(2).Width + LV.Columns(3).Width + LV.Columns(4).Width + LV.Columns(5).Width + LV.Columns(6).Width + LV.Columns(7).Width + LV.Columns(8).Width + 12, 12)
        txtKanton.Size = New System.Drawing.Size(LV.Columns(9).Width, 21)

        txtNapomena.Location = New Point(LV.Columns(0).Width + LV.Columns(1).Width + LV.Columns(2).Width + LV.Columns(3).Width + LV.Columns(4).Width + LV.Columns(5).Width + LV.Columns(6).Width + LV.Columns(7).Width + LV.Columns(8).Width + LV.Columns(9).Width + 12, 12)
        ' This box reuses the width of column 9 rather than that of column 10, under which it
        ' sits.
        txtNapomena.Size = New System.Drawing.Size(LV.Columns(9).Width, 21)
    End Sub

    Friend Sub PopulateLV()
        ' Skipped during Load; the handlers check the flag as well, but this guard also covers
        ' callers from outside, since the method is Friend.
        If myLoading Then
            Return
        End If

        Dim sSQL As String
        Dim myCMD As SqlClient.SqlCommand
        Dim myReader As SqlClient.SqlDataReader
        Dim myItem As ListViewItem

        Cursor.Current = Cursors.WaitCursor
        LV.BeginUpdate()

        LV.Items.Clear()
        ' The sorter is removed so that each Add does not re-sort the list; it is put back at the
        ' end so that header clicks still work.
        LV.ListViewItemSorter = Nothing

        sSQL = "SELECT dbo.tblRevolving.TenderID, dbo.tblRevolving.PartnerID, dbo.tblRevolving.LokacijaID, dbo.tblRevolving.VrstaKorisnika, dbo.tblRevolving.VrstaProjekta, dbo.tblRevolving.KvalifikacijaProjekta,  " & vbCrLf
        sSQL = sSQL & " dbo.tblRevolving.KvalifikacijaPosto, dbo.tblRevolving.NazivProjekta, dbo.tblRevolving.Napomena, dbo.tblRevolving.ProjectID, dbo.tblRevolving.RedniBroj, dbo.tblRevolving.BrojProtokola,  " & vbCrLf
        sSQL = sSQL & " dbo.tblRevolving.IzvorID, dbo.tblPartners.PartnerName, dbo.tblGradovi.GradNaziv, dbo.tblGradovi.Regija, " & vbCrLf
        sSQL = sSQL & " dbo.tblProjects.ProjectShortName, dbo.tblRevolving.RedniBroj, dbo.tblRevolving.SVE "
        sSQL = sSQL & " FROM dbo.tblRevolving INNER JOIN " & vbCrLf
        sSQL = sSQL & " dbo.tblPartners ON dbo.tblRevolving.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbCrLf
        sSQL = sSQL & " dbo.tblGradovi ON dbo.tblRevolving.LokacijaID = dbo.tblGradovi.GradID INNER JOIN " & vbCrLf
        sSQL = sSQL & " dbo.tblProjects ON dbo.tblProjects.ProjectID=dbo.tblRevolving.ProjectID "
        ' 1=1 lets every filter below be appended with a leading AND, whichever ones are set.
        sSQL = sSQL & " WHERE 1=1 "

        If Me.txtSifra.Text <> "" Then
            ' This is a prefix match on the key cast to text, so typing 12 matches 12, 120 and
            ' 1234.
            sSQL = sSQL & " AND CAST(dbo.tblRevolving.TenderID AS NVARCHAR) LIKE @Sifra + '%' "
        End If

        ' A filter applies only when the combo's text is non-empty, so the blank first entry added
        ' by each Populate method removes that filter.
        If Me.cboObveznik.Text <> "" Then
            sSQL = sSQL & " AND dbo.tblRevolving.PartnerID= " & Me.cboObveznik.SelectedItem.ID & " "
        End If

        If Me.cboLokacija.Text <> "" Then
            sSQL = sSQL & " AND dbo.tblRevolving.LokacijaID= " & Me.cboLokacija.SelectedItem.ID & " "
        End If

        If Me.cboVrstaKorisnika.Text <> "" Then
            ' The fixed-list combos store the display text as ID, so the stored column is compared
            ' with that exact text.
            sSQL = sSQL & " AND dbo.tblRevolving.VrstaKorisnika='" & Me.cboVrstaKorisnika.SelectedItem.ID & "' "
        End If

        If Me.cboVrstaProjekta.Text <> "" Then
            sSQL = sSQL & " AND dbo.tblRevolving.VrstaProjekta='" & Me.cboVrstaProjekta.SelectedItem.ID & "' "
        End If

        If Me.cboKvalifikacija.Text <> "" Then
            sSQL = sSQL & " AND dbo.tblRevolving.KvalifikacijaProjekta='" & Me.cboKvalifikacija.SelectedItem.ID & "' "
        End If

        If Me.txtNaziv.Text <> "" Then
            sSQL = sSQL & " AND ISNULL(dbo.tblRevolving.NazivProjekta,'') LIKE '%' + @Naziv + '%' "
        End If

        If Me.txtKanton.Text <> "" Then
            sSQL = sSQL & " AND ISNULL(dbo.tblGradovi.Regija,'') LIKE '%' + @Kanton + '%' "
        End If

        If Me.txtNapomena.Text <> "" Then
            sSQL = sSQL & " AND ISNULL(dbo.tblRevolving.Napomena,'') LIKE '%' + @Napomena + '%' "
        End If

        If Me.cboProjekat.Text <> "" Then
            ' The project filter matches the combo text against ProjectShortName with a contains
            ' match; the "%" ID of the blank entry is not used here.
            sSQL = sSQL & " AND ISNULL(dbo.tblProjects.ProjectShortName,'') LIKE '%' + @Projekat + '%' "
        End If

        If Me.txtProgram.Text <> "" Then
            ' The Program box filters on RedniBroj, the same column shown in the third list
            ' column.
            sSQL = sSQL & " AND ISNULL(dbo.tblRevolving.RedniBroj,'') LIKE '%' + @Program + '%' "
        End If

        myCMD = New SqlClient.SqlCommand(sSQL, AppGetDB)
        myCMD.CommandType = CommandType.Text
        ' All six parameters are always added, whether or not the query text refers to them, so
        ' every filter shape uses the same parameter set.
        myCMD.Parameters.AddWithValue("@Sifra", Me.txtSifra.Text)
        myCMD.Parameters.AddWithValue("@Naziv", Me.txtNaziv.Text)
        myCMD.Parameters.AddWithValue("@Kanton", Me.txtKanton.Text)
        myCMD.Parameters.AddWithValue("@Napomena", Me.txtNapomena.Text)
        myCMD.Parameters.AddWithValue("@Projekat", Me.cboProjekat.Text)
        myCMD.Parameters.AddWithValue("@Program", Me.txtProgram.Text)

        myReader = myCMD.ExecuteReader

        myCMD.Dispose()

        Do While myReader.Read
            myItem = New ListViewItem
            ' TenderID becomes the item's text, which Modify, Delete and Printaj later read back
            ' as the record key.
            myItem.Text = myReader.Item("TenderID")
            myItem.SubItems.Add(NullToPrazno(myReader.Item("ProjectShortName")))
            myItem.SubItems.Add(NullToPrazno(myReader.Item("RedniBroj")))
            myItem.SubItems.Add(NullToPrazno(myReader.Item("PartnerName")))
            myItem.SubItems.Add(NullToPrazno(myReader.Item("GradNaziv")))
            myItem.SubItems.Add(NullToPrazno(myReader.Item("VrstaKorisnika")))
            myItem.SubItems.Add(NullToPrazno(myReader.Item("VrstaProjekta")))
            myItem.SubItems.Add(NullToPrazno(myReader.Item("KvalifikacijaProjekta")))
            myItem.SubItems.Add(NullToPrazno(myReader.Item("NazivProjekta")))
            myItem.SubItems.Add(NullToPrazno(myReader.Item("Regija")))
            myItem.SubItems.Add(NullToPrazno(myReader.Item("Napomena")))
            ' SVE is shown with two decimals; NullToNula turns a null amount into a number before
            ' it is formatted.
            myItem.SubItems.Add(FormatNumber(NullToNula(myReader.Item("SVE")), 2))

            ' Rows whose RedniBroj contains "-U" are set in bold so they stand out in the list.
            If NullToPrazno(myReader.Item("RedniBroj")).ToString.Contains("-U") Then
                myItem.Font = New Font("Tahoma", 8, FontStyle.Bold)
            Else
                myItem.Font = New Font("Tahoma", 8, FontStyle.Regular)
            End If

            LV.Items.Add(myItem)
        Loop

        myReader.Close()

        If LV.Items.Count > 0 Then
            ' Selecting the first row gives Modify, Delete and Print a target straight away; an
            ' empty result leaves nothing selected, and those actions then return early.
            LV.Items(0).Selected = True
        End If

        Cursor.Current = Cursors.Default
        LV.EndUpdate()

        ' Reattached after EndUpdate. Later header clicks sort again, but a reload keeps the
        ' database's row order until the next click.
        LV.ListViewItemSorter = lvwColumnSorter
    End Sub

    Private Sub PopulateCBOObveznik()
        Dim sSQL As String
        Dim myCMD As SqlClient.SqlCommand
        Dim myReader As SqlClient.SqlDataReader
        Dim MyOB As clsComboHolder

        cboObveznik.Items.Clear()

        ' The blank first entry, with ID "0" and empty Naziv, lets the user clear the filter, and
        ' SelectedIndex 0 selects it at the end.
        MyOB = New clsComboHolder
        MyOB.ID = "0"
        MyOB.Naziv = ""
        cboObveznik.Items.Add(MyOB)

        ' Partners appear in name order; IDs come straight from PartnerID and are used unquoted in
        ' the list query.
        sSQL = "SELECT * FROM dbo.tblPartners ORDER BY PartnerName"

        myCMD = New SqlClient.SqlCommand(sSQL, AppGetDB)
        myCMD.CommandType = CommandType.Text

        myReader = myCMD.ExecuteReader

        myCMD.Dispose()

        Do While myReader.Read
            MyOB = New clsComboHolder
            MyOB.ID = myReader.Item("PartnerID")
            MyOB.Naziv = NullToPrazno(myReader.Item("PartnerName"))
            cboObveznik.Items.Add(MyOB)
        Loop

        myReader.Close()

        cboObveznik.SelectedIndex = 0
    End Sub

    Private Sub PopulateCBOLokacija()
        Dim sSQL As String
        Dim myCMD As SqlClient.SqlCommand
        Dim myReader As SqlClient.SqlDataReader
        Dim MyOB As clsComboHolder

        cboLokacija.Items.Clear()

        MyOB = New clsComboHolder
        MyOB.ID = "0"
        MyOB.Naziv = ""
        cboLokacija.Items.Add(MyOB)

        ' Cities are loaded the same way; GradID is matched against tblRevolving.LokacijaID in
        ' PopulateLV.
        sSQL = "SELECT * FROM dbo.tblGradovi ORDER BY GradNaziv"

        myCMD = New SqlClient.SqlCommand(sSQL, AppGetDB)
        myCMD.CommandType = CommandType.Text

        myReader = myCMD.ExecuteReader

        myCMD.Dispose()

        Do While myReader.Read
            MyOB = New clsComboHolder
            MyOB.ID = myReader.Item("GradID")
            MyOB.Naziv = NullToPrazno(myReader.Item("GradNaziv"))
            cboLokacija.Items.Add(MyOB)
        Loop

        myReader.Close()

        cboLokacija.SelectedIndex = 0
    End Sub

    Private Sub PopulateCBOVrstaKorisnika()
        Dim MyOB As clsComboHolder
        ' id is used only for the blank first entry; every other entry stores its text as both ID
        ' and Naziv.
        Dim id, Naziv As String

        id = ""
        Naziv = ""

        MyOB = New clsComboHolder
        MyOB.ID = id
        MyOB.Naziv = Naziv
        cboVrstaKorisnika.Items.Add(MyOB)

        Naziv = "Fizičke osobe (obrtnici)"
        MyOB = New clsComboHolder
        MyOB.ID = Naziv
        MyOB.Naziv = Naziv
        cboVrstaKorisnika.Items.Add(MyOB)

        Naziv = "Druge fizičke osobe"
        MyOB = New clsComboHolder
        MyOB.ID = Naziv
        MyOB.Naziv = Naziv
        cboVrstaKorisnika.Items.Add(MyOB)

        Naziv = "Privredne društva"
        MyOB = New clsComboHolder
        MyOB.ID = Naziv
        MyOB.Naziv = Naziv
        cboVrstaKorisnika.Items.Add(MyOB)

        Naziv = "Općine/Gradovi"
        MyOB = New clsComboHolder
        MyOB.ID = Naziv
        MyOB.Naziv = Naziv
        cboVrstaKorisnika.Items.Add(MyOB)

        Naziv = "Federalni organi i tijela/vanbudžetski korisnici"
        MyOB = New clsComboHolder
        MyOB.ID = Naziv
        MyOB.Naziv = Naziv
        cboVrstaKorisnika.Items.Add(MyOB)

        Naziv = "Neprofitne organnizacije"
        MyOB = New clsComboHolder
        MyOB.ID = Naziv
        MyOB.Naziv = Naziv
        cboVrstaKorisnika.Items.Add(MyOB)

        ' Selecting index 0 raises SelectedIndexChanged, which is harmless here only because
        ' myLoading is still True.
        cboVrstaKorisnika.SelectedIndex = 0

    End Sub

    Private Sub PopulateCBOVrstaProjekta()
        Dim MyOB As clsComboHolder
        Dim id, Naziv As String

        id = ""
        Naziv = ""

        MyOB = New clsComboHolder
        MyOB.ID = id
        MyOB.Naziv = Naziv
        cboVrstaProjekta.Items.Add(MyOB)

        Naziv = "Stambeni objekti"
        MyOB = New clsComboHolder
        MyOB.ID = Naziv
        MyOB.Naziv = Naziv
        cboVrstaProjekta.Items.Add(MyOB)

        Naziv = "Nestambeni objekti"
        MyOB = New clsComboHolder
        MyOB.ID = Naziv
        MyOB.Naziv = Naziv
        cboVrstaProjekta.Items.Add(MyOB)

        Naziv = "Industrijski procesi"
        MyOB = New clsComboHolder
        MyOB.ID = Naziv
        MyOB.Naziv = Naziv
        cboVrstaProjekta.Items.Add(MyOB)

        Naziv = "Postojeći izvori toplote i PDS"
        MyOB = New clsComboHolder
        MyOB.ID = Naziv
        MyOB.Naziv = Naziv
        cboVrstaProjekta.Items.Add(MyOB)

        Naziv = "OIE kao mjera EE"
        MyOB = New clsComboHolder
        MyOB.ID = Naziv
        MyOB.Naziv = Naziv
        cboVrstaProjekta.Items.Add(MyOB)

        cboVrstaProjekta.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' These texts must match the stored KvalifikacijaProjekta values exactly, since PopulateLV
    ''' compares them with =.
    ''' </summary>
    Private Sub PopulateCBOKvalifikacija()
        Dim MyOB As clsComboHolder
        Dim id, Naziv As String

        id = ""
        Naziv = ""

        MyOB = New clsComboHolder
        MyOB.ID = id
        MyOB.Naziv = Naziv
        cboKvalifikacija.Items.Add(MyOB)

        Naziv = "Koeficijent uštede energije >= 20%"
        MyOB = New clsComboHolder
        MyOB.ID = Naziv
        MyOB.Naziv = Naziv
        cboKvalifikacija.Items.Add(MyOB)

        Naziv = "Smanjenje GHG min 20%"
        MyOB = New clsComboHolder
        MyOB.ID = Naziv
        MyOB.Naziv = Naziv
        cboKvalifikacija.Items.Add(MyOB)

        Naziv = "Minimalna ušteda el.energije (%)"
        MyOB = New clsComboHolder
        MyOB.ID = Naziv
        MyOB.Naziv = Naziv
        cboKvalifikacija.Items.Add(MyOB)

        cboKvalifikacija.SelectedIndex = 0

    End Sub


    Private Sub PopulateCBOProject()
        cboProjekat.Items.Clear()

        Dim myCMD As SqlClient.SqlCommand
        Dim myParam As SqlClient.SqlParameter
        Dim myReader As SqlClient.SqlDataReader
        Dim MyOB As clsComboHolder

        MyOB = New clsComboHolder
        ' The blank entry here uses "%" as its ID, unlike the "0" or empty IDs of the other
        ' combos.
        MyOB.ID = "%"
        MyOB.Naziv = ""
        cboProjekat.Items.Add(MyOB)

        ' The project list comes from the ProjectsFilter procedure with the current user's ID, so
        ' each user sees the projects that procedure returns for them.
        myCMD = New SqlClient.SqlCommand("ProjectsFilter", AppGetDB)
        myCMD.CommandType = CommandType.StoredProcedure

        myParam = New SqlClient.SqlParameter("@UserID", SqlDbType.Int)
        myParam.Value = CurrentUser.UserID
        myCMD.Parameters.Add(myParam)

        myReader = myCMD.ExecuteReader
        myCMD.Dispose()

        Do While myReader.Read
            MyOB = New clsComboHolder
            MyOB.ID = myReader.Item("ProjectID")
            MyOB.Naziv = NullToPrazno(myReader.Item("ProjectShortName"))
            cboProjekat.Items.Add(MyOB)
        Loop

        myReader.Close()
        cboProjekat.SelectedIndex = 0
    End Sub


    Private Sub Resursi()
        ' CancelButton lets Esc close the form through cmdExit.
        Me.Text = myTitle
        Me.CancelButton = cmdExit

        cmdNew.Text = LoadRes(41, 0)
        cmdModify.Text = LoadRes(42, 0)
        cmdDelete.Text = LoadRes(43, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)

    End Sub

    Private Sub UserRights()

        ' Only Read_Only access changes anything; New and Delete are hidden, and MyReadOnly also
        ' blocks Modify, which stays visible.
        If GetBRITENEXRight(BRITENEXRight.BRITENEX_Revolving) = BRITENEXAccess.Read_Only Then
            cmdNew.Visible = False
            cmdDelete.Visible = False

            MyReadOnly = True
        End If
    End Sub


    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ' Closing any earlier instance first discards an open edit form, and the empty Catch
        ' ignores any exception from the close. The next lines then use a fresh instance.
        Try
            RevolvingSingle.Close()
        Catch
        End Try

        RevolvingSingle.Owner = Me
        ' An ID of -1 opens the edit form for a new record instead of an existing TenderID.
        RevolvingSingle.myID = -1
        RevolvingSingle.Show()
        RevolvingSingle.BringToFront()
    End Sub

    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        Modify()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Delete()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Printaj()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub Modify()
        If MyReadOnly Then Return
        If LV.SelectedItems.Count = 0 Then Return

        Try
            RevolvingSingle.Close()
        Catch
        End Try

        RevolvingSingle.Owner = Me
        ' The selected row's TenderID text is passed as the record key for editing.
        RevolvingSingle.myID = LV.SelectedItems.Item(0).Text
        RevolvingSingle.Show()
        RevolvingSingle.BringToFront()
    End Sub

    Private Sub Delete()
        ' Both guards come before the prompt, so read-only users and empty selections never see
        ' the confirmation.
        If LV.SelectedItems.Count = 0 Then Return
        If MyReadOnly Then Return

        Dim sSQL As String = ""
        Dim myCMD As SqlClient.SqlCommand

        ShowYesNo("Da li ste sigurni da želite obrisati Revolving:", LV.SelectedItems.Item(0).Text, LoadRes(17, -1))
        ' gYesNo is read after ShowYesNo; a value of 0 ends the delete with nothing changed.
        If gYesNo = 0 Then Return

        ' The row is removed by its TenderID, and the list is rebuilt afterwards so that it
        ' matches the database.
        sSQL = "DELETE FROM dbo.tblRevolving WHERE TenderID=" & LV.SelectedItems.Item(0).Text

        myCMD = New SqlClient.SqlCommand(sSQL, AppGetDB)
        myCMD.CommandType = CommandType.Text

        myCMD.ExecuteNonQuery()
        myCMD.Dispose()

        PopulateLV()
    End Sub

    Private Sub LV_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LV.ColumnClick
        ' The first column always sorts as "Broj"; other columns take their type from the Tag of
        ' that subitem in the first row, and an empty list keeps the previous type.
        If e.Column = 0 Then
            lvwColumnSorter.SetType = "Broj"
        ElseIf LV.Items.Count > 0 Then
            lvwColumnSorter.SetType = LV.Items(0).SubItems(e.Column).Tag
        End If

        ' Clicking the same column again flips its direction; a new column always starts
        ' ascending.
        If (e.Column = lvwColumnSorter.SortColumn) Then
            ' Reverse the current sort direction for this column.
            If (lvwColumnSorter.Order = SortOrder.Descending) Then
                lvwColumnSorter.Order = SortOrder.Ascending
            Else
                lvwColumnSorter.Order = SortOrder.Descending
            End If
        Else
            ' Set the column number that is to be sorted; default to ascending.
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = SortOrder.Ascending
        End If

        ' Perform the sort with these new sort options.
        LV.Sort()

        ' After sorting, the new top row is selected and scrolled into view, so a selection always
        ' exists when the list has rows.
        If LV.Items.Count > 0 Then
            LV.Items(0).Selected = True
            LV.Items(0).EnsureVisible()
        End If
    End Sub

    Private Sub LV_DoubleClick(sender As Object, e As EventArgs) Handles LV.DoubleClick
        If LV.SelectedItems.Count = 0 Then Return
        Modify()
    End Sub

    Private Sub LV_KeyDown(sender As Object, e As KeyEventArgs) Handles LV.KeyDown
        ' Enter edits and Delete removes the selected row, and both still pass through the
        ' read-only checks.
        If LV.SelectedItems.Count = 0 Then Return

        If e.KeyCode = Keys.Enter Then
            Modify()
        ElseIf e.KeyCode = Keys.Delete Then
            Delete()
        End If
    End Sub

    Private Sub Printaj()
        If LV.SelectedItems.Count = 0 Then Return

        Dim pom As String = ""
        Dim i As Integer

        ' With no checked rows the selected row is used; with one, that row; with several, their
        ' TenderIDs are joined, e.g. "5,8,13".
        If LV.CheckedItems.Count = 0 Then
            pom = LV.SelectedItems(0).Text
        ElseIf LV.CheckedItems.Count = 1 Then
            pom = LV.CheckedItems(0).Text
        Else
            For i = 0 To LV.CheckedItems.Count - 1
                If pom = "" Then
                    pom = LV.CheckedItems(i).Text
                Else
                    pom = pom & "," & LV.CheckedItems(i).Text
                End If
            Next
        End If

        Try
            RevolvingOptions.Close()
        Catch
        End Try

        ' MyPrijenos receives the chosen ID list, while myTenderID is always the selected row,
        ' even when other rows are checked.
        RevolvingOptions.MyPrijenos = pom
        RevolvingOptions.Owner = Me
        RevolvingOptions.myTenderID = LV.SelectedItems.Item(0).Text
        RevolvingOptions.Show()
        RevolvingOptions.BringToFront()
    End Sub

    Private Sub txtSifra_TextChanged(sender As Object, e As EventArgs) Handles txtSifra.TextChanged
        ' Every filter handler reloads at once on each keystroke or selection change, apart from
        ' while the form is loading.
        If myLoading Then Return

        PopulateLV()
    End Sub

    Private Sub cboObveznik_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboObveznik.SelectedIndexChanged
        If myLoading Then Return

        PopulateLV()
    End Sub

    Private Sub cboLokacija_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboLokacija.SelectedIndexChanged
        If myLoading Then Return

        PopulateLV()
    End Sub

    Private Sub cboVrstaKorisnika_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboVrstaKorisnika.SelectedIndexChanged
        If myLoading Then Return

        PopulateLV()
    End Sub

    Private Sub cboVrstaProjekta_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboVrstaProjekta.SelectedIndexChanged
        If myLoading Then Return

        PopulateLV()
    End Sub

    Private Sub cboKvalifikacija_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboKvalifikacija.SelectedIndexChanged
        If myLoading Then Return

        PopulateLV()
    End Sub

    Private Sub txtNaziv_TextChanged(sender As Object, e As EventArgs) Handles txtNaziv.TextChanged
        If myLoading Then Return

        PopulateLV()
    End Sub

    Private Sub txtKanton_TextChanged(sender As Object, e As EventArgs) Handles txtKanton.TextChanged
        If myLoading Then Return

        PopulateLV()
    End Sub

    Private Sub txtNapomena_TextChanged(sender As Object, e As EventArgs) Handles txtNapomena.TextChanged
        If myLoading Then Return

        PopulateLV()
    End Sub

    Private Sub cboProjekat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboProjekat.SelectedIndexChanged
        If myLoading Then Return

        PopulateLV()
    End Sub

    Private Sub txtProgram_TextChanged(sender As Object, e As EventArgs) Handles txtProgram.TextChanged
        If myLoading Then Return

        PopulateLV()
    End Sub

    Private Sub cbSelect_CheckedChanged(sender As Object, e As EventArgs) Handles cbSelect.CheckedChanged
        ' Checks or unchecks every row shown, which decides which TenderIDs Printaj passes on.
        For i = 0 To LV.Items.Count - 1
            LV.Items(i).Checked = cbSelect.Checked
        Next
    End Sub
End Class
