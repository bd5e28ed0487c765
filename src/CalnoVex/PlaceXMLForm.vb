' Lists employees from dbo.tblUsers in a checkable list and writes the checked ones into one of
' two XML files, chosen by radio button. One is a request file with an Obrazac1001 per employee,
' built from a query per employee. The other is a GIP 1022 file built from the NewPlaceFBiH_1022
' stored procedure for the year before the submission date. Load runs Resursi, UserRights,
' Defaults and PopulateLV in that order, and the archive checkbox reloads the list. The UserID
' kept as each list item's Text is the key both exports use, and the date typed in
' txtDatumPodnosenja drives the header date, the VaziOd choice and the GIP year.
Imports CalnoVex.modPomocneFunkcije
Imports System.Data.SqlClient
Imports System.Xml
Imports System.Text
Imports System.IO

Public Class PlaceXMLForm
    ''' <summary>
    ''' Set to True by UserRights when the current user's PL value is 1; the same branch hides the
    ''' export button.
    ''' </summary>
    Dim MyReadonly As Boolean = False

    ''' <summary>
    ''' Order matters: Resursi sets captions before PopulateLV fills the list, and Defaults puts a
    ''' date into txtDatumPodnosenja, which both exports refuse to run without.
    ''' </summary>
    Private Sub PlaceXMLForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Resursi()
        UserRights()
        Defaults()
        PopulateLV()
    End Sub

    ''' <summary>
    ''' Several captions come from LoadRes by numeric key, so their visible text depends on the
    ''' resource table rather than on this code.
    ''' </summary>
    Private Sub Resursi()
        Me.Text = "XML"
        ' Pressing Esc fires cmdExit's click, so it plays the exit sound and closes the form
        ' exactly as the button does.
        Me.CancelButton = Me.cmdExit

        ColumnHeader1.Text = " "
        ColumnHeader2.Text = "JMBG"
        ColumnHeader3.Text = LoadRes(50, -1)

        Me.cmdExport.Text = "Export"
        Me.cmdExit.Text = LoadRes(22, 0)

        lblDatumPodnosenja.Text = LoadRes(802, -1) & ":"
        GroupBox1.Text = LoadRes(803, -1)
        rbObrazac1001.Text = LoadRes(804, -1)
        rbObrazacGip1022.Text = "GIP 1022"

        chkPrikaziArhivu.Text = "Prikaži i Arhivirane zaposlene"
    End Sub


    ''' <summary>
    ''' Only a PL value of 1 changes anything; every other value leaves export visible and
    ''' MyReadonly False.
    ''' </summary>
    Private Sub UserRights()
        If UserStuff.CurrentUser.PL = 1 Then
            MyReadonly = True
            cmdExport.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' A click on any column header flips every item's checked state. A fully checked list becomes
    ''' fully unchecked, and a mixed list swaps which items are checked; no sorting happens.
    ''' </summary>
    Private Sub LV_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles LV.ColumnClick
        Dim ii As Integer
        For ii = 0 To LV.Items.Count - 1 Step 1
            LV.Items(ii).Checked = Not LV.Items(ii).Checked
        Next
    End Sub


    ''' <summary>
    ''' Fills the submission date with today's short date in the current culture. Both exports later
    ''' pass this text to CDate and Year, so whatever the user types must parse in that same
    ''' culture.
    ''' </summary>
    Private Sub Defaults()
        txtDatumPodnosenja.Text = FormatDateTime(Now, DateFormat.ShortDate)
    End Sub


    ''' <summary>
    ''' Rebuilds the list from scratch: each item's Text is the UserID, with JMB and UserName as
    ''' subitems, and every item starts checked.
    ''' </summary>
    Private Sub PopulateLV()
        Dim SQL As String = ""

        ' Unchecked shows only users with NEPLATE = 0. Checked instead shows every user whose ID
        ' appears in dbo.tblNewPlaSta_FBIH, whatever their NEPLATE value.
        If chkPrikaziArhivu.Checked = False Then
            SQL = "SELECT * FROM dbo.tblUsers WHERE NEPLATE=0 ORDER BY UserName"
        Else
            SQL = "SELECT * FROM dbo.tblUsers WHERE UserID IN (SELECT ZaposleniID FROM dbo.tblNewPlaSta_FBIH) ORDER BY UserName"
        End If

        Dim cmd As New SqlCommand(SQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        Dim dr As SqlDataReader = cmd.ExecuteReader
        cmd.Dispose()

        LV.Items.Clear()
        Cursor.Current = Cursors.WaitCursor
        While dr.Read
            Dim lvi As New ListViewItem
            ' The export methods read this Text back as the key for their queries and DataView
            ' filters, so it must remain the raw numeric UserID.
            lvi.Text = dr.Item("UserID")
            lvi.SubItems.Add(NullToPrazno(dr.Item("JMB")))
            lvi.SubItems.Add(NullToPrazno(dr.Item("UserName")))
            lvi.Checked = True
            LV.Items.Add(lvi)
        End While

        dr.Close()

        ' Selects the first row only when the list is non-empty; an empty result leaves nothing
        ' selected.
        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Toggling the archive option rebuilds the list, which also resets every item to checked and
    ''' discards any earlier unchecking.
    ''' </summary>
    Private Sub chkPrikaziArhivu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrikaziArhivu.CheckedChanged

        PopulateLV()

    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Call Sviraj("IZLAZ")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Any state other than rbObrazac1001 checked, including neither radio checked, runs the GIP
    ''' 1022 export.
    ''' </summary>
    Private Sub cmdExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExport.Click
        If rbObrazac1001.Checked Then
            Export_Zahtjev_Obrazac1001()
        Else
            Export_Gip_1022()
        End If

    End Sub

    ''' <summary>
    ''' Writes one SpecifikacijaZahtjevaZaIzdavanjePorezneKartice file: a header block followed by
    ''' one Obrazac1001 per checked employee, in list order. It returns silently when the date box
    ''' is empty, nothing is checked, or the save dialog is cancelled.
    ''' </summary>
    Private Sub Export_Zahtjev_Obrazac1001()
        If txtDatumPodnosenja.Text = "" Then Exit Sub
        If LV.CheckedItems.Count = 0 Then Exit Sub

        ' Overwritten by the dialog's file name before any writing happens.
        Dim FileExport As String = "c:\test.xml"
        Dim i As Integer
        Dim SQL As String = ""
        Dim cmd As SqlCommand
        Dim dtStavka As DataTable
        Dim DatStr As String = ""

        sfd.DefaultExt = "XML"
        sfd.Filter = "XML Files (*.XML)|*.XML"
        sfd.Title = "Save XML File"
        sfd.AddExtension = True
        sfd.OverwritePrompt = True
        ' Suggests the company JIB as the file name; OverwritePrompt makes the dialog confirm
        ' before replacing an existing file.
        sfd.FileName = MojaFirma.JIB & ".xml"

        ' Everything below runs only when the user confirms the dialog; cancelling returns with no
        ' file and no message.
        If sfd.ShowDialog = Windows.Forms.DialogResult.OK Then
            FileExport = sfd.FileName

            Dim numfiles As Integer
            Dim numfilestotal As Integer

            ' This is the last zero-based index into CheckedItems, not a count. With three checked
            ' items it is 2, the loop runs 0 to 2, and BrojZahtjeva writes 3.
            numfilestotal = LV.CheckedItems.Count - 1
            Cursor.Current = Cursors.WaitCursor

            ' The file is created here; from the Try onward any exception closes and deletes it.
            Dim objWriter As New XmlTextWriter(FileExport, Encoding.UTF8)
            Try
            With objWriter
                .Formatting = System.Xml.Formatting.Indented

                ' create the XML document
                .WriteStartDocument()


                .WriteStartElement("SpecifikacijaZahtjevaZaIzdavanjePorezneKartice")
                ' WriteAttributeString with the xmlns name declares the default namespace, and the
                ' next line binds the xsi prefix. Both go on the root before any child is written,
                ' because XmlTextWriter accepts attributes only before element content.
                .WriteAttributeString("xmlns", Nothing, Nothing, "urn:SpecifikacijaZahtjevaZaIzdavanjePorezneKartice_V1_0.xsd")
                .WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")

                ' root element
                .WriteStartElement("PodaciOPoslodavcu")
                .WriteElementString("JIBPoslodavca", MojaFirma.JIB)
                .WriteElementString("NazivPoslodavca", MojaFirma.Name)
                ' Number of Obrazac1001 elements that follow, one per checked item.
                .WriteElementString("BrojZahtjeva", numfilestotal + 1)
                ' CDate parses the box with the current culture, and XMLDatum renders the result
                ' as yyyy-MM-dd.
                .WriteElementString("DatumPodnosenja", XMLDatum(CDate(txtDatumPodnosenja.Text)))
                .WriteEndElement() ' root element


                ' Iterates CheckedItems in the order the list shows them, so output order follows
                ' the UserName ordering from PopulateLV.
                For numfiles = 0 To numfilestotal
                    ' The title bar shows the zero-based index over the last index, so three items
                    ' run from ...0/2... to ...2/2.... The title is reset to XML after success.
                    Me.Text = "..." & numfiles & "/" & numfilestotal & "..."

                    ' Each employee gets its own Obrazac1001 wrapper, closed after dtStavka is
                    ' disposed.
                    .WriteStartElement("Obrazac1001") 'ROOT

                    ' Dio1 is opened outside the row loop but closed inside it, so the element
                    ' nesting balances only when the lookup returns exactly one row for the
                    ' UserID.
                    .WriteStartElement("Dio1PodaciOPoreznomObvezniku")  'ROOT DIO1

                    SQL = "SELECT dbo.tblUsers.*, dbo.tblGradovi.GradNaziv "
                    SQL = SQL & " FROM dbo.tblUsers LEFT OUTER JOIN "
                    SQL = SQL & " dbo.tblGradovi ON dbo.tblUsers.GradID = dbo.tblGradovi.GradID "
                    SQL = SQL & " WHERE UserID=@UserID "
                    SQL = SQL & " ORDER BY dbo.tblUsers.UserName "
                    cmd = New SqlCommand(SQL, AppGetDB())
                    cmd.CommandType = CommandType.Text
                    ' The list item's Text, which PopulateLV filled with the UserID, is bound as
                    ' the parameter.
                    cmd.Parameters.AddWithValue("@UserID", LV.CheckedItems(numfiles).Text)
                    Dim da As New SqlDataAdapter(cmd)
                    dtStavka = New DataTable
                    da.Fill(dtStavka)
                    da.Dispose()
                    cmd.Dispose()

                    ' Each returned row writes the rest of Dio1 and all of Dio2 through Dio8
                    ' inside the current Obrazac1001.
                    For i = 0 To dtStavka.Rows.Count - 1
                        ' ImePrezime splits UserName at its first space. The part after it goes to
                        ' Prezime and the part before it to Ime; a name without a space is written
                        ' whole into both.
                        .WriteElementString("Prezime", ImePrezime(NullToPrazno(dtStavka.Rows(i).Item("UserName")), 2))
                        .WriteElementString("Ime", ImePrezime(NullToPrazno(dtStavka.Rows(i).Item("UserName")), 1))
                        .WriteElementString("ImeJednogRoditelja", NullToPrazno(dtStavka.Rows(i).Item("Roditelj")))
                        .WriteElementString("JMB", NullToPrazno(dtStavka.Rows(i).Item("JMB")))
                        .WriteElementString("AdresaPrebivalista", NullToPrazno(dtStavka.Rows(i).Item("ADRESA")))
                        .WriteElementString("OpcinaPrebivalistaNaziv", NullToPrazno(dtStavka.Rows(i).Item("GradNaziv")))
                        ' GridID is not used directly: a null GradID goes through NullToNula
                        ' before CheckOpcinaSifra produces the value written here.
                        .WriteElementString("OpcinaPrebivalistaKod", CheckOpcinaSifra(NullToNula(dtStavka.Rows(i).Item("GradID"))))
                        ' DatumRodjenja is derived from the JMB characters by JIBUDatum rather
                        ' than read from a column; an empty JMB gives an empty element.
                        .WriteElementString("DatumRodjenja", JIBUDatum(NullToPrazno(dtStavka.Rows(i).Item("JMB"))))
                        .WriteElementString("Telefon", NullToPrazno(dtStavka.Rows(i).Item("Telefon")).Trim)
                        .WriteEndElement()  'DIO1

                        .WriteStartElement("Dio2PodaciOPoslodavcu")  'ROOT DIO2
                        .WriteElementString("NazivPoslodavca", MojaFirma.Name)
                        .WriteElementString("JIB_JMBPoslodavca", MojaFirma.JIB)
                        ' Zaposlen is written as true for every exported employee.
                        .WriteElementString("Zaposlen", "true")
                        .WriteEndElement()  'DIO2

                        .WriteStartElement("Dio3PodaciOLicnimOdbicima")  'ROOT DIO3
                        ' Numbers pass through FormatNumber with three decimals and then
                        ' BrojUString, so the XML gets a period decimal with no grouping. A null
                        ' LO_Osnovni goes through NullToJedan, while the other deductions use
                        ' NullToNula.
                        .WriteElementString("OsnovniLicniOdbitak", BrojUString(FormatNumber(NullToJedan(dtStavka.Rows(i).Item("LO_Osnovni")), 3)))
                        .WriteElementString("OdbiciZaIzdrzavanogBracnogDruga", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("LO_BracniDrug")), 3)))
                        .WriteElementString("UkupanOdbitakZaIzdrzavanuDjecu", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("LO_Djeca")), 3)))
                        .WriteElementString("UkupanOdbitakZaIzdrzavaneClanovePorodice", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("LO_ClanoviPorodice")), 3)))
                        .WriteElementString("UkupanOdbitakZaIzdrzavaneClanovePorodiceSaInvaliditetom", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("LO_Invalidi")), 3)))
                        .WriteElementString("UkupanFaktorLicnogOdbitka", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("KoefPorez")), 3)))
                        .WriteEndElement()  'DIO3

                        .WriteStartElement("Dio4PodaciOIzdrzavanomBracnomDrugu")  'ROOT DIO4
                        ' Dio4 is always written but stays empty when BD_PrezimeIme is empty. Its
                        ' KoeficijentOdbitka reuses LO_BracniDrug, the same value as Dio3's
                        ' OdbiciZaIzdrzavanogBracnogDruga.
                        If NullToPrazno(dtStavka.Rows(i).Item("BD_PrezimeIme")) <> "" Then
                            .WriteElementString("PrezimeIIme", NullToPrazno(dtStavka.Rows(i).Item("BD_PrezimeIme")))
                            .WriteElementString("JMB", NullToPrazno(dtStavka.Rows(i).Item("BD_JMB")))
                            .WriteElementString("VlastitiPrihod", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("BD_VlasitiPrihod")), 2)))
                            ' The share is formatted with zero decimals, so a stored 50.6 is
                            ' written as 51.
                            .WriteElementString("UdioUIzdrzavanju", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("BD_UdioUIzdrzavanju")), 0)))
                            .WriteElementString("KoeficijentOdbitka", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("LO_BracniDrug")), 3)))
                        End If
                        .WriteEndElement()  'DIO4

                        ' Up to five children, D1 to D5, are written, each only when its
                        ' PrezimeIme column is non-empty. Gaps are skipped, so an empty D1 and a
                        ' filled D2 yield a single child element.
                        .WriteStartElement("Dio5PodaciOIzdrzavanojDjeci")  'ROOT DIO5

                        If NullToPrazno(dtStavka.Rows(i).Item("D1_PrezimeIme")) <> "" Then
                            .WriteStartElement("PodaciOIzdrzavanojDjeci")  'D1
                            .WriteElementString("PrezimeIIme", NullToPrazno(dtStavka.Rows(i).Item("D1_PrezimeIme")))
                            .WriteElementString("JMB", NullToPrazno(dtStavka.Rows(i).Item("D1_JMB")))
                            .WriteElementString("VlastitiPrihod", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("D1_VlastitiPrihod")), 2)))
                            .WriteElementString("UdioUIzdrzavanju", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("D1_UdioUIzdrzavanju")), 0)))
                            .WriteElementString("KoeficijentOdbitka", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("D1_KoefOdbitka")), 3)))
                            .WriteEndElement()  'D1
                        End If


                        If NullToPrazno(dtStavka.Rows(i).Item("D2_PrezimeIme")) <> "" Then
                            .WriteStartElement("PodaciOIzdrzavanojDjeci")  'D2
                            .WriteElementString("PrezimeIIme", NullToPrazno(dtStavka.Rows(i).Item("D2_PrezimeIme")))
                            .WriteElementString("JMB", NullToPrazno(dtStavka.Rows(i).Item("D2_JMB")))
                            .WriteElementString("VlastitiPrihod", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("D2_VlastitiPrihod")), 2)))
                            .WriteElementString("UdioUIzdrzavanju", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("D2_UdioUIzdrzavanju")), 0)))
                            .WriteElementString("KoeficijentOdbitka", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("D2_KoefOdbitka")), 3)))
                            .WriteEndElement()  'D2
                        End If


                        If NullToPrazno(dtStavka.Rows(i).Item("D3_PrezimeIme")) <> "" Then
                            .WriteStartElement("PodaciOIzdrzavanojDjeci")  'D3
                            .WriteElementString("PrezimeIIme", NullToPrazno(dtStavka.Rows(i).Item("D3_PrezimeIme")))
                            .WriteElementString("JMB", NullToPrazno(dtStavka.Rows(i).Item("D3_JMB")))
                            .WriteElementString("VlastitiPrihod", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("D3_VlastitiPrihod")), 2)))
                            .WriteElementString("UdioUIzdrzavanju", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("D3_UdioUIzdrzavanju")), 0)))
                            .WriteElementString("KoeficijentOdbitka", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("D3_KoefOdbitka")), 3)))
                            .WriteEndElement()  'D3
                        End If


                        If NullToPrazno(dtStavka.Rows(i).Item("D4_PrezimeIme")) <> "" Then
                            .WriteStartElement("PodaciOIzdrzavanojDjeci")  'D4
                            .WriteElementString("PrezimeIIme", NullToPrazno(dtStavka.Rows(i).Item("D4_PrezimeIme")))
                            .WriteElementString("JMB", NullToPrazno(dtStavka.Rows(i).Item("D4_JMB")))
                            .WriteElementString("VlastitiPrihod", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("D4_VlastitiPrihod")), 2)))
                            .WriteElementString("UdioUIzdrzavanju", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("D4_UdioUIzdrzavanju")), 0)))
                            .WriteElementString("KoeficijentOdbitka", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("D4_KoefOdbitka")), 3)))
                            .WriteEndElement()  'D4
                        End If


                        If NullToPrazno(dtStavka.Rows(i).Item("D5_PrezimeIme")) <> "" Then
                            .WriteStartElement("PodaciOIzdrzavanojDjeci")  'D5
                            .WriteElementString("PrezimeIIme", NullToPrazno(dtStavka.Rows(i).Item("D5_PrezimeIme")))
                            .WriteElementString("JMB", NullToPrazno(dtStavka.Rows(i).Item("D5_JMB")))
                            .WriteElementString("VlastitiPrihod", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("D5_VlastitiPrihod")), 2)))
                            .WriteElementString("UdioUIzdrzavanju", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("D5_UdioUIzdrzavanju")), 0)))
                            .WriteElementString("KoeficijentOdbitka", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("D5_KoefOdbitka")), 3)))
                            .WriteEndElement()  'D5
                        End If

                        .WriteEndElement()  'DIO5

                        ' Dio6 has three slots, C1 to C3. Each adds the relationship name and a
                        ' zero-decimal relationship code to the same fields the child entries
                        ' carry.
                        .WriteStartElement("Dio6PodaciOIzdrzavanimClanovimaUzePorodice")  'ROOT DIO6

                        If NullToPrazno(dtStavka.Rows(i).Item("C1_PrezimeIme")) <> "" Then
                            .WriteStartElement("PodaciOIzdrzavanimClanovimaUzePorodice")
                            .WriteElementString("PrezimeIIme", NullToPrazno(dtStavka.Rows(i).Item("C1_PrezimeIme")))
                            .WriteElementString("JMB", NullToPrazno(dtStavka.Rows(i).Item("C1_JMB")))
                            .WriteElementString("SrodstvoSaPoreznimObveznikomNaziv", NullToPrazno(dtStavka.Rows(i).Item("C1_SrodstvoNaziv")))
                            .WriteElementString("SrodstvoSaPoreznimObveznikomKod", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("C1_SrodstvoCode")), 0)))
                            .WriteElementString("VlastitiPrihod", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("C1_VlastitiPrihod")), 2)))
                            .WriteElementString("UdioUIzdrzavanju", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("C1_UdioUIzdrzavanju")), 0)))
                            .WriteElementString("KoeficijentOdbitka", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("C1_KoefOdbitka")), 3)))
                            .WriteEndElement()
                        End If
                        If NullToPrazno(dtStavka.Rows(i).Item("C2_PrezimeIme")) <> "" Then
                            .WriteStartElement("PodaciOIzdrzavanimClanovimaUzePorodice")
                            .WriteElementString("PrezimeIIme", NullToPrazno(dtStavka.Rows(i).Item("C2_PrezimeIme")))
                            .WriteElementString("JMB", NullToPrazno(dtStavka.Rows(i).Item("C2_JMB")))
                            .WriteElementString("SrodstvoSaPoreznimObveznikomNaziv", NullToPrazno(dtStavka.Rows(i).Item("C2_SrodstvoNaziv")))
                            .WriteElementString("SrodstvoSaPoreznimObveznikomKod", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("C2_SrodstvoCode")), 0)))
                            .WriteElementString("VlastitiPrihod", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("C2_VlastitiPrihod")), 2)))
                            .WriteElementString("UdioUIzdrzavanju", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("C2_UdioUIzdrzavanju")), 0)))
                            .WriteElementString("KoeficijentOdbitka", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("C2_KoefOdbitka")), 3)))
                            .WriteEndElement()
                        End If
                        If NullToPrazno(dtStavka.Rows(i).Item("C3_PrezimeIme")) <> "" Then
                            .WriteStartElement("PodaciOIzdrzavanimClanovimaUzePorodice")
                            .WriteElementString("PrezimeIIme", NullToPrazno(dtStavka.Rows(i).Item("C3_PrezimeIme")))
                            .WriteElementString("JMB", NullToPrazno(dtStavka.Rows(i).Item("C3_JMB")))
                            .WriteElementString("SrodstvoSaPoreznimObveznikomNaziv", NullToPrazno(dtStavka.Rows(i).Item("C3_SrodstvoNaziv")))
                            .WriteElementString("SrodstvoSaPoreznimObveznikomKod", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("C3_SrodstvoCode")), 0)))
                            .WriteElementString("VlastitiPrihod", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("C3_VlastitiPrihod")), 2)))
                            .WriteElementString("UdioUIzdrzavanju", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("C3_UdioUIzdrzavanju")), 0)))
                            .WriteElementString("KoeficijentOdbitka", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("C3_KoefOdbitka")), 3)))
                            .WriteEndElement()
                        End If

                        .WriteEndElement() 'DIO6

                        ' Dio7 follows the Dio6 layout with two slots, I1 and I2.
                        .WriteStartElement("Dio7PodaciOIzdrzavanimClanovimaUzePorodiceSaInvaliditetom")  'ROOT DIO7

                        If NullToPrazno(dtStavka.Rows(i).Item("I1_PrezimeIme")) <> "" Then
                            .WriteStartElement("PodaciOIzdrzavanimClanovimaUzePorodiceSaInvaliditetom")
                            .WriteElementString("PrezimeIIme", NullToPrazno(dtStavka.Rows(i).Item("I1_PrezimeIme")))
                            .WriteElementString("JMB", NullToPrazno(dtStavka.Rows(i).Item("I1_JMB")))
                            .WriteElementString("SrodstvoSaPoreznimObveznikomNaziv", NullToPrazno(dtStavka.Rows(i).Item("I1_SrodstvoNaziv")))
                            .WriteElementString("SrodstvoSaPoreznimObveznikomKod", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("I1_SrodstvoCode")), 0)))
                            .WriteElementString("VlastitiPrihod", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("I1_VlastitiPrihod")), 2)))
                            .WriteElementString("UdioUIzdrzavanju", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("I1_UdioUIzdrzavanju")), 0)))
                            .WriteElementString("KoeficijentOdbitka", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("I1_KoefOdbitka")), 3)))
                            .WriteEndElement()
                        End If
                        If NullToPrazno(dtStavka.Rows(i).Item("I2_PrezimeIme")) <> "" Then
                            .WriteStartElement("PodaciOIzdrzavanimClanovimaUzePorodiceSaInvaliditetom")
                            .WriteElementString("PrezimeIIme", NullToPrazno(dtStavka.Rows(i).Item("I2_PrezimeIme")))
                            .WriteElementString("JMB", NullToPrazno(dtStavka.Rows(i).Item("I2_JMB")))
                            .WriteElementString("SrodstvoSaPoreznimObveznikomNaziv", NullToPrazno(dtStavka.Rows(i).Item("I2_SrodstvoNaziv")))
                            .WriteElementString("SrodstvoSaPoreznimObveznikomKod", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("I2_SrodstvoCode")), 0)))
                            .WriteElementString("VlastitiPrihod", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("I2_VlastitiPrihod")), 2)))
                            .WriteElementString("UdioUIzdrzavanju", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("I2_UdioUIzdrzavanju")), 0)))
                            .WriteElementString("KoeficijentOdbitka", BrojUString(FormatNumber(NullToNula(dtStavka.Rows(i).Item("I2_KoefOdbitka")), 3)))
                            .WriteEndElement()
                        End If

                        .WriteEndElement() 'DIO7

                        .WriteStartElement("Dio8IzjavaPoreznogObveznika")  'ROOT DIO8

                        ' VaziOd is DATZAP only when it falls in the submission year; an empty
                        ' DATZAP, or one from another year, gives 1 January of the submission
                        ' year. Because day and month are both 01, the 01-01-year string parses
                        ' the same whichever order the culture uses.
                        If NullToPrazno(dtStavka.Rows(i).Item("DATZAP")) = "" Then
                            DatStr = XMLDatum(CDate("01-01-" & Year(txtDatumPodnosenja.Text)))
                        ElseIf Year(dtStavka.Rows(i).Item("DATZAP")) = Year(txtDatumPodnosenja.Text) Then
                            DatStr = XMLDatum(dtStavka.Rows(i).Item("DATZAP"))
                        Else
                            DatStr = XMLDatum(CDate("01-01-" & Year(txtDatumPodnosenja.Text)))
                        End If

                        .WriteElementString("VaziOd", DatStr)

                        .WriteEndElement() 'DIO8

                    Next

                    ' Disposes the per-employee table before the next iteration creates a new one.
                    dtStavka.Dispose()

                    .WriteEndElement() 'ROOT

                Next
            End With

            ' Closes the root SpecifikacijaZahtjevaZaIzdavanjePorezneKartice element; Close then
            ' flushes and releases the file.
            objWriter.WriteEndElement()  'ROOT
            objWriter.Close()
            Catch
                ' On any exception the partly written file is closed and deleted, and the wait
                ' cursor is cleared. The exception is then rethrown to the caller, so no success
                ' message appears.
                objWriter.Close()
                File.Delete(FileExport)
                Cursor.Current = Cursors.Default
                Throw
            End Try

            Me.Text = "XML"
            MsgBox(LoadRes(799, -1) & ": " & FileExport, vbInformation)

        End If

    End Sub

    ''' <summary>
    ''' Writes one PaketniUvozObrazaca file with an Obrazac1022 for each checked employee who has
    ''' pay rows in the year before the submission date. The stored procedure result is loaded once
    ''' into a DataSet, and each employee's rows are picked out with a DataView filter. GetMjesec
    ''' adds two more queries per form.
    ''' </summary>
    Private Sub Export_Gip_1022()
        If txtDatumPodnosenja.Text = "" Then Exit Sub
        If LV.CheckedItems.Count = 0 Then Exit Sub

        ' Overwritten by the dialog's file name before the writer opens.
        Dim FileExport As String = Path.GetTempPath & "\test1022.xml"
        Dim i As Integer
        Dim SQL As String = ""
        Dim cmd As SqlCommand
        Dim par As SqlParameter

        Dim ds As DataSet
        ds = New DataSet("Gip")

        ' Per-row working values, recomputed for every pay row inside the inner loop.
        Dim SumaDoprinosa As Double = 0
        Dim SumaPoreza As Double = 0
        Dim Neto As Double = 0

        ' Per-employee totals for the Ukupno block, reset to zero at the start of each
        ' Obrazac1022.
        Dim TotalIznosPrihodaUNovcu As Double = 0
        Dim TotalIznosPrihodaUStvarimaUslugama As Double = 0
        Dim TotalBrutoPlaca As Double = 0
        Dim TotalIznosZaPenzijskoInvalidskoOsiguranje As Double = 0
        Dim TotalIznosZaZdravstvenoOsiguranje As Double = 0
        Dim TotalIznosZaOsiguranjeOdNezaposlenosti As Double = 0
        Dim TotalUkupniDoprinosi As Double = 0
        Dim TotalPlacaBezDoprinosa As Double = 0
        Dim TotalIznosLicnogOdbitka As Double = 0
        Dim TotalOsnovicaPoreza As Double = 0
        Dim TotalIznosUplacenogPoreza As Double = 0
        Dim TotalNetoPlaca As Double = 0

        Dim GodinaGIP As Integer

        ' The report covers the year before the submission date: a submission date in year N gives
        ' GodinaGIP N - 1.
        GodinaGIP = Year(txtDatumPodnosenja.Text)
        GodinaGIP -= 1

        sfd.DefaultExt = "XML"
        sfd.Filter = "XML Files (*.XML)|*.XML"
        sfd.Title = "Save XML File"
        sfd.AddExtension = True
        sfd.OverwritePrompt = True
        sfd.FileName = MojaFirma.JIB & "_1022" & ".xml"

        If sfd.ShowDialog = Windows.Forms.DialogResult.OK Then
            FileExport = sfd.FileName

            Dim numfiles As Integer
            Dim numfilestotal As Integer

            numfilestotal = LV.CheckedItems.Count - 1
            Cursor.Current = Cursors.WaitCursor
            Dim objWriter As New XmlTextWriter(FileExport, Encoding.UTF8)
            Try
            With objWriter
                .Formatting = System.Xml.Formatting.Indented

                ' create the XML document
                .WriteStartDocument()

                .WriteStartElement("PaketniUvozObrazaca")
                .WriteAttributeString("xmlns", Nothing, Nothing, "urn:PaketniUvozObrazaca_V1_0.xsd")

                ' A period is encoded as year times 100 plus month, so for GodinaGIP Y the
                ' procedure receives Y*100+1 through Y*100+12, the twelve months of that year.
                Dim OdPeriod As Integer = GodinaGIP * 100 + 1
                Dim DoPeriod As Integer = GodinaGIP * 100 + 12

                SQL = "NewPlaceFBiH_1022"

                cmd = New SqlCommand(SQL, AppGetDB())
                cmd.CommandType = CommandType.StoredProcedure

                par = New SqlParameter("@OdPeriod", SqlDbType.Int)
                par.Value = OdPeriod
                cmd.Parameters.Add(par)

                par = New SqlParameter("@DoPeriod", SqlDbType.Int)
                par.Value = DoPeriod
                cmd.Parameters.Add(par)

                Dim da As New SqlDataAdapter(cmd)

                ' Fills table GIP1022, which becomes ds.Tables(0) because the DataSet was empty;
                ' the loop below relies on that index.
                da.Fill(ds, "GIP1022")

                cmd.Dispose()
                da.Dispose()

                Dim dvGip1022 As DataView

                For i = 0 To ds.Tables(0).Rows.Count - 1
                    ' MJESEC_OPISNO on every row is filled from MJESECISPLATE through Mjesec
                    ' before the view is created, so both columns must be present in the
                    ' procedure's result.
                    ds.Tables(0).Rows(i).Item("MJESEC_OPISNO") = Mjesec(ds.Tables(0).Rows(i).Item("MJESECISPLATE"))
                Next i

                ' One view is reused for every employee; changing RowFilter re-selects that
                ' employee's rows without another query.
                dvGip1022 = New DataView(ds.Tables("GIP1022"))

                ' BrojZahtjeva counts the checked employees with pay rows in GodinaGIP, the only ones
                ' that get an Obrazac1022 below.
                Dim BrojZahtjeva As Integer = 0
                For numfiles = 0 To numfilestotal
                    ' The filter compares UserID with the list item's Text as a bare literal, so
                    ' that Text must be a plain number.
                    dvGip1022.RowFilter = "UserID=" & LV.CheckedItems(numfiles).Text
                    If dvGip1022.Count > 0 Then BrojZahtjeva += 1
                Next

                ' root element
                .WriteStartElement("PodaciOPoslodavcu")
                .WriteElementString("JIBPoslodavca", MojaFirma.JIB)
                .WriteElementString("NazivPoslodavca", MojaFirma.Name)
                .WriteElementString("BrojZahtjeva", BrojZahtjeva)
                .WriteElementString("DatumPodnosenja", XMLDatum(CDate(txtDatumPodnosenja.Text)))
                .WriteEndElement() ' root element

                ' Second pass over the same checked items, in the same order, now writing the
                ' forms.
                For numfiles = 0 To numfilestotal
                    Me.Text = "..." & numfiles & "/" & numfilestotal & "..."

                    dvGip1022.RowFilter = "UserID=" & LV.CheckedItems(numfiles).Text
                    ' Employees with no pay rows in GodinaGIP get no Obrazac1022 element and
                    ' are not counted in BrojZahtjeva.
                    If dvGip1022.Count > 0 Then

                        TotalIznosPrihodaUNovcu = 0
                        TotalIznosPrihodaUStvarimaUslugama = 0
                        TotalBrutoPlaca = 0
                        TotalIznosZaPenzijskoInvalidskoOsiguranje = 0
                        TotalIznosZaZdravstvenoOsiguranje = 0
                        TotalIznosZaOsiguranjeOdNezaposlenosti = 0
                        TotalUkupniDoprinosi = 0
                        TotalPlacaBezDoprinosa = 0
                        TotalIznosLicnogOdbitka = 0
                        TotalOsnovicaPoreza = 0
                        TotalIznosUplacenogPoreza = 0
                        TotalNetoPlaca = 0

                        .WriteStartElement("Obrazac1022")  'ROOT

                        .WriteStartElement("Dio1PodaciOPoslodavcuIPoreznomObvezniku")
                        .WriteElementString("JIBJMBPoslodavca", MojaFirma.JIB)
                        .WriteElementString("Naziv", MojaFirma.Name)
                        .WriteElementString("AdresaSjedista", MojaFirma.Address)
                        ' Identity fields come from the first filtered row, so JMB, UserName and
                        ' ADRESA are taken as the same on each of an employee's rows.
                        .WriteElementString("JMBZaposlenika", dvGip1022(0).Item("JMB"))
                        .WriteElementString("ImeIPrezime", dvGip1022(0).Item("UserName"))
                        .WriteElementString("AdresaPrebivalista", dvGip1022(0).Item("ADRESA"))
                        .WriteElementString("PoreznaGodina", GodinaGIP)

                        ' PeriodOd and PeriodDo come from GetMjesec, which queries the pay tables
                        ' directly for the earliest and latest month of GodinaGIP rather than
                        ' reading the procedure rows.
                        .WriteElementString("PeriodOd", GetMjesec(0, GodinaGIP, dvGip1022(0).Item("UserID")))

                        .WriteElementString("PeriodDo", GetMjesec(1, GodinaGIP, dvGip1022(0).Item("UserID")))


                        .WriteEndElement()  'Dio1PodaciOPoslodavcuIPoreznomObvezniku


                        .WriteStartElement("Dio2PodaciOPrihodimaDoprinosimaIPorezu")

                        ' One PodaciOPrihodimaDoprinosimaIPorezu is written per pay row of this
                        ' employee, in the order the view holds them.
                        For i = 0 To dvGip1022.Count - 1

                            SumaDoprinosa = 0
                            SumaPoreza = 0
                            Neto = 0
                            ' The tax base is Osnovica1 minus LiceniUkupno, floored at zero.
                            ' Values of 1000 and 300 give 700; values of 1000 and 1200 give -200,
                            ' so SumaPoreza stays 0.
                            Neto = CDbl(dvGip1022(i).Item("Osnovica1")) - CDbl(dvGip1022(i).Item("LiceniUkupno"))
                            If Neto >= 0 Then
                                SumaPoreza = Neto
                            End If
                            ' UkupniDoprinosi for the row is the sum of its PIO, ZDR and NEZ
                            ' amounts.
                            SumaDoprinosa = CDbl(dvGip1022(i).Item("PIO")) + CDbl(dvGip1022(i).Item("ZDR")) + CDbl(dvGip1022(i).Item("NEZ"))

                            ' FormatNumber returns text that is converted back to Double on
                            ' addition, so each row is rounded to two decimals before summing and
                            ' the total matches the per-row values written below. The round trip
                            ' relies on the current culture parsing its own formatted numbers.
                            ' OsnovicaPoreza is the one total added without this rounding.
                            TotalIznosPrihodaUNovcu += FormatNumber(CDbl(dvGip1022(i).Item("BRUTO")), 2)
                            TotalIznosPrihodaUStvarimaUslugama += FormatNumber(0, 2)
                            TotalBrutoPlaca += FormatNumber(CDbl(dvGip1022(i).Item("BRUTO")), 2)
                            TotalIznosZaPenzijskoInvalidskoOsiguranje += FormatNumber(CDbl(dvGip1022(i).Item("PIO")), 2)
                            TotalIznosZaZdravstvenoOsiguranje += FormatNumber(CDbl(dvGip1022(i).Item("ZDR")), 2)
                            TotalIznosZaOsiguranjeOdNezaposlenosti += FormatNumber(CDbl(dvGip1022(i).Item("NEZ")), 2)
                            TotalUkupniDoprinosi += FormatNumber(SumaDoprinosa, 2)
                            TotalPlacaBezDoprinosa += FormatNumber(CDbl(dvGip1022(i).Item("Osnovica1")), 2)
                            TotalIznosLicnogOdbitka += FormatNumber(CDbl(dvGip1022(i).Item("LiceniUkupno")), 2)
                            TotalOsnovicaPoreza += SumaPoreza
                            TotalIznosUplacenogPoreza += FormatNumber(CDbl(dvGip1022(i).Item("POREZ")), 2)
                            TotalNetoPlaca += FormatNumber(CDbl(dvGip1022(i).Item("NETO")), 2)

                            .WriteStartElement("PodaciOPrihodimaDoprinosimaIPorezu")
                            .WriteElementString("Mjesec", dvGip1022(i).Item("Mjesec"))
                            .WriteElementString("IsplataZaMjesecIGodinu", dvGip1022(i).Item("MJESEC_GODINA"))
                            ' VrstaIsplate is always 1 and IznosPrihodaUStvarimaUslugama always 0;
                            ' BRUTO is written for both IznosPrihodaUNovcu and BrutoPlaca.
                            .WriteElementString("VrstaIsplate", 1)

                            .WriteElementString("IznosPrihodaUNovcu", BrojUString(FormatNumber(CDbl(dvGip1022(i).Item("BRUTO")), 2)))
                            .WriteElementString("IznosPrihodaUStvarimaUslugama", BrojUString(FormatNumber(0, 2)))
                            .WriteElementString("BrutoPlaca", BrojUString(FormatNumber(CDbl(dvGip1022(i).Item("BRUTO")), 2)))
                            .WriteElementString("IznosZaPenzijskoInvalidskoOsiguranje", BrojUString(FormatNumber(CDbl(dvGip1022(i).Item("PIO")), 2)))
                            .WriteElementString("IznosZaZdravstvenoOsiguranje", BrojUString(FormatNumber(CDbl(dvGip1022(i).Item("ZDR")), 2)))
                            .WriteElementString("IznosZaOsiguranjeOdNezaposlenosti", BrojUString(FormatNumber(CDbl(dvGip1022(i).Item("NEZ")), 2)))
                            .WriteElementString("UkupniDoprinosi", BrojUString(FormatNumber(SumaDoprinosa, 2)))
                            .WriteElementString("PlacaBezDoprinosa", BrojUString(FormatNumber(CDbl(dvGip1022(i).Item("Osnovica1")), 2)))
                            ' KoefPorez is the only row amount passed through NullToNula and the
                            ' only one with three decimals. The other CDbl conversions need
                            ' non-null values.
                            .WriteElementString("FaktorLicnihOdbitakaPremaPoreznojKartici", BrojUString(FormatNumber(NullToNula(dvGip1022(i).Item("KoefPorez")), 3)))
                            .WriteElementString("IznosLicnogOdbitka", BrojUString(FormatNumber(CDbl(dvGip1022(i).Item("LiceniUkupno")), 2)))
                            .WriteElementString("OsnovicaPoreza", BrojUString(FormatNumber(SumaPoreza, 2)))
                            .WriteElementString("IznosUplacenogPoreza", BrojUString(FormatNumber(CDbl(dvGip1022(i).Item("POREZ")), 2)))
                            .WriteElementString("NetoPlaca", BrojUString(FormatNumber(CDbl(dvGip1022(i).Item("NETO")), 2)))

                            ' A null DATUM_ISPLATE is written as the fixed text 2000-01-01;
                            ' otherwise the value goes through XMLDatum.
                            .WriteElementString("DatumUplate", If(IsDBNull(dvGip1022(i).Item("DATUM_ISPLATE")), "2000-01-01", XMLDatum(dvGip1022(i).Item("DATUM_ISPLATE"))))
                            .WriteEndElement()  'PodaciOPrihodimaDoprinosimaIPorezu

                        Next i


                        ' Ukupno ends each employee's Dio2 with the totals accumulated over that
                        ' employee's rows only.
                        .WriteStartElement("Ukupno")
                        .WriteElementString("IznosPrihodaUNovcu", BrojUString(FormatNumber(TotalIznosPrihodaUNovcu, 2)))
                        .WriteElementString("IznosPrihodaUStvarimaUslugama", BrojUString(FormatNumber(TotalIznosPrihodaUStvarimaUslugama, 2)))
                        .WriteElementString("BrutoPlaca", BrojUString(FormatNumber(TotalBrutoPlaca, 2)))
                        .WriteElementString("IznosZaPenzijskoInvalidskoOsiguranje", BrojUString(FormatNumber(TotalIznosZaPenzijskoInvalidskoOsiguranje, 2)))
                        .WriteElementString("IznosZaZdravstvenoOsiguranje", BrojUString(FormatNumber(TotalIznosZaZdravstvenoOsiguranje, 2)))
                        .WriteElementString("IznosZaOsiguranjeOdNezaposlenosti", BrojUString(FormatNumber(TotalIznosZaOsiguranjeOdNezaposlenosti, 2)))
                        .WriteElementString("UkupniDoprinosi", BrojUString(FormatNumber(TotalUkupniDoprinosi, 2)))
                        .WriteElementString("PlacaBezDoprinosa", BrojUString(FormatNumber(TotalPlacaBezDoprinosa, 2)))
                        .WriteElementString("IznosLicnogOdbitka", BrojUString(FormatNumber(TotalIznosLicnogOdbitka, 2)))
                        .WriteElementString("OsnovicaPoreza", BrojUString(FormatNumber(TotalOsnovicaPoreza, 2)))
                        .WriteElementString("IznosUplacenogPoreza", BrojUString(FormatNumber(TotalIznosUplacenogPoreza, 2)))
                        .WriteElementString("NetoPlaca", BrojUString(FormatNumber(TotalNetoPlaca, 2)))
                        .WriteEndElement()
                        .WriteEndElement() 'Dio2PodaciOPrihodimaDoprinosimaIPorezu


                        .WriteStartElement("Dio3IzjavaPoslodavcaIsplatioca")
                        .WriteElementString("JIBJMBPoslodavca", MojaFirma.JIB)
                        ' The date text is converted implicitly to Date for XMLDatum, again using
                        ' the current culture.
                        .WriteElementString("DatumUnosa", XMLDatum(txtDatumPodnosenja.Text))
                        .WriteElementString("NazivPoslodavca", MojaFirma.Name)
                        .WriteEndElement()  'Dio3IzjavaPoslodavcaIsplatioca


                        .WriteStartElement("Dokument")
                        ' Every form is marked with Operacija Novi.
                        .WriteElementString("Operacija", "Novi")
                        .WriteEndElement()


                        .WriteEndElement() 'ROOT

                    End If
                Next
                dvGip1022.Dispose()
                If Not ds Is Nothing Then
                    ds.Dispose()
                End If
            End With

            ' Closes PaketniUvozObrazaca, the root opened before the header.
            objWriter.WriteEndElement()  'ROOT
            objWriter.Close()
            Catch
                ' Same cleanup as the 1001 export: close the writer, delete the partial file,
                ' reset the cursor and rethrow.
                objWriter.Close()
                File.Delete(FileExport)
                Cursor.Current = Cursors.Default
                Throw
            End Try
            If Not ds Is Nothing Then
                ds.Dispose()
            End If

            Me.Text = "XML"
            OKMessage(LoadRes(799, -1) & ": " & FileExport)

        End If

    End Sub

    ''' <summary>
    ''' Formats a date as yyyy-MM-dd by zero-padding month and day, so the 5th of March gives
    ''' year-03-05. The year gets a 20 prefix only when Year returns two digits.
    ''' </summary>
    Private Function XMLDatum(ByVal Datum As Date) As String
        Dim sTemp As String = ""
        If IsDBNull(Datum) Then
            sTemp = "2000-01-01"
        Else
            Dim MyYear As String = Year(Datum)
            Dim MyMonth As String = Month(Datum)
            Dim MyDay As String = DateAndTime.Day(Datum)
            If MyYear.Length = 2 Then MyYear = "20" & MyYear
            If MyMonth.Length = 1 Then MyMonth = "0" & MyMonth
            If MyDay.Length = 1 Then MyDay = "0" & MyDay
            sTemp = MyYear & "-" & MyMonth & "-" & MyDay
        End If
        Return sTemp
    End Function

    ''' <summary>
    ''' Returns the text before the first space when Pozicija is 1, and the text after it for any
    ''' other value: for A B C, 1 gives A and 2 gives B C. Without a space the whole input is
    ''' returned for both, and empty input gives empty.
    ''' </summary>
    Private Function ImePrezime(ByVal Ulaz As String, ByVal Pozicija As Integer) As String

        Dim Povratna As String = ""

        If Ulaz = "" Then
            Povratna = ""
        Else
            Dim i As Integer = Ulaz.IndexOf(" ")
            If i <> -1 Then
                If Pozicija = 1 Then
                    Povratna = Ulaz.Substring(0, i)
                Else
                    Povratna = Ulaz.Substring(i + 1)
                End If
            Else
                Povratna = Ulaz
            End If
        End If
        Return Povratna
    End Function

    ''' <summary>
    ''' Builds a yyyy-MM-dd string from the first seven characters: 0-1 are the day, 2-3 the month,
    ''' and 4-6 three year digits. A 9 at position 4 selects a 1 prefix and anything else a 2, so
    ''' DDMM9YY becomes 19YY-MM-DD and DDMM0YY becomes 20YY-MM-DD. Non-empty input shorter than
    ''' seven characters throws from Substring.
    ''' </summary>
    Private Function JIBUDatum(ByVal Ulaz As String) As String

        Dim Povratna As String = ""

        If Ulaz = "" Then
            Povratna = ""
        Else
            If Ulaz.Substring(4, 1) = "9" Then
                Povratna = "1" & Ulaz.Substring(4, 3)
            Else
                Povratna = "2" & Ulaz.Substring(4, 3)
            End If
            Povratna = Povratna & "-" & Ulaz.Substring(2, 2)
            Povratna = Povratna & "-" & Ulaz.Substring(0, 2)
        End If
        Return Povratna
    End Function

    ''' <summary>
    ''' Turns a FormatNumber result into a plain decimal by dropping every period and then turning
    ''' commas into periods, so 1.234,50 becomes 1234.50. The result is a correct decimal only when
    ''' the current culture formats with period grouping and a comma decimal.
    ''' </summary>
    Private Function BrojUString(ByVal Ulaz As String) As String

        Dim Povratna As String = ""

        If Ulaz = "" Then
            Povratna = ""
        Else
            Povratna = Ulaz.Replace(".", "")
            Povratna = Povratna.Replace(",", ".")
        End If
        Return Povratna
    End Function


    ''' <summary>
    ''' Returns the first day of the earliest month (Vrsta 0), or the last day of the latest month
    ''' (any other Vrsta), that has pay data in Godina for the given employee, as yyyy-MM-dd.
    ''' </summary>
    Private Function GetMjesec(ByVal Vrsta As Integer, ByVal Godina As Integer, ByVal UserID As Integer) As String

        Dim Povratna As String = ""
        Dim Mjesec As Integer = 0
        Dim SQL As String = ""

        If Vrsta = 0 Then
            ' Takes the MIN or MAX of MJESEC over pay headers of that year joined to this
            ' employee's rows in dbo.tblNewPlaSta_FBIH.
            SQL = "SELECT MIN(dbo.tblNewPlaZag_FBIH.MJESEC) AS VR "
        Else
            SQL = "SELECT MAX(dbo.tblNewPlaZag_FBIH.MJESEC) AS VR "
        End If
        SQL = SQL & " FROM dbo.tblNewPlaZag_FBIH INNER JOIN "
        SQL = SQL & " dbo.tblNewPlaSta_FBIH ON dbo.tblNewPlaZag_FBIH.PLZID = dbo.tblNewPlaSta_FBIH.PLZID "
        SQL = SQL & " WHERE (dbo.tblNewPlaZag_FBIH.GODINA = " & Godina & ") AND (dbo.tblNewPlaSta_FBIH.ZaposleniID = " & UserID & ") "

        Dim cmd As New SqlCommand(SQL, AppGetDB())
        cmd.CommandType = CommandType.Text
        Mjesec = NullToNula(cmd.ExecuteScalar)
        cmd.Dispose()

        ' Months 4, 6, 9 and 11 end on the 30th, February on the 29th in a leap year and the 28th
        ' otherwise, and all other months on the 31st. Single-digit months are padded, so month 9
        ' with Vrsta 1 gives year-09-30.
        Select Case Mjesec
            Case 4, 6, 9, 11
                If Vrsta = 0 Then
                    If Mjesec.ToString.Length = 1 Then
                        Povratna = Godina.ToString & "-0" & Mjesec.ToString & "-01"
                    Else
                        Povratna = Godina.ToString & "-" & Mjesec.ToString & "-01"
                    End If
                Else
                    If Mjesec.ToString.Length = 1 Then
                        Povratna = Godina.ToString & "-0" & Mjesec.ToString & "-30"
                    Else
                        Povratna = Godina.ToString & "-" & Mjesec.ToString & "-30"
                    End If
                End If
            ' February is always written with -0 padding, and its start date is the 1st whether or
            ' not Godina is a leap year.
            Case 2
                If Vrsta = 0 Then
                    If Date.IsLeapYear(Godina) = True Then
                        Povratna = Godina.ToString & "-0" & Mjesec.ToString & "-01"
                    Else
                        Povratna = Godina.ToString & "-0" & Mjesec.ToString & "-01"
                    End If
                Else
                    If Date.IsLeapYear(Godina) = True Then
                        Povratna = Godina.ToString & "-0" & Mjesec.ToString & "-29"
                    Else
                        Povratna = Godina.ToString & "-0" & Mjesec.ToString & "-28"
                    End If
                End If
            Case Else
                ' 1, 3 ,5 ,7 ,8 ,10, 12
                If Vrsta = 0 Then
                    If Mjesec.ToString.Length = 1 Then
                        Povratna = Godina.ToString & "-0" & Mjesec.ToString & "-01"
                    Else
                        Povratna = Godina.ToString & "-" & Mjesec.ToString & "-01"
                    End If
                Else
                    If Mjesec.ToString.Length = 1 Then
                        Povratna = Godina.ToString & "-0" & Mjesec.ToString & "-31"
                    Else
                        Povratna = Godina.ToString & "-" & Mjesec.ToString & "-31"
                    End If
                End If

        End Select

        Return Povratna
    End Function


End Class
