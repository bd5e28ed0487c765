Imports System.Data.SqlClient

''' <summary>
''' One revolving fund loan (tblRevolving): the call (project), program number, protocol, client,
''' location, kind of client and project, qualification, source, score, contracted amount and
''' note. RevolvingForm opens it with myID = -1 for a new loan or the TenderID of the selected one,
''' and gets its list refreshed on the saved row.
''' </summary>
Public Class RevolvingSingle

    Friend myID As Integer = -1
    ''' <summary>
    ''' Set only by UserRights; Save checks it first and returns without validating or writing
    ''' anything while it is True.
    ''' </summary>
    Private MyReadOnly As Boolean = False

    Private Sub RevolvingSingle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        UserRights()
        ' All combos are filled before ClearFields and LoadFields, because Izaberi can only select
        ' an item that is already in the list; loading the row first would leave every combo
        ' empty.
        PopulateCBOProject()
        PopulateCBOPartner()
        PopulateCBOLokacija()
        PopulateCBOIzvor()
        PopulateCBOTekst(cboVrstaKorisnika, New String() {"Fizičke osobe (obrtnici)", "Druge fizičke osobe", "Privredne društva", "Općine/Gradovi", "Federalni organi i tijela/vanbudžetski korisnici", "Neprofitne organnizacije"})
        PopulateCBOTekst(cboVrstaProjekta, New String() {"Stambeni objekti", "Nestambeni objekti", "Industrijski procesi", "Postojeći izvori toplote i PDS", "OIE kao mjera EE"})
        PopulateCBOTekst(cboKvalifikacija, New String() {"Koeficijent uštede energije >= 20%", "Smanjenje GHG min 20%", "Minimalna ušteda el.energije (%)"})
        ClearFields()
        If myID <> -1 Then LoadFields()
    End Sub

    Private Sub Resursi()
        Me.Text = "Revolving"
        Me.CancelButton = cmdExit
        cmdSave.Text = LoadRes(55, 0)
        cmdExit.Text = LoadRes(22, 0)

        ' These label texts are reused by Save to name the missing fields in its validation
        ' message, so changing a caption here also changes that message.
        lblProject.Text = LoadRes(53, -1) & ":"
        lblRedniBroj.Text = "Program-Rbr:"
        lblBrojProtokola.Text = "Broj Protokola:"
        lblNaziv.Text = LoadRes(71, -1) & ":"
        lblPartner.Text = "Klijent:"
        lblLokacija.Text = "Lokacija:"
        lblVrstaKorisnika.Text = "Vrsta Korisnika:"
        lblVrstaProjekta.Text = "Vrsta Projekta:"
        lblKvalifikacija.Text = "Kvalifikacija:"
        lblPosto.Text = "Kvalifikacija %:"
        lblIzvor.Text = LoadRes(28, -1) & ":"
        lblSkor.Text = "Skor:"
        lblUgovoreno.Text = LoadRes(168, -1) & ":"
        lblNapomena.Text = LoadRes(167, -1) & ":"
    End Sub

    Private Sub UserRights()
        ' Only the Read_Only level hides Save and locks the form; any other level returned leaves
        ' it fully editable.
        If GetBRITENEXRight(BRITENEXRight.BRITENEX_Revolving) = BRITENEXAccess.Read_Only Then
            cmdSave.Visible = False
            MyReadOnly = True
        End If
    End Sub

    Private Sub PopulateCBOProject()
        cboProject.Items.Clear()
        ' The project list comes from the ProjectsFilter procedure for the current user, so a loan
        ' whose ProjectID is not among the returned projects opens with no project selected.
        Dim cmm As New SqlCommand("ProjectsFilter", AppGetDB) With {.CommandType = CommandType.StoredProcedure}
        cmm.Parameters.Add("@UserID", SqlDbType.Int).Value = CurrentUser.UserID
        Dim dr As SqlDataReader = cmm.ExecuteReader()
        cmm.Dispose()
        Do While dr.Read
            Dim MyOB As New clsComboHolder
            ' Each combo item carries the key in ID and the shown text in Naziv; Izaberi matches
            ' on ID and Save writes SelectedItem.ID, not the name.
            MyOB.ID = dr("ProjectID")
            MyOB.Naziv = NullToPrazno(dr("ProjectShortName"))
            cboProject.Items.Add(MyOB)
        Loop
        dr.Close()
    End Sub

    Private Sub PopulateCBOPartner()
        cboPartner.Items.Clear()
        Dim cmm As New SqlCommand("SELECT * FROM dbo.tblPartners ORDER BY PartnerName", AppGetDB) With {.CommandType = CommandType.Text}
        Dim dr As SqlDataReader = cmm.ExecuteReader()
        cmm.Dispose()
        Do While dr.Read
            Dim MyOB As New clsComboHolder
            MyOB.ID = dr("PartnerID")
            MyOB.Naziv = NullToPrazno(dr("PartnerName"))
            cboPartner.Items.Add(MyOB)
        Loop
        dr.Close()
    End Sub

    Private Sub PopulateCBOLokacija()
        cboLokacija.Items.Clear()
        Dim cmm As New SqlCommand("SELECT * FROM dbo.tblGradovi ORDER BY GradNaziv", AppGetDB) With {.CommandType = CommandType.Text}
        Dim dr As SqlDataReader = cmm.ExecuteReader()
        cmm.Dispose()
        Do While dr.Read
            Dim MyOB As New clsComboHolder
            MyOB.ID = dr("GradID")
            MyOB.Naziv = NullToPrazno(dr("GradNaziv"))
            cboLokacija.Items.Add(MyOB)
        Loop
        dr.Close()
    End Sub

    Private Sub PopulateCBOIzvor()
        cboIzvor.Items.Clear()
        ' English users see IzvorNazivEng and everyone else sees IzvorNazivLoc, but the order is
        ' always by the local name, so the English list need not read alphabetically.
        Dim cmm As New SqlCommand("SELECT IzvorID, IzvorNazivLoc, IzvorNazivEng FROM dbo.tblIzvori ORDER BY IzvorNazivLoc", AppGetDB) With {.CommandType = CommandType.Text}
        Dim dr As SqlDataReader = cmm.ExecuteReader()
        cmm.Dispose()
        Do While dr.Read
            Dim MyOB As New clsComboHolder
            MyOB.ID = dr("IzvorID")
            If CurrentUser.Language = "English" Then
                MyOB.Naziv = NullToPrazno(dr("IzvorNazivEng"))
            Else
                MyOB.Naziv = NullToPrazno(dr("IzvorNazivLoc"))
            End If
            cboIzvor.Items.Add(MyOB)
        Loop
        dr.Close()
    End Sub

    ''' <summary>
    ''' The kinds are fixed texts, stored as they read; RevolvingForm and RevolvingWizard compare
    ''' them verbatim.
    ''' </summary>
    Private Sub PopulateCBOTekst(ByVal CBO As ELComboVS8, ByVal Tekstovi() As String)
        CBO.Items.Clear()
        For Each Naziv As String In Tekstovi
            Dim MyOB As New clsComboHolder
            ' Because ID equals the text, Izaberi can restore the selection straight from the
            ' stored string; a stored value not spelled exactly like one of these entries leaves
            ' the combo unselected.
            MyOB.ID = Naziv
            MyOB.Naziv = Naziv
            CBO.Items.Add(MyOB)
        Next
    End Sub

    Private Sub ClearFields()
        lblCode.Text = ""
        cboProject.SelectedIndex = -1
        txtRedniBroj.Text = ""
        txtBrojProtokola.Text = ""
        txtNaziv.Text = ""
        cboPartner.SelectedIndex = -1
        cboLokacija.SelectedIndex = -1
        cboVrstaKorisnika.SelectedIndex = -1
        cboVrstaProjekta.SelectedIndex = -1
        cboKvalifikacija.SelectedIndex = -1
        ' Both numeric fields start at zero with two decimals, so Save's CDbl has a number to
        ' convert even when the user never touches them.
        txtPosto.Text = FormatNumber(0, 2)
        cboIzvor.SelectedIndex = -1
        txtSkor.Text = ""
        txtUgovoreno.Text = FormatNumber(0, 2)
        txtNapomena.Text = ""
    End Sub

    ''' <summary>
    ''' Both sides are compared as strings, so an Integer key read from the database matches an item
    ''' ID of either type; for example ProjectID 7 and an item ID 7 both become "7". The first match
    ''' wins, and with no match the previous selection (-1 after ClearFields) stays.
    ''' </summary>
    Private Sub Izaberi(ByVal CBO As ELComboVS8, ByVal ID As Object)
        For I As Integer = 0 To CBO.Items.Count - 1
            If CStr(CBO.Items(I).ID) = CStr(ID) Then
                CBO.SelectedIndex = I
                Exit For
            End If
        Next
    End Sub

    Private Sub LoadFields()
        ' If no row has this TenderID the loop never runs and the form keeps the cleared values.
        Dim cmm As New SqlCommand("SELECT * FROM dbo.tblRevolving WHERE TenderID=@TenderID", AppGetDB) With {.CommandType = CommandType.Text}
        cmm.Parameters.Add("@TenderID", SqlDbType.Int).Value = myID
        Dim dr As SqlDataReader = cmm.ExecuteReader()
        cmm.Dispose()
        Do While dr.Read
            ' The key is shown read-only, e.g. "ID: 15"; it is never edited, since Save takes the
            ' key from myID.
            lblCode.Text = "ID: " & dr("TenderID")
            Izaberi(cboProject, NullToNula(dr("ProjectID")))
            txtRedniBroj.Text = NullToPrazno(dr("RedniBroj"))
            txtBrojProtokola.Text = NullToPrazno(dr("BrojProtokola"))
            txtNaziv.Text = NullToPrazno(dr("NazivProjekta"))
            Izaberi(cboPartner, NullToNula(dr("PartnerID")))
            Izaberi(cboLokacija, NullToNula(dr("LokacijaID")))
            Izaberi(cboVrstaKorisnika, NullToPrazno(dr("VrstaKorisnika")))
            Izaberi(cboVrstaProjekta, NullToPrazno(dr("VrstaProjekta")))
            Izaberi(cboKvalifikacija, NullToPrazno(dr("KvalifikacijaProjekta")))
            ' The percentage and the contracted amount are shown with two decimals in the current
            ' culture's number format, the same format ClearFields and Save use.
            txtPosto.Text = FormatNumber(NullToNula(dr("KvalifikacijaPosto")), 2)
            Izaberi(cboIzvor, NullToNula(dr("IzvorID")))
            ' The score is kept as free text in the SVE column and written back from txtSkor
            ' unchanged.
            txtSkor.Text = NullToPrazno(dr("SVE"))
            txtUgovoreno.Text = FormatNumber(NullToNula(dr("UGOVORENO")), 2)
            txtNapomena.Text = NullToPrazno(dr("Napomena"))
        Loop
        dr.Close()
    End Sub

    Private Sub Save()
        If MyReadOnly Then Exit Sub
        Dim t As String = ""
        ' Every missing required field is appended rather than stopping at the first one, so the
        ' user sees all of them in one message; the protocol number, the three kinds, the score
        ' and the note are optional.
        If cboProject.Text = "" Then t &= MM(lblProject.Text)
        If cboPartner.Text = "" Then t &= MM(lblPartner.Text)
        If cboLokacija.Text = "" Then t &= MM(lblLokacija.Text)
        If cboIzvor.Text = "" Then t &= MM(lblIzvor.Text)
        If txtNaziv.Text = "" Then t &= MM(lblNaziv.Text)
        If t <> "" Then
            MsgBox(MME(t))
            Exit Sub
        End If
        ' A cleared numeric box is reset to zero because CDbl on an empty string throws before the
        ' command is built.
        If txtPosto.Text = "" Then txtPosto.Text = FormatNumber(0, 2)
        If txtUgovoreno.Text = "" Then txtUgovoreno.Text = FormatNumber(0, 2)

        Dim strSQL As String
        ' For a new loan @ID is an output parameter filled by the INSERT; for an existing one it
        ' is the input key of the UPDATE's WHERE clause.
        If myID = -1 Then
            strSQL = "INSERT INTO dbo.tblRevolving (ProjectID, RedniBroj, BrojProtokola, NazivProjekta, PartnerID, Korisnik, LokacijaID, "
            strSQL &= " VrstaKorisnika, VrstaProjekta, KvalifikacijaProjekta, KvalifikacijaPosto, IzvorID, SVE, UGOVORENO, Napomena) "
            strSQL &= " VALUES (@ProjectID, @RedniBroj, @BrojProtokola, @NazivProjekta, @PartnerID, @Korisnik, @LokacijaID, "
            strSQL &= " @VrstaKorisnika, @VrstaProjekta, @KvalifikacijaProjekta, @KvalifikacijaPosto, @IzvorID, @SVE, @UGOVORENO, @Napomena) "
            ' This runs in the same batch as the INSERT, so it returns the identity created by
            ' that insert into the output @ID read back after execution.
            strSQL &= " SELECT @ID=@@IDENTITY "
        Else
            strSQL = "UPDATE dbo.tblRevolving SET ProjectID=@ProjectID, RedniBroj=@RedniBroj, BrojProtokola=@BrojProtokola, "
            strSQL &= " NazivProjekta=@NazivProjekta, PartnerID=@PartnerID, Korisnik=@Korisnik, LokacijaID=@LokacijaID, VrstaKorisnika=@VrstaKorisnika, "
            strSQL &= " VrstaProjekta=@VrstaProjekta, KvalifikacijaProjekta=@KvalifikacijaProjekta, KvalifikacijaPosto=@KvalifikacijaPosto, "
            strSQL &= " IzvorID=@IzvorID, SVE=@SVE, UGOVORENO=@UGOVORENO, Napomena=@Napomena "
            strSQL &= " WHERE TenderID=@ID "
        End If

        Dim cmm As New SqlCommand(strSQL, AppGetDB) With {.CommandType = CommandType.Text}
        ' The single @ID parameter serves both statements; only its direction and value differ by
        ' mode.
        Dim par As New SqlParameter("@ID", SqlDbType.Int)
        If myID = -1 Then
            par.Direction = ParameterDirection.Output
        Else
            par.Value = myID
        End If
        cmm.Parameters.Add(par)
        cmm.Parameters.Add("@ProjectID", SqlDbType.Int).Value = cboProject.SelectedItem.ID
        cmm.Parameters.Add("@RedniBroj", SqlDbType.NVarChar, 255).Value = txtRedniBroj.Text
        cmm.Parameters.Add("@BrojProtokola", SqlDbType.NVarChar, 40).Value = txtBrojProtokola.Text
        cmm.Parameters.Add("@NazivProjekta", SqlDbType.NVarChar, 255).Value = txtNaziv.Text
        cmm.Parameters.Add("@PartnerID", SqlDbType.Int).Value = cboPartner.SelectedItem.ID
        ' The client's name goes to Korisnik too: RevolvingWizard lists, filters and groups the loans by it.
        cmm.Parameters.Add("@Korisnik", SqlDbType.NVarChar, 255).Value = cboPartner.Text
        cmm.Parameters.Add("@LokacijaID", SqlDbType.Int).Value = cboLokacija.SelectedItem.ID
        cmm.Parameters.Add("@VrstaKorisnika", SqlDbType.NVarChar, 255).Value = cboVrstaKorisnika.Text
        cmm.Parameters.Add("@VrstaProjekta", SqlDbType.NVarChar, 255).Value = cboVrstaProjekta.Text
        cmm.Parameters.Add("@KvalifikacijaProjekta", SqlDbType.NVarChar, 255).Value = cboKvalifikacija.Text
        cmm.Parameters.Add("@KvalifikacijaPosto", SqlDbType.Float).Value = CDbl(txtPosto.Text)
        cmm.Parameters.Add("@IzvorID", SqlDbType.Int).Value = cboIzvor.SelectedItem.ID
        cmm.Parameters.Add("@SVE", SqlDbType.NVarChar, 255).Value = txtSkor.Text
        cmm.Parameters.Add("@UGOVORENO", SqlDbType.Float).Value = CDbl(txtUgovoreno.Text)
        cmm.Parameters.Add("@Napomena", SqlDbType.NVarChar, 4000).Value = txtNapomena.Text
        Try
            ' On a database error the message is shown and Save returns with the form still open
            ' and the input intact, so nothing is logged and the list is not refreshed.
            cmm.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.ToString)
            Exit Sub
        End Try

        Dim tempid As Integer = myID
        ' For a new loan the key comes from the output parameter, e.g. identity 42 gives the log
        ' line "Save Revolving:42-" followed by the project name.
        If myID = -1 Then tempid = cmm.Parameters("@ID").Value
        cmm.Dispose()
        Log("Save Revolving:" & tempid & "-" & txtNaziv.Text)

        ' The list is reloaded and the saved loan selected in it.
        RevolvingForm.PopulateLV()
        For i As Integer = 0 To RevolvingForm.LV.Items.Count - 1
            ' The refreshed list's item text must equal the key as a string, e.g. "42", for the
            ' saved loan to be selected and scrolled into view; if the reloaded list does not show
            ' it, nothing is selected and the form still closes.
            If RevolvingForm.LV.Items(i).Text = CStr(tempid) Then
                RevolvingForm.LV.Items(i).Selected = True
                RevolvingForm.LV.Items(i).Focused = True
                RevolvingForm.LV.Items(i).EnsureVisible()
                Exit For
            End If
        Next
        Sviraj("STAVKA")
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Save()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub
End Class
