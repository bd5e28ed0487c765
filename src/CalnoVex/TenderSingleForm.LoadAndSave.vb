Imports System.Data.SqlClient

Partial Public Class TenderSingleForm
    Inherits System.Windows.Forms.Form

#Region " Load "

    ''' <summary>
    ''' Fills every lookup list before any value is chosen, because IzaberiCBO can only select an
    ''' item already in its combo; a stored ID with no matching item leaves that combo as it was. A
    ''' MyID of 0 means a contract not yet saved: it gets default texts and the current user, and
    ''' its lists stay unfilled until a first save with Ostani fills them.
    ''' </summary>
    Private Sub TenderSingleForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Resursi()
        UserRights()
        PopulateCBOProject()
        PopulateCBOPartner()
        PopulateCBOGrad()
        PopulateCBOTrosak()
        PopulateCBOAktivnost()
        PopulateCBOTipUgovora()
        PopulateCBOObrJed()
        PopulateCBOSOE()
        PopulateCBOKorisnik()
        PopulateCBOGlavnica()
        PopulateCBOMetod()
        PopulateCBOStatusNew()
        PopulateCBOIzvoriKvartal()
        PopulateCBOKvartalKvartal()
        PopulateCBOGodinaKvartal()

        ' MyID stays 0 until Save reads the new ID back from TenderNew; while it is 0, Save
        ' inserts instead of modifying.
        If MyID = 0 Then
            lblTenderID.Text = ""
            txtUgovoreno.Text = FormatNumber(0, 2)
            txtAneks.Text = FormatNumber(0, 2)
            txtReceived.Text = FormatDateTime(Now, DateFormat.ShortDate)
            ' Preselects the signed-in user; if no item carries that UserID, the combo stays
            ' unselected and Save sends 0 for it.
            For I As Integer = 0 To cboKorisnik.Items.Count - 1
                If cboKorisnik.Items(I).ID = CurrentUser.UserID Then
                    cboKorisnik.SelectedIndex = I
                    Exit For
                End If
            Next
        Else
            LoadFields()
            PopulateLista()
        End If
        ' Clearing the flag lets LVMonitoring_ItemCheck write ticks from here on; on a new
        ' contract PopulateLVMonitoring never runs, so this line is what clears it.
        MyLoadingMonitoring = False
    End Sub

    Private Sub OvaForma_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then CallHelp(0, Me)
    End Sub

    ''' <summary>
    ''' Fills every list of a saved contract; Load and a save that keeps the form open call it.
    ''' </summary>
    Private Sub PopulateLista()
        PopulateLVOstalo()
        PopulateLVFinansije()
        PreracunFinansije()
        PopulateLVPosto()
        PopulateLVMonitoring()
        PopulateLVKrediti()
        PreracunKofinansiranje()
        PopulateLVKofinansiranje()
        PopulateLVDokumenti()
        PopulateLVBudget()
        PopulateLVFinansiranaAktivnost()
        PopulateLVGodIzvjestaji()
    End Sub

    ''' <summary>
    ''' Rebuilds the combo from scratch. Each row becomes a clsComboHolder whose ID comes from
    ''' PoljeID. Its caption comes from PoljeEng when the user's language is English and from
    ''' PoljeLoc otherwise, and a null caption is shown as empty. Callers that pass the same column
    ''' twice get one caption in both languages.
    ''' </summary>
    Private Sub PopulateCBO(ByVal cbo As ComboBox, ByVal SQL As String, ByVal PoljeID As String, ByVal PoljeEng As String, ByVal PoljeLoc As String, ByVal Prazan As Boolean)
        cbo.Items.Clear()
        Dim cb As clsComboHolder
        ' The blank "0" entry lets the contract leave this field empty; Save sends 0 for it.
        If Prazan Then
            cb = New clsComboHolder
            cb.ID = "0"
            cb.Naziv = ""
            cbo.Items.Add(cb)
        End If
        Dim cm As New SqlCommand(SQL, AppGetDB)
        cm.CommandType = CommandType.Text
        ' An open reader blocks other commands on its connection unless multiple active result
        ' sets are enabled, so the Close at the end must come before any further query runs.
        Dim dr As SqlDataReader = cm.ExecuteReader
        cm.Dispose()
        While dr.Read
            cb = New clsComboHolder
            cb.ID = dr.Item(PoljeID)
            If CurrentUser.Language = "English" Then
                cb.Naziv = NullToPrazno(dr.Item(PoljeEng))
            Else
                cb.Naziv = NullToPrazno(dr.Item(PoljeLoc))
            End If
            cbo.Items.Add(cb)
        End While
        dr.Close()
    End Sub

    Private Sub PopulateCBOProject()
        ' The project and user lists get no blank entry; Save refuses an empty project anyway.
        PopulateCBO(cboProject, "SELECT * FROM dbo.tblProjects ORDER BY ProjectShortName", "ProjectID", "ProjectShortName", "ProjectShortName", False)
    End Sub

    Private Sub PopulateCBOPartner()
        PopulateCBO(cboPartner, "SELECT * FROM dbo.tblPartners ORDER BY PartnerName", "PartnerID", "PartnerName", "PartnerName", True)
    End Sub

    Private Sub PopulateCBOGrad()
        PopulateCBO(cboGrad, "SELECT * FROM dbo.tblGradovi ORDER BY GradNaziv", "GradID", "GradNaziv", "GradNaziv", True)
    End Sub

    Private Sub PopulateCBOTrosak()
        ' These lists sort by the English name, so in the local language their items may not
        ' appear in alphabetical order.
        PopulateCBO(cboTrosak, "SELECT * FROM dbo.tblTroskovi ORDER BY TrosakNazivENG", "TrosakID", "TrosakNazivENG", "TrosakNazivLOC", True)
    End Sub

    Private Sub PopulateCBOAktivnost()
        PopulateCBO(cboAktivnost, "SELECT * FROM dbo.tblAktivnosti ORDER BY AktivnostNazivEng", "AktivnostID", "AktivnostNazivEng", "AktivnostNazivLOC", True)
    End Sub

    Private Sub PopulateCBOTipUgovora()
        PopulateCBO(cboTipUgovora, "SELECT * FROM dbo.tblTipUgovora ORDER BY TipUgovoraNazivEng", "TipUgovoraID", "TipUgovoraNazivEng", "TipUgovoraNazivLoc", True)
    End Sub

    Private Sub PopulateCBOObrJed()
        PopulateCBO(cboObrJed, "SELECT * FROM dbo.tblObrJedinice ORDER BY ObrJedEng", "ObrJedID", "ObrJedEng", "ObrJedLoc", True)
    End Sub

    Private Sub PopulateCBOKorisnik()
        PopulateCBO(cboKorisnik, "SELECT * FROM dbo.tblUsers ORDER BY UserName", "UserID", "UserName", "UserName", False)
    End Sub

    Private Sub PopulateCBOSOE()
        ' A fixed list: ID 0 is SOE and ID 1 is Summary Sheet. These IDs are what DefaultSOE
        ' stores and what IzaberiCBO matches in LoadFields.
        cboSOE.Items.Clear()
        Dim CH As New clsComboHolder
        CH.ID = 0
        CH.Naziv = "SOE"
        cboSOE.Items.Add(CH)
        CH = New clsComboHolder
        CH.ID = 1
        CH.Naziv = "Summary Sheet"
        cboSOE.Items.Add(CH)
        cboSOE.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The index is the calculation type: 0 to 6 give 360, 52, 26, 12, 4, 2 and 1 periods a year.
    ''' </summary>
    Private Sub PopulateCBOGlavnica()
        cboGlavnica.Items.Clear()
        ' Each item's ID equals its index, which lets Save store SelectedIndex and LoadFields
        ' restore it by index.
        For i As Integer = 0 To 6
            Dim CH As New clsComboHolder
            CH.ID = i
            CH.Naziv = VratiVrstuObracuna(i)
            cboGlavnica.Items.Add(CH)
        Next
        ' Index 3, twelve periods a year, is the default for a new contract and for a stored value
        ' outside 0 to 6.
        cboGlavnica.SelectedIndex = 3
    End Sub

    Private Sub PopulateCBOMetod()
        cboMetod.Items.Clear()
        ' There are three methods, IDs 0 to 2; LoadFields matches the stored KR_Metod back by ID.
        For i As Integer = 0 To 2
            Dim CH As New clsComboHolder
            CH.ID = i
            CH.Naziv = VratiMetod(i)
            cboMetod.Items.Add(CH)
        Next
        cboMetod.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Fills the pick list of the attribute selected in LVOstalo; its Tag holds the TipID.
    ''' </summary>
    Private Sub PopulateCBOOstalo()
        cboOstalo.Items.Clear()
        ' With no attribute selected, the combo is left empty and no query runs.
        If LVOstalo.SelectedItems.Count = 0 Then Exit Sub
        Dim cm As New SqlCommand("SELECT ID, Tekst FROM dbo.tblTipIzbornik WHERE TipID=@TipID ORDER BY Tekst", AppGetDB)
        cm.CommandType = CommandType.Text
        cm.Parameters.Add("@TipID", SqlDbType.Int).Value = LVOstalo.SelectedItems(0).Tag
        Dim dr As SqlDataReader = cm.ExecuteReader
        cm.Dispose()
        While dr.Read
            Dim cb As New clsComboHolder
            cb.ID = dr.Item("ID")
            cb.Naziv = NullToPrazno(dr.Item("Tekst"))
            cboOstalo.Items.Add(cb)
        End While
        dr.Close()
    End Sub

    ''' <summary>
    ''' Compares each item's ID with the value, turning a database null into 0, so a null stored ID
    ''' selects the blank "0" entry of a list filled with Prazan. For example, a null PartnerID
    ''' becomes 0 and selects the first, empty partner. If nothing matches, the current selection is
    ''' kept, so a default such as the SOE entry survives an unknown value.
    ''' </summary>
    Private Sub IzaberiCBO(ByVal cbo As ComboBox, ByVal ID As Object)
        For I As Integer = 0 To cbo.Items.Count - 1
            If cbo.Items(I).ID = NullToNula(ID) Then
                cbo.SelectedIndex = I
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reads the contract row into a DataTable, which holds the data once the adapter finishes, so
    ''' no reader is left open on the connection while UkupnoKamata and PrikaziKNS run later. It
    ''' must run after the Populate calls in Load, since it selects items in those combos.
    ''' </summary>
    Private Sub LoadFields()
        Dim cm As New SqlCommand("SELECT * FROM dbo.tblTenderi WHERE TenderID=@TenderID", AppGetDB)
        cm.CommandType = CommandType.Text
        cm.Parameters.Add("@TenderID", SqlDbType.Int).Value = MyID
        Dim da As New SqlDataAdapter(cm)
        Dim dt As New DataTable
        da.Fill(dt)
        da.Dispose()
        cm.Dispose()
        ' A missing row leaves every field as the Populate calls set it, and lblTenderID is not
        ' set.
        If dt.Rows.Count = 0 Then Exit Sub
        Dim dr As DataRow = dt.Rows(0)

        lblTenderID.Text = MyID
        IzaberiCBO(cboProject, dr("ProjectID"))
        IzaberiCBO(cboPartner, dr("PartnerID"))
        IzaberiCBO(cboGrad, dr("GradID"))
        IzaberiCBO(cboTrosak, dr("TrosakID"))
        IzaberiCBO(cboAktivnost, dr("AktivnostID"))
        IzaberiCBO(cboTipUgovora, dr("TipUgovorID"))
        IzaberiCBO(cboObrJed, dr("ObrJedID"))
        IzaberiCBO(cboSOE, dr("DefaultSOE"))
        IzaberiCBO(cboKorisnik, dr("PL_User"))
        txtWBCode.Text = NullToPrazno(dr("WBCode"))
        txtNazivEng.Text = NullToPrazno(dr("NazivEng"))
        txtNazivLoc.Text = NullToPrazno(dr("NazivLoc"))
        txtJM.Text = NullToPrazno(dr("JM"))
        ' Amounts are shown with two decimals in the current culture's format. Broj reads them
        ' back with CDbl, which accepts the group separators, so 1234.5 shows as 1,234.50 in an
        ' English culture and saves as 1234.5.
        txtKol.Text = FormatNumber(NullToNula(dr("Kol")), 2)
        txtFond.Text = FormatNumber(NullToNula(dr("PL_Fond")), 2)
        txtUpozorenje.Text = NullToPrazno(dr("Upozorenje"))
        txtZabiljeske.Text = NullToPrazno(dr("Zabiljeske"))
        txtZabiljeske2.Text = NullToPrazno(dr("Zabiljeske2"))
        txtOpisLoc.Text = NullToPrazno(dr("OpisLoc"))
        txtOpisEng.Text = NullToPrazno(dr("OpisEng"))

        ' Dates go in as text. When saving, Datum turns an empty box into NULL and parses any
        ' other text with CDate.
        txtReceived.Text = NullToPrazno(dr("Received"))
        txtReceivedPlan.Text = NullToPrazno(dr("ReceivedPlan"))
        txtNODate.Text = NullToPrazno(dr("NODate"))
        txtNODatePlan.Text = NullToPrazno(dr("NoDatePlan"))
        txtSigned.Text = NullToPrazno(dr("SignedOn"))
        txtSignedPlan.Text = NullToPrazno(dr("SignedOnPlan"))
        txtCompleted.Text = NullToPrazno(dr("Completed"))
        txtCompletedPlan.Text = NullToPrazno(dr("CompletedPlan"))
        txtArchived.Text = NullToPrazno(dr("Archive"))
        txtArchivedPlan.Text = NullToPrazno(dr("ArchivePlan"))
        txtCanceled.Text = NullToPrazno(dr("Canceled"))

        txtUgovoreno.Text = FormatNumber(NullToNula(dr("Ugovoreno")), 2)
        txtAneks.Text = FormatNumber(NullToNula(dr("Aneks")), 2)
        txtKofinansiranje.Text = FormatNumber(NullToNula(dr("Kofinansiranje")), 2)

        ' The stored calculation type is used as an index only when it lies within the list. For
        ' example, a stored 9 is ignored and the default index 3 stays.
        If NullToNula(dr("KR_VrstaObracuna")) >= 0 AndAlso NullToNula(dr("KR_VrstaObracuna")) < cboGlavnica.Items.Count Then cboGlavnica.SelectedIndex = NullToNula(dr("KR_VrstaObracuna"))
        IzaberiCBO(cboMetod, dr("KR_Metod"))
        ' The payment count and duration show no decimals; the interest and Euribor rates show
        ' three.
        txtNoPayments.Text = FormatNumber(NullToNula(dr("KR_NoPayments")), 0)
        txtTrajanje.Text = FormatNumber(NullToNula(dr("KR_Trajanje")), 0)
        txtKamata.Text = FormatNumber(NullToNula(dr("KR_Kamata")), 3)
        txtEurBor.Text = FormatNumber(NullToNula(dr("KR_EurBor")), 3)
        txtEurBorOld.Text = FormatNumber(NullToNula(dr("EurBorOld")), 3)
        txtDatumEuriBor.Text = NullToPrazno(dr("DatumEuriBor"))
        txtPrvaGlavnica.Text = NullToPrazno(dr("KR_PrvaGlavnica"))
        txtPrvaKamata.Text = NullToPrazno(dr("KR_PrvaKamata"))
        ' Any nonzero stored value ticks the box; Save writes it back as 1 or 0.
        cbPrivremeni.Checked = (NullToNula(dr("KR_Privremeni")) <> 0)
        ' This runs only after all the credit fields above hold their stored values.
        UkupnoKamata()

        txtPRA_DOKUZAPLIKACIJU.Text = NullToPrazno(dr("PRA_DOKUZAPLIKACIJU"))
        ' These combos are set through Text, so a stored value missing from their lists still
        ' shows, and Save sends the Text back unchanged.
        cboPRA_DOKUZAPLIKACIJU_STATUS.Text = NullToPrazno(dr("PRA_DOKUZAPLIKACIJU_STATUS"))
        cboPRA_FOTO_MEDIJ.Text = NullToPrazno(dr("PRA_FOTO_MEDIJ"))
        cboPRA_FOTO_ARHIVA.Text = NullToPrazno(dr("PRA_FOTO_ARHIVA"))
        cboPRA_FOTO_STATUS.Text = NullToPrazno(dr("PRA_FOTO_STATUS"))
        cboPRA_FOTO_KOMPLETNOST.Text = NullToPrazno(dr("PRA_FOTO_KOMPLETNOST"))
        txtPRA_FOTO_NAPOMENA.Text = NullToPrazno(dr("PRA_FOTO_NAPOMENA"))
        ' Checkboxes B01 to B30 map one to one to columns of the same names; Format(i, "00") gives
        ' "01" for 1. Controls looks only at the direct children of TabPage9, so a moved or
        ' renamed box makes CType return Nothing and the Checked line throw. Save uses the same
        ' names for its @B01 to @B30 parameters.
        For i As Integer = 1 To 30
            CType(TabPage9.Controls("B" & Format(i, "00")), CheckBox).Checked = (NullToNula(dr("B" & Format(i, "00"))) <> 0)
        Next
        B30Opis.Text = NullToPrazno(dr("B30Opis"))

        ' A stored photo is shown small on the first tab; a click opens it in full.
        MyImaSlika = Not IsDBNull(dr("Slika"))
        PictureBox1.Image = Nothing
        If MyImaSlika Then
            Try
                ' Image data that cannot be decoded leaves the picture empty. The link stays
                ' enabled anyway, because MyImaSlika reflects only that the column is not null.
                PictureBox1.Image = Image.FromStream(New IO.MemoryStream(CType(dr("Slika"), Byte())))
            Catch
                PictureBox1.Image = Nothing
            End Try
        End If
        lnkPrikaziSliku.Enabled = MyImaSlika
        ' The second picture is not decoded here; only its link depends on the column being
        ' non-null.
        lnkPrikaziSliku2.Enabled = Not IsDBNull(dr("Slika2"))
        dt.Dispose()

        PrikaziKNS()
    End Sub

    ''' <summary>
    ''' The status is the last step the contract's dates reached; a cancelled contract stays
    ''' cancelled. The numbers are the resource texts of those steps.
    ''' </summary>
    Private Function TrenutniStatus() As Integer
        ' Later checks override earlier ones, so the furthest filled step wins whatever is missing
        ' before it. With only NODate and Signed filled the result is 164; with Archived filled
        ' and Completed empty it is 165; any Canceled date gives 610. With none of these dates it
        ' stays 162.
        TrenutniStatus = 162
        If txtNODate.Text <> "" Then TrenutniStatus = 163
        If txtSigned.Text <> "" Then TrenutniStatus = 164
        If txtCompleted.Text <> "" Then TrenutniStatus = 750
        If txtArchived.Text <> "" Then TrenutniStatus = 165
        If txtCanceled.Text <> "" Then TrenutniStatus = 610
    End Function

    Private Function Datum(ByVal Polje As ELTextVS8) As Object
        ' Text that CDate cannot parse throws here, while Save is still building parameters, so
        ' nothing is written.
        If Polje.Text = "" Then Return DBNull.Value Else Return CDate(Polje.Text)
    End Function

    Private Function Broj(ByVal Polje As Control) As Double
        ' An empty box counts as 0. Other text goes through CDbl and throws on anything that is
        ' not a number, again before Save executes.
        If Polje.Text = "" Then Return 0 Else Return CDbl(Polje.Text)
    End Function

    Private Function IzabraniID(ByVal cbo As ComboBox) As Integer
        ' Returns 0 when nothing is selected or the box is blank. That is the same ID as the blank
        ' entry, so both save as 0.
        If cbo.SelectedItem Is Nothing OrElse cbo.Text = "" Then Return 0 Else Return cbo.SelectedItem.ID
    End Function

    ''' <summary>
    ''' Tiho saves before the credit plan is rebuilt: no sound, and the form stays as it is.
    ''' Ostani (a right click on Save) keeps the form open and reloads it; otherwise the form
    ''' closes after saving.
    ''' </summary>
    Private Sub Save(ByVal Tiho As Boolean, ByVal Ostani As Boolean)
        ' A read-only form returns without a message. Only the project and both names are
        ' required; MM appends the label of each missing field, and MME shows them together.
        If MyReadOnly Then Exit Sub
        Dim ErrMsg As String = ""
        If cboProject.Text = "" Then ErrMsg &= MM(lblProject.Text)
        If txtNazivLoc.Text = "" Then ErrMsg &= MM(lblNazivLoc.Text)
        If txtNazivEng.Text = "" Then ErrMsg &= MM(lblNazivEng.Text)
        If ErrMsg <> "" Then
            MsgBox(MME(ErrMsg))
            Exit Sub
        End If
        ' Empty rates are written back into the boxes as 0.000, so the form shows the zero that
        ' Broj would save.
        If txtEurBor.Text = "" Then txtEurBor.Text = FormatNumber(0, 3)
        If txtKamata.Text = "" Then txtKamata.Text = FormatNumber(0, 3)

        Dim Novi As Boolean = (MyID = 0)
        Dim Komanda As String
        ' TenderNew inserts and TenderModify updates. Both receive the same parameter list,
        ' differing only in the direction of @TenderID.
        If Novi Then Komanda = "TenderNew" Else Komanda = "TenderModify"
        Dim cm As New SqlCommand(Komanda, AppGetDB)
        cm.CommandType = CommandType.StoredProcedure
        Dim par As SqlParameter
        par = New SqlParameter("@TenderID", SqlDbType.Int)
        ' For a new contract, @TenderID is an output parameter with no value; the procedure fills
        ' it, and the ID is read after execution.
        If Novi Then par.Direction = ParameterDirection.Output Else par.Value = MyID
        cm.Parameters.Add(par)
        cm.Parameters.Add("@ProjectID", SqlDbType.Int).Value = IzabraniID(cboProject)
        cm.Parameters.Add("@WBCode", SqlDbType.NVarChar, 64).Value = txtWBCode.Text
        cm.Parameters.Add("@NazivEng", SqlDbType.NVarChar, 512).Value = txtNazivEng.Text
        cm.Parameters.Add("@NazivLoc", SqlDbType.NVarChar, 512).Value = txtNazivLoc.Text
        cm.Parameters.Add("@PartnerID", SqlDbType.Int).Value = IzabraniID(cboPartner)
        cm.Parameters.Add("@GradID", SqlDbType.Int).Value = IzabraniID(cboGrad)
        cm.Parameters.Add("@TrosakID", SqlDbType.Int).Value = IzabraniID(cboTrosak)
        cm.Parameters.Add("@AktivnostID", SqlDbType.Int).Value = IzabraniID(cboAktivnost)
        cm.Parameters.Add("@Received", SqlDbType.SmallDateTime).Value = Datum(txtReceived)
        cm.Parameters.Add("@SignedOn", SqlDbType.SmallDateTime).Value = Datum(txtSigned)
        cm.Parameters.Add("@NODate", SqlDbType.SmallDateTime).Value = Datum(txtNODate)
        cm.Parameters.Add("@Archive", SqlDbType.SmallDateTime).Value = Datum(txtArchived)
        cm.Parameters.Add("@Completed", SqlDbType.SmallDateTime).Value = Datum(txtCompleted)
        cm.Parameters.Add("@Zabiljeske", SqlDbType.NVarChar, 4000).Value = txtZabiljeske.Text
        cm.Parameters.Add("@Ugovoreno", SqlDbType.Float).Value = Broj(txtUgovoreno)
        cm.Parameters.Add("@Aneks", SqlDbType.Float).Value = Broj(txtAneks)
        cm.Parameters.Add("@TipUgovorID", SqlDbType.Int).Value = IzabraniID(cboTipUgovora)
        cm.Parameters.Add("@JM", SqlDbType.NVarChar, 4).Value = txtJM.Text
        cm.Parameters.Add("@KOL", SqlDbType.Float).Value = Broj(txtKol)
        ' The status is recomputed from the date boxes on every save, so it follows the dates
        ' rather than any earlier value.
        cm.Parameters.Add("@TMPCurrentStatus", SqlDbType.Int).Value = TrenutniStatus()
        cm.Parameters.Add("@ObrJedID", SqlDbType.Int).Value = IzabraniID(cboObrJed)
        cm.Parameters.Add("@DefaultSOE", SqlDbType.Int).Value = IzabraniID(cboSOE)
        cm.Parameters.Add("@PL_USER", SqlDbType.Int).Value = IzabraniID(cboKorisnik)
        cm.Parameters.Add("@PL_FOND", SqlDbType.Float).Value = Broj(txtFond)
        cm.Parameters.Add("@ReceivedPlan", SqlDbType.SmallDateTime).Value = Datum(txtReceivedPlan)
        cm.Parameters.Add("@SignedOnPlan", SqlDbType.SmallDateTime).Value = Datum(txtSignedPlan)
        cm.Parameters.Add("@NODatePlan", SqlDbType.SmallDateTime).Value = Datum(txtNODatePlan)
        cm.Parameters.Add("@ArchivePlan", SqlDbType.SmallDateTime).Value = Datum(txtArchivedPlan)
        cm.Parameters.Add("@CompletedPlan", SqlDbType.SmallDateTime).Value = Datum(txtCompletedPlan)
        cm.Parameters.Add("@Canceled", SqlDbType.SmallDateTime).Value = Datum(txtCanceled)
        cm.Parameters.Add("@Upozorenje", SqlDbType.NVarChar, 128).Value = txtUpozorenje.Text
        cm.Parameters.Add("@OpisLoc", SqlDbType.NVarChar, 4000).Value = txtOpisLoc.Text
        cm.Parameters.Add("@OpisEng", SqlDbType.NVarChar, 4000).Value = txtOpisEng.Text
        cm.Parameters.Add("@KR_METOD", SqlDbType.Int).Value = IzabraniID(cboMetod)
        ' Stores the index, which equals the item ID set in PopulateCBOGlavnica.
        cm.Parameters.Add("@KR_VRSTAOBRACUNA", SqlDbType.Int).Value = cboGlavnica.SelectedIndex
        cm.Parameters.Add("@KR_NOPAYMENTS", SqlDbType.Int).Value = Broj(txtNoPayments)
        cm.Parameters.Add("@KR_KAMATA", SqlDbType.Float).Value = Broj(txtKamata)
        cm.Parameters.Add("@KR_EURBOR", SqlDbType.Float).Value = Broj(txtEurBor)
        cm.Parameters.Add("@KR_PRVAGLAVNICA", SqlDbType.SmallDateTime).Value = Datum(txtPrvaGlavnica)
        cm.Parameters.Add("@KR_PRVAKAMATA", SqlDbType.SmallDateTime).Value = Datum(txtPrvaKamata)
        cm.Parameters.Add("@KR_PRIVREMENI", SqlDbType.SmallInt).Value = IIf(cbPrivremeni.Checked, 1, 0)
        cm.Parameters.Add("@KR_TRAJANJE", SqlDbType.Int).Value = Broj(txtTrajanje)
        cm.Parameters.Add("@DatumEuriBor", SqlDbType.SmallDateTime).Value = Datum(txtDatumEuriBor)
        cm.Parameters.Add("@EurBorOld", SqlDbType.Float).Value = Broj(txtEurBorOld)
        cm.Parameters.Add("@Kofinansiranje", SqlDbType.Float).Value = Broj(txtKofinansiranje)
        cm.Parameters.Add("@Zabiljeske2", SqlDbType.NVarChar, 100).Value = txtZabiljeske2.Text
        cm.Parameters.Add("@PRA_DOKUZAPLIKACIJU", SqlDbType.NVarChar, 500).Value = txtPRA_DOKUZAPLIKACIJU.Text
        cm.Parameters.Add("@PRA_DOKUZAPLIKACIJU_STATUS", SqlDbType.NVarChar, 100).Value = cboPRA_DOKUZAPLIKACIJU_STATUS.Text
        cm.Parameters.Add("@PRA_FOTO_MEDIJ", SqlDbType.NVarChar, 100).Value = cboPRA_FOTO_MEDIJ.Text
        cm.Parameters.Add("@PRA_FOTO_ARHIVA", SqlDbType.NVarChar, 100).Value = cboPRA_FOTO_ARHIVA.Text
        cm.Parameters.Add("@PRA_FOTO_STATUS", SqlDbType.NVarChar, 100).Value = cboPRA_FOTO_STATUS.Text
        cm.Parameters.Add("@PRA_FOTO_KOMPLETNOST", SqlDbType.NVarChar, 100).Value = cboPRA_FOTO_KOMPLETNOST.Text
        cm.Parameters.Add("@PRA_FOTO_NAPOMENA", SqlDbType.NVarChar, 500).Value = txtPRA_FOTO_NAPOMENA.Text
        For i As Integer = 1 To 30
            ' Each box goes as a bit parameter named after it, so the procedures must accept all
            ' thirty.
            cm.Parameters.Add("@B" & Format(i, "00"), SqlDbType.Bit).Value = CType(TabPage9.Controls("B" & Format(i, "00")), CheckBox).Checked
        Next
        cm.Parameters.Add("@B30Opis", SqlDbType.NVarChar, 200).Value = B30Opis.Text
        ' An error from the procedure propagates out of Save, leaving MyID, the log and the list
        ' refresh as before.
        cm.ExecuteNonQuery()
        ' MyID must be set before the calls below, which work on the new contract. It also makes
        ' any later save from this form modify rather than insert again.
        If Novi Then MyID = CInt(cm.Parameters("@TenderID").Value)
        cm.Dispose()

        ' A new contract gets its attributes, shares, ledger links and sources, as a contract made
        ' from an evaluation does.
        If Novi Then
            DYNAMIC_TENDERI(IzabraniID(cboProject))
            DYNAMIC_TENDERI_POSTO()
            DYNAMIC_UGOVORI_GK(MyID)
            DYNAMIC_TENDERI_IZVORI()
        End If
        Log("Save Tender:" & MyID & "-" & txtNazivLoc.Text)
        lblTenderID.Text = MyID

        ' Only a form opened from the Tenderi list refreshes that list. Any error from the refresh
        ' is swallowed, so the save itself still completes.
        If MyPosiljalac = "Tenderi" Then
            Try
                TenderiForm.PopulateLV()
            Catch ex As Exception
            End Try
        End If

        ' A silent save ends here, after storing and refreshing, with no sound, reload or close.
        If Tiho Then Exit Sub
        Sviraj("STAVKA")
        ' Ostani reloads all lists. For a contract that was new, this is the first time they are
        ' filled, since Load skipped PopulateLista while MyID was 0.
        If Ostani Then
            PopulateLista()
        Else
            Close()
        End If
    End Sub

#End Region

#Region " Posto "

    Private Sub PopulateLVPosto()
        ' The left join keeps a share whose source is missing, listed with an empty name. Rows are
        ' ordered by source ID, and each row's Text holds the share's ID.
        Dim SQL As String = "SELECT dbo.tblTenderiPosto.ID, dbo.tblTenderiPosto.IzvorID, dbo.tblTenderiPosto.[Plan], dbo.tblTenderiPosto.Posto, "
        SQL &= " dbo.tblIzvori.IzvorNazivEng, dbo.tblIzvori.IzvorNazivLoc "
        SQL &= " FROM dbo.tblTenderiPosto LEFT OUTER JOIN dbo.tblIzvori ON dbo.tblTenderiPosto.IzvorID = dbo.tblIzvori.IzvorID "
        SQL &= " WHERE dbo.tblTenderiPosto.TenderID = @TenderID ORDER BY dbo.tblTenderiPosto.IzvorID "
        Dim cm As New SqlCommand(SQL, AppGetDB)
        cm.CommandType = CommandType.Text
        cm.Parameters.Add("@TenderID", SqlDbType.Int).Value = MyID
        Dim dr As SqlDataReader = cm.ExecuteReader
        cm.Dispose()

        LVPosto.Items.Clear()
        Dim ListItem As ListViewItem
        Dim UkupnoPlan As Double = 0
        Dim UkupnoPosto As Double = 0
        While dr.Read
            ListItem = New ListViewItem
            ListItem.Text = dr("ID")
            If CurrentUser.Language = "English" Then
                ListItem.SubItems.Add(NullToPrazno(dr("IzvorNazivEng")))
            Else
                ListItem.SubItems.Add(NullToPrazno(dr("IzvorNazivLoc")))
            End If
            ListItem.SubItems.Add(FormatNumber(NullToNula(dr("Plan")), 2))
            ListItem.SubItems.Add(FormatNumber(NullToNula(dr("Posto")), 2))
            ' The totals add each value after it is rounded to two decimals by FormatNumber, so
            ' they match the shown figures. Two plans of 10.004 show as 10.00 each and total
            ' 20.00, not the 20.01 that 20.008 would round to.
            UkupnoPlan += FormatNumber(NullToNula(dr("Plan")), 2)
            UkupnoPosto += FormatNumber(NullToNula(dr("Posto")), 2)
            LVPosto.Items.Add(ListItem)
        End While
        dr.Close()

        ' The totals row carries -1, which ModifyPosto never opens.
        If LVPosto.Items.Count > 0 Then
            ListItem = New ListViewItem
            ListItem.Text = "-1"
            ListItem.SubItems.Add("TOTAL")
            ListItem.SubItems.Add(FormatNumber(UkupnoPlan, 2))
            ListItem.SubItems.Add(FormatNumber(UkupnoPosto, 2))
            ListItem.Font = New Font(LVPosto.Font, FontStyle.Bold)
            LVPosto.Items.Add(ListItem)
            ' Selects the first share.
            LVPosto.Items(0).Selected = True
        End If
    End Sub

#End Region

#Region " Monitoring "

    Private Sub PopulateLVMonitoring()
        ' Setting Checked on the items below raises ItemCheck; this flag makes that handler ignore
        ' them, and it is cleared again at the end.
        MyLoadingMonitoring = True
        LVMonitoring.Items.Clear()
        Dim SQL As String = "SELECT dbo.tblStatusi.ID, dbo.tblStatusi.Datum, dbo.tblStatusi.Zavrseno, dbo.tblStatusTip.StatusEng, dbo.tblStatusTip.StatusLoc "
        SQL &= " FROM dbo.tblStatusi INNER JOIN dbo.tblStatusTip ON dbo.tblStatusi.StatusID = dbo.tblStatusTip.StatusID "
        ' Statuses are ordered by date, then by ID within the same date. The first column carries
        ' only the checkbox, and Tag holds the tblStatusi ID used by the check and delete
        ' handlers.
        SQL &= " WHERE dbo.tblStatusi.TenderID = @TenderID ORDER BY dbo.tblStatusi.Datum, dbo.tblStatusi.ID "
        Dim cm As New SqlCommand(SQL, AppGetDB)
        cm.CommandType = CommandType.Text
        cm.Parameters.Add("@TenderID", SqlDbType.Int).Value = MyID
        Dim dr As SqlDataReader = cm.ExecuteReader
        cm.Dispose()
        Dim ListItem As ListViewItem
        While dr.Read
            ListItem = New ListViewItem
            ListItem.Text = ""
            ListItem.Tag = dr("ID")
            If CurrentUser.Language = "English" Then
                ListItem.SubItems.Add(NullToPrazno(dr("StatusEng")))
            Else
                ListItem.SubItems.Add(NullToPrazno(dr("StatusLoc")))
            End If
            ListItem.SubItems.Add(NullToPrazno(dr("Datum")))
            ListItem.Checked = (NullToNula(dr("Zavrseno")) <> 0)
            LVMonitoring.Items.Add(ListItem)
        End While
        dr.Close()
        If LVMonitoring.Items.Count > 0 Then LVMonitoring.Items(0).Selected = True
        MyLoadingMonitoring = False
    End Sub

    Private Sub cmdStatusNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStatusNew.Click
        ' A status row needs a saved contract, so nothing happens while MyID is 0 or the form is
        ' read-only.
        If MyReadOnly Or MyID = 0 Then Exit Sub
        Dim ErrMsg As String = ""
        If cboStatusNew.Text = "" Then ErrMsg &= MM(lblStatusNew.Text)
        If txtStatusNewDate.Text = "" Then ErrMsg &= MM(lblStatusNew.Text)
        If ErrMsg <> "" Then
            MsgBox(MME(ErrMsg))
            Exit Sub
        End If
        ' A new status always starts as not done.
        Dim cm As New SqlCommand("INSERT INTO dbo.tblStatusi (TenderID, StatusID, Datum, Zavrseno) VALUES (@TenderID, @StatusID, @Datum, 0)", AppGetDB)
        cm.CommandType = CommandType.Text
        cm.Parameters.Add("@TenderID", SqlDbType.Int).Value = MyID
        cm.Parameters.Add("@StatusID", SqlDbType.Int).Value = cboStatusNew.SelectedItem.ID
        ' CDate throws if the text is not a date, before anything is inserted.
        cm.Parameters.Add("@Datum", SqlDbType.SmallDateTime).Value = CDate(txtStatusNewDate.Text)
        cm.ExecuteNonQuery()
        cm.Dispose()
        Sviraj("STAVKA")
        ' Only the date is cleared, so several statuses of the same type can be added in a row.
        txtStatusNewDate.Text = ""
        PopulateLVMonitoring()
    End Sub

    ''' <summary>
    ''' Ticking a status marks it done; the list being filled raises no writes.
    ''' </summary>
    Private Sub LVMonitoring_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles LVMonitoring.ItemCheck
        ' Writes the tick straight to the database, with no need to save the contract. When the
        ' form is read-only, setting NewValue back to CurrentValue keeps the box from changing.
        If MyLoadingMonitoring Then Exit Sub
        If MyReadOnly Then
            e.NewValue = e.CurrentValue
            Exit Sub
        End If
        Dim cm As New SqlCommand("UPDATE dbo.tblStatusi SET Zavrseno=@Zavrseno WHERE ID=@ID", AppGetDB)
        cm.CommandType = CommandType.Text
        ' e.NewValue is the state the box is about to take, so the row is marked done exactly when
        ' the box ends up checked.
        cm.Parameters.Add("@Zavrseno", SqlDbType.Bit).Value = (e.NewValue = CheckState.Checked)
        cm.Parameters.Add("@ID", SqlDbType.Int).Value = LVMonitoring.Items(e.Index).Tag
        cm.ExecuteNonQuery()
        cm.Dispose()
    End Sub

    Private Sub LVMonitoring_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LVMonitoring.KeyDown
        ' Delete removes the selected status after confirmation. The question shows the status
        ' name and date, and ShowYesNo leaves the answer in gYesNo.
        If LVMonitoring.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub
        If e.KeyCode = Keys.Delete Then
            ShowYesNo(LoadRes(58), LVMonitoring.SelectedItems(0).SubItems(1).Text & " " & LVMonitoring.SelectedItems(0).SubItems(2).Text, LoadRes(17))
            If gYesNo = enuYesNo.No Then Exit Sub
            Dim cm As New SqlCommand("DELETE FROM dbo.tblStatusi WHERE ID=@ID", AppGetDB)
            cm.CommandType = CommandType.Text
            cm.Parameters.Add("@ID", SqlDbType.Int).Value = LVMonitoring.SelectedItems(0).Tag
            cm.ExecuteNonQuery()
            cm.Dispose()
            ' Reloads the list, which also resets the selection to the first status.
            PopulateLVMonitoring()
        End If
    End Sub

#End Region

End Class
