' Builds a report table of tenders received on or before a chosen date, with amounts in a chosen
' currency option, and binds it to PG. Loading restores a saved layout, sets captions, fills the
' currency list and defaults the date. It then builds two lookup tables of invoiced and paid
' ledger sums keyed by contract ID, and finally runs the main tender query. Each tender row then
' has its computed columns filled from those lookups and from per-tender type data. The lookups
' must be rebuilt before PopulatePG, because its loop reads them by tender ID; the currency combo
' must be filled first, because every query reads its selected ID.
Imports System.Data.SqlClient

Public Class PivotTotal
    Dim MyLoading As Boolean = True
    ''' <summary>
    ''' Layout file in the user's Documents folder. Save_State writes it on each print, and
    ''' Load_State reads it when the form opens.
    ''' </summary>
    Dim putDoXML As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & "CalnoVex_Pivot04_PG.xml"
    ''' <summary>
    ''' Invoiced sums keyed by UgovorID. They are rebuilt by InitializeFakturirano on load and on
    ''' each refresh, and read only through getFakturirano.
    ''' </summary>
    Dim DTFakturirano As DataTable
    Dim DTPlaceno As DataTable


    Private Sub PivotTotal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cursor.Current = Cursors.WaitCursor
        MyLoading = True
        ' The layout is restored before any captions or data are set, and only if the file already
        ' exists.
        Load_State()

        Call Resursi()
        ' This must precede Defaults and both Initialize calls, since their queries read
        ' cboValuta.SelectedItem.ID.
        Call PopulateCBOValuta()
        Call Defaults()
        Call InitializeFakturirano()
        Call InitializePlaceno()
        Call PopulatePG()

        MyLoading = False
        Cursor.Current = Cursors.Default
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Call PostaviVelicinuForme()
    End Sub

    ''' <summary>
    ''' For example, a 1920 by 1040 working area gives a 1880 by 940 form, centred.
    ''' </summary>
    Private Sub PostaviVelicinuForme()


        Me.Width = Screen.PrimaryScreen.WorkingArea.Width - 40
        Me.Height = Screen.PrimaryScreen.WorkingArea.Height - 100
        Me.StartPosition = FormStartPosition.CenterScreen
    End Sub

    Private Sub PopulateCBOValuta()
        Cursor.Current = Cursors.WaitCursor
        Dim ele As clsComboHolder
        Dim DT As DataTable
        Dim I As Int16

        cboValuta.Items.Clear()
        DT = New DataTable

        DT = GetValute()

        ' The placeholder entry goes first, at index 0, with ID "XXX", and is passed as @Valuta
        ' when chosen; dynResursi treats index 0 as the KM captions.
        ele = New clsComboHolder
        ele.ID = "XXX"
        ele.Naziv = "<" & MojaFirma.Currency & ">"
        cboValuta.Items.Add(ele)

        ' Each ValutaID serves as both the stored ID and the visible text.
        For I = 0 To DT.Rows.Count - 1
            ele = New clsComboHolder
            ele.ID = DT.Rows(I)("ValutaID")
            ele.Naziv = DT.Rows(I)("ValutaID")
            cboValuta.Items.Add(ele)
        Next
        DT.Dispose()

        ' The placeholder guarantees at least one item, so index 0 is selected and SelectedItem is
        ' set before any query reads its ID.
        If cboValuta.Items.Count > 0 Then
            cboValuta.SelectedIndex = 0
        End If
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub Defaults()

        If txtNaDan.Text = "" Then
            txtNaDan.Text = FormatDateTime(Now, DateFormat.ShortDate)
        Else
            If Not IsDate(txtNaDan.Text) Then
                txtNaDan.Text = FormatDateTime(Now, DateFormat.ShortDate)
            End If
        End If

    End Sub

    Private Sub PopulatePG()
        Dim SQLString As String
        Dim DBCommand As SqlCommand
        Dim aParam As SqlParameter
        Dim DT As DataTable
        Dim i As Int32 = 0
        Dim i1 As Int32 = 1
        Dim myDBReader As SqlDataReader

        Call Defaults()

        ' One row per tender received by @Datum. UKUPNO, PLACENO, FAKTURIRANO and OSTALO1 to
        ' OSTALO3 are selected as 0.00 or empty so the filled table already has those columns for
        ' the loop to write. The inner joins drop tenders lacking a matching project, cost, cost
        ' group, sub-activity, activity, city or unit; partner is a left join that shows an empty
        ' name when missing.
        SQLString = "SELECT dbo.tblProjects.ProjectShortName AS PROJEKAT, dbo.tblTroskoviGrupe.TrosakGrupaLoc AS KATEGORIJA,  " & vbCrLf
        SQLString &= " dbo.tblTroskovi.TrosakNazivLOC AS TROSAK, dbo.tblAktivnosti.AktivnostNazivLOC AS KOMPONENTA,  " & vbCrLf
        SQLString &= " dbo.tblAktivnostiSub.SubAktivnostNazivLOC AS AKTIVNOST,   " & vbCrLf
        ' PLANIRANO always uses @Datum; UGOVORENO and ANEKS use SignedOn when present, otherwise
        ' @Datum.
        SQLString &= " dbo.VratiKurs_fn(@VALUTA, @Datum, dbo.tblTenderi.PL_FOND) AS PLANIRANO, "
        SQLString &= " dbo.VratiKurs_fn(@VALUTA, CASE WHEN ISNULL(SignedOn,'')='' THEN @Datum ELSE SignedOn END, dbo.tblTenderi.Ugovoreno) AS UGOVORENO, "
        SQLString &= " dbo.VratiKurs_fn(@VALUTA, CASE WHEN ISNULL(SignedOn,'')='' THEN @Datum ELSE SignedOn END, dbo.tblTenderi.Aneks) AS ANEKS, "
        SQLString &= " 0.00 AS UKUPNO, "
        SQLString &= " CAST(dbo.tblTenderi.TenderID AS nvarchar) + N' - ' + dbo.tblTenderi.NazivLoc AS TENDER,  " & vbCrLf
        SQLString &= " dbo.tblAktivnosti.AktivnostID, ISNULL(dbo.tblPartners.PartnerName, N'') AS PARTNER, "
        ' POTPISAN and MJESEC take the year and month of SignedOn, or of Received for unsigned
        ' tenders; the loop later joins them.
        SQLString &= " CASE WHEN SignedOn IS NULL THEN CAST(YEAR(Received)  " & vbCrLf
        SQLString &= " AS nvarchar) ELSE CAST(YEAR(SignedOn) AS nvarchar) END AS POTPISAN, CASE WHEN SignedOn IS NULL THEN CAST(MONTH(Received)  " & vbCrLf
        SQLString &= " AS nvarchar) ELSE CAST(MONTH(SignedOn) AS nvarchar) END AS MJESEC, dbo.tblTenderi.TenderID, N'' AS OSTALO1, N'' AS OSTALO2,  " & vbCrLf
        SQLString &= " N'' AS OSTALO3, CAST(dbo.tblTenderi.TMPCurrentStatus AS nvarchar(64)) AS STATUS, dbo.tblGradovi.GradNaziv AS LOKACIJA, " & vbCrLf
        SQLString &= " dbo.tblGradovi.Regija AS KANTON, YEAR(CompletedPlan) AS ZAV_GODINA, MONTH(CompletedPlan) AS ZAV_MJESEC, " & vbCrLf
        SQLString &= " 0.00 AS PLACENO, 0.00 AS FAKTURIRANO, dbo.tblObrJedinice.ObrJedLoc AS OBRJEDINICA "
        SQLString &= " FROM dbo.tblTenderi INNER JOIN " & vbCrLf
        SQLString &= " dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID INNER JOIN " & vbCrLf
        SQLString &= " dbo.tblTroskovi ON dbo.tblTenderi.TrosakID = dbo.tblTroskovi.TrosakID INNER JOIN " & vbCrLf
        SQLString &= " dbo.tblTroskoviGrupe ON dbo.tblTroskovi.TrosakGrupaID = dbo.tblTroskoviGrupe.TrosakGrupaID INNER JOIN " & vbCrLf
        SQLString &= " dbo.tblAktivnostiSub ON dbo.tblTenderi.AktivnostID = dbo.tblAktivnostiSub.SubActivnostID INNER JOIN " & vbCrLf
        SQLString &= " dbo.tblAktivnosti ON dbo.tblAktivnostiSub.AktivnostID = dbo.tblAktivnosti.AktivnostID INNER JOIN " & vbCrLf
        SQLString &= " dbo.tblGradovi ON dbo.tblTenderi.GradID = dbo.tblGradovi.GradID LEFT OUTER JOIN " & vbCrLf
        SQLString &= " dbo.tblPartners ON dbo.tblTenderi.PartnerID = dbo.tblPartners.PartnerID " & vbCrLf
        SQLString &= " INNER JOIN  dbo.tblObrJedinice ON dbo.tblTenderi.ObrJedID = dbo.tblObrJedinice.ObrJedID "
        SQLString &= " WHERE Received<=@Datum "

        DBCommand = New SqlClient.SqlCommand(SQLString, AppGetDB)
        DBCommand.CommandType = CommandType.Text

        aParam = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
        ' The date text checked by Defaults is passed as the SmallDateTime parameter, and the same
        ' value feeds both Initialize queries.
        aParam.Value = txtNaDan.Text
        DBCommand.Parameters.Add(aParam)

        aParam = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
        aParam.Value = cboValuta.SelectedItem.ID
        DBCommand.Parameters.Add(aParam)

        DT = New DataTable
        Dim DA As New SqlDataAdapter(DBCommand)
        ' The loop below fills each row in turn. UKUPNO is UGOVORENO plus ANEKS, so 1000 and 250
        ' give 1250. STATUS is replaced by LoadRes of the stored value. POTPISAN becomes year,
        ' dash and a two-digit month, so month 3 becomes 03 and month 11 stays 11.
        DA.Fill(DT)
        DA.Dispose()
        DBCommand.Dispose()

        ' Now let's fill the task columns
        For i = 0 To DT.Rows.Count - 1
            ' UKUPNO
            'UGOVORENO
            'ANEKS
            DT.Rows(i)("UKUPNO") = DT.Rows(i)("UGOVORENO") + DT.Rows(i)("ANEKS")

            ' STATUS
            DT.Rows(i)("STATUS") = LoadRes(DT.Rows(i)("STATUS"))

            ' POTPISAN
            DT.Rows(i)("POTPISAN") = DT.Rows(i)("POTPISAN") & "-" & Strings.Left("00", 2 - DT.Rows(i)("MJESEC").ToString.Length) & DT.Rows(i)("MJESEC")

            ' i1 counts the type rows read for this tender. Ordered by TipID, the first three fill
            ' OSTALO1, OSTALO2 and OSTALO3, and later rows are read but ignored. TipType 0 takes
            ' Broj, 1 takes Tekst and 2 takes Datum, each prefixed by the project name and " - ".
            ' Any other TipType leaves that column empty.
            i1 = 1
            SQLString = "SELECT dbo.tblTipPodaci.TenderID, dbo.tblTipPodaci.TipID, dbo.tblTipDefinicije.TipType, dbo.tblTipPodaci.Broj, dbo.tblTipPodaci.Tekst,  "
            SQLString &= " dbo.tblTipPodaci.Datum "
            SQLString &= " FROM dbo.tblTipPodaci INNER JOIN "
            SQLString &= " dbo.tblTipDefinicije ON dbo.tblTipPodaci.TipID = dbo.tblTipDefinicije.TipID "
            SQLString &= " WHERE (dbo.tblTipPodaci.TenderID = @TenderID) "
            SQLString &= " ORDER BY dbo.tblTipPodaci.TipID "

            ' A separate command runs for every tender row on the connection from AppGetDB.
            DBCommand = New SqlClient.SqlCommand(SQLString, AppGetDB)
            DBCommand.CommandType = CommandType.Text

            aParam = New SqlClient.SqlParameter("@TenderID", SqlDbType.Int)
            aParam.Value = DT.Rows(i)("TenderID")
            DBCommand.Parameters.Add(aParam)

            myDBReader = DBCommand.ExecuteReader
            Do While myDBReader.Read
                Select Case i1
                    Case 1
                        Select Case myDBReader.Item("TipType")
                            Case 0
                                ' Decimal
                                DT.Rows(i)("OSTALO1") = DT.Rows(i)("PROJEKAT") & " - " & myDBReader.Item("Broj")
                            Case 1
                                ' Text
                                DT.Rows(i)("OSTALO1") = DT.Rows(i)("PROJEKAT") & " - " & myDBReader.Item("Tekst")
                            Case 2
                                ' DateTime
                                DT.Rows(i)("OSTALO1") = DT.Rows(i)("PROJEKAT") & " - " & myDBReader.Item("Datum")
                        End Select
                    Case 2
                        Select Case myDBReader.Item("TipType")
                            Case 0
                                ' Decimal
                                DT.Rows(i)("OSTALO2") = DT.Rows(i)("PROJEKAT") & " - " & myDBReader.Item("Broj")
                            Case 1
                                ' Text
                                DT.Rows(i)("OSTALO2") = DT.Rows(i)("PROJEKAT") & " - " & myDBReader.Item("Tekst")
                            Case 2
                                ' DateTime
                                DT.Rows(i)("OSTALO2") = DT.Rows(i)("PROJEKAT") & " - " & myDBReader.Item("Datum")
                        End Select
                    Case 3
                        Select Case myDBReader.Item("TipType")
                            Case 0
                                ' Decimal
                                DT.Rows(i)("OSTALO3") = DT.Rows(i)("PROJEKAT") & " - " & myDBReader.Item("Broj")
                            Case 1
                                ' Text
                                DT.Rows(i)("OSTALO3") = DT.Rows(i)("PROJEKAT") & " - " & myDBReader.Item("Tekst")
                            Case 2
                                ' DateTime
                                DT.Rows(i)("OSTALO3") = DT.Rows(i)("PROJEKAT") & " - " & myDBReader.Item("Datum")
                        End Select
                End Select
                i1 = i1 + 1
            Loop
            ' The reader is closed before the next iteration opens another on the same connection,
            ' which would otherwise fail while this one is still open. The loop then sets
            ' FAKTURIRANO and PLACENO from the prebuilt lookups.
            myDBReader.Close()

            ' FAKTURIRANO
            DT.Rows(i)("FAKTURIRANO") = getFakturirano(DT.Rows(i)("TenderID"))

            ' PLACENO
            DT.Rows(i)("PLACENO") = getPlaceno(DT.Rows(i)("TenderID"))
        Next

        ' This marks the edited rows as unchanged before the table is handed to PG.
        DT.AcceptChanges()

        Me.PG.DataSource = DT
        DT.Dispose()

    End Sub

    ''' <summary>
    ''' Sets the fixed captions. The money columns start with the KM suffix, and dynResursi swaps
    ''' the suffix after a refresh.
    ''' </summary>
    Private Sub Resursi()
        Me.Text = "Pivot Wizard - Total"

        Me.CancelButton = Me.cmdExit

        Me.cmdPrint.Text = LoadRes(44, 0)       ' Printaj
        Me.cmdExit.Text = LoadRes(22, 0)        ' Izlaz
        Me.cmdRefresh.Text = LoadRes(948)    ' Refresh

        ' labels
        lblNaDan.Text = LoadRes(203) & ":"       ' Na dan
        lblValuta.Text = "Valuta:"

        ' colums
        colPROJEKAT.Caption = LoadRes(53) ' Projekat
        colKATEGORIJA.Caption = LoadRes(588)  ' Kategorija
        colTROSAK.Caption = LoadRes(95)  ' Trosak
        colKOMPONENTA.Caption = LoadRes(255)  ' Komponenta
        colAKTIVNOST.Caption = LoadRes(96)  ' Aktivnost

        colPlanirano.Caption = "Planirano KM"
        colUGOVORENO.Caption = "Ugovoreno KM"
        colAneks.Caption = "Aneks KM"
        colUkupno.Caption = "Ukupno KM"
        colFakturirano.Caption = "Fakture KM"
        colPlaceno.Caption = "Plaćeno KM"

        colTENDER.Caption = "Tender" ' Tender

        colPARTNER.Caption = LoadRes(86)  '"Partner"
        colPOTPISAN.Caption = LoadRes(164) ' "Potpisan"
        colStatus.Caption = "Status"
        colLokacija.Caption = LoadRes(311) '"Lokacija"
        colKanton.Caption = "Kanton"
        colZavMjesec.Caption = "Zav.Mjesec"
        colZavGodina.Caption = "Zav.Godina"
        colObrJedinica.Caption = "Obr. Jedinica"

        colOstalo1.Caption = LoadRes(507) & " 1"           '  Ostalo
        colOstalo2.Caption = LoadRes(507) & " 2"           '  Ostalo
        colOstalo3.Caption = LoadRes(507) & " 3"           '  Ostalo
    End Sub

    ''' <summary>
    ''' Called only on refresh. A real currency at index 1 or later is appended to each money
    ''' caption, so "EUR" gives "Planirano EUR"; the placeholder at index 0 restores the KM
    ''' captions.
    ''' </summary>
    Private Sub dynResursi()
        ' colums
        If cboValuta.SelectedIndex > 0 Then
            colPlanirano.Caption = "Planirano " & cboValuta.Text
            colUGOVORENO.Caption = "Ugovoreno " & cboValuta.Text
            colAneks.Caption = "Aneks " & cboValuta.Text
            colUkupno.Caption = "Ukupno " & cboValuta.Text
            colFakturirano.Caption = "Fakture " & cboValuta.Text
            colPlaceno.Caption = "Plaćeno " & cboValuta.Text
        Else
            colPlanirano.Caption = "Planirano KM"
            colUGOVORENO.Caption = "Ugovoreno KM"
            colAneks.Caption = "Aneks KM"
            colUkupno.Caption = "Ukupno KM"
            colFakturirano.Caption = "Fakture KM"
            colPlaceno.Caption = "Plaćeno KM"
        End If
    End Sub

    Private Sub Save_State()
        PG.SaveLayoutToXml(putDoXML)
    End Sub

    Private Sub Load_State()
        If System.IO.File.Exists(putDoXML) Then
            PG.RestoreLayoutFromXml(putDoXML)
        End If
    End Sub

    ''' <summary>
    ''' Finds the row whose UgovorID equals the tender ID through the primary key set in
    ''' InitializeFakturirano, and passes its sum through NullToNula. A tender with no matching
    ''' ledger rows gets 0. DTFakturirano must already be built.
    ''' </summary>
    Private Function getFakturirano(ByVal TenderID As Integer) As Decimal
        getFakturirano = 0
        Dim row As DataRow

        row = DTFakturirano.Rows.Find(TenderID)
        If Not (row Is Nothing) Then
            getFakturirano = NullToNula(row("Fakturirano"))
        End If
    End Function

    Private Sub InitializeFakturirano()
        Dim SQLString As String
        Dim DBCommand As SqlClient.SqlCommand
        Dim aParam As SqlParameter
        Dim BRITENEX As Boolean = False

        ' The short name is trimmed, so trailing spaces do not stop the match that switches the
        ' cut-off column.
        If MojaFirma.ShortName.Trim = "BRITENEX" Then
            BRITENEX = True
        End If

        ' SET NOCOUNT ON precedes the select in the same batch.
        SQLString = "SET NOCOUNT ON SELECT ISNULL(dbo.tblGkMaster.UgovorID,0) AS UgovorID, SUM(dbo.VratiKurs_fn(@VALUTA, dbo.tblGkMaster.DatDok,dbo.tblGkMaster.POTRAZUJE)) AS Fakturirano " & vbCrLf
        SQLString &= " FROM dbo.tblGkMaster INNER JOIN " & vbCrLf
        SQLString &= " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto " & vbCrLf
        SQLString &= " WHERE (dbo.tblKonta.KontoTypeID = 2) " & vbCrLf
        ' For the company whose ShortName is "BRITENEX", the cut-off uses DatNalog instead of DatDok.
        ' The currency conversion still uses DatDok in both cases.
        If Not BRITENEX Then
            SQLString &= " AND dbo.tblGkMaster.DatDok<=@Datum "
        Else
            SQLString &= " AND dbo.tblGkMaster.DatNalog<=@Datum "
        End If
        ' The GROUP BY leaves one row per UgovorID, which lets that column be set as a unique
        ' primary key below.
        SQLString = SQLString & " GROUP BY ISNULL(dbo.tblGkMaster.UgovorID,0) " & vbCrLf

        DBCommand = New SqlClient.SqlCommand(SQLString, AppGetDB)
        DBCommand.CommandType = CommandType.Text

        aParam = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
        aParam.Value = txtNaDan.Text
        DBCommand.Parameters.Add(aParam)

        aParam = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
        aParam.Value = cboValuta.SelectedItem.ID
        DBCommand.Parameters.Add(aParam)

        DTFakturirano = New DataTable
        Dim DA As New SqlDataAdapter(DBCommand)
        DA.Fill(DTFakturirano)
        DA.Dispose()
        DBCommand.Dispose()

        ' The key is set after the fill so that getFakturirano can use Rows.Find; without it Find
        ' cannot run.
        DTFakturirano.PrimaryKey = New DataColumn() {DTFakturirano.Columns("UgovorID")}
    End Sub

    ''' <summary>
    ''' Same lookup as getFakturirano, against DTPlaceno; a missing tender yields 0.
    ''' </summary>
    Private Function getPlaceno(ByVal TenderID As Integer) As Decimal
        getPlaceno = 0
        Dim row As DataRow

        row = DTPlaceno.Rows.Find(TenderID)
        If Not (row Is Nothing) Then
            getPlaceno = NullToNula(row("Placeno"))
        End If
    End Function

    ''' <summary>
    ''' Builds the paid sums the same way as the invoiced ones, but over other account types and
    ''' only transaction types 5 and 55.
    ''' </summary>
    Private Sub InitializePlaceno()
        Dim SQLString As String
        Dim DBCommand As SqlClient.SqlCommand
        Dim aParam As SqlParameter
        Dim BRITENEX As Boolean = False

        If MojaFirma.ShortName.Trim = "BRITENEX" Then
            BRITENEX = True
        End If

        SQLString = "SET NOCOUNT ON SELECT ISNULL(dbo.tblGkMaster.UgovorID,0) AS UgovorID, SUM(dbo.VratiKurs_fn(@VALUTA, dbo.tblGkMaster.DatDok,dbo.tblGkMaster.POTRAZUJE)) AS Placeno " & vbCrLf
        SQLString &= " FROM dbo.tblGkMaster INNER JOIN " & vbCrLf
        SQLString &= " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto " & vbCrLf
        ' Unchecked includes only KontoTypeID 3, and checked adds type 4. The choice is read at
        ' build time, so a change takes effect on the next refresh.
        If Not chkDC.Checked Then
            SQLString &= " WHERE (dbo.tblKonta.KontoTypeID = 3) "
        Else
            SQLString &= " WHERE (dbo.tblKonta.KontoTypeID IN (3,4)) "
        End If
        SQLString &= " AND (dbo.tblGkMaster.TRANS = 5 OR dbo.tblGkMaster.TRANS = 55) " & vbCrLf
        ' The cut-off date column follows the same BRITENEX rule as in InitializeFakturirano.
        If Not BRITENEX Then
            SQLString &= " AND dbo.tblGkMaster.DatDok<=@Datum "
        Else
            SQLString &= " AND dbo.tblGkMaster.DatNalog<=@Datum "
        End If
        SQLString &= " GROUP BY ISNULL(dbo.tblGkMaster.UgovorID,0) " & vbCrLf

        DBCommand = New SqlClient.SqlCommand(SQLString, AppGetDB)
        DBCommand.CommandType = CommandType.Text

        aParam = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
        aParam.Value = txtNaDan.Text
        DBCommand.Parameters.Add(aParam)

        aParam = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
        aParam.Value = cboValuta.SelectedItem.ID
        DBCommand.Parameters.Add(aParam)

        DTPlaceno = New DataTable
        Dim DA As New SqlDataAdapter(DBCommand)
        DA.Fill(DTPlaceno)
        DA.Dispose()
        DBCommand.Dispose()

        ' Keyed by UgovorID for getPlaceno, as in InitializeFakturirano.
        DTPlaceno.PrimaryKey = New DataColumn() {DTPlaceno.Columns("UgovorID")}

    End Sub


    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' Test za Printanje
        ' ovdje cu da uradim Custome Footere i da pozovem Preview

        Call Save_State()

        Dim HeadL As String = "FMS.Sys - " & MojaFirma.ShortName
        Dim HeadC As String = LoadRes(120) & "/" & LoadRes(121)  '  "Plan" "Realizacija"
        Dim HeadR As String = ""
        Dim FootL As String = My.Application.Info.Copyright
        Dim FootC As String = "[Page # of Pages #]"
        Dim FootR As String = UserStuff.CurrentUser.UserName & " " & Now()
        Dim pageFooterHeader As DevExpress.XtraPrinting.PageHeaderFooter = TryCast(PrintableComponentLink1.PageHeaderFooter, DevExpress.XtraPrinting.PageHeaderFooter)

        ' Clearing before AddRange stops headers and footers from piling up when printing repeats;
        ' each array fills the left, centre and right slots.
        pageFooterHeader.Header.Content.Clear()
        pageFooterHeader.Footer.Content.Clear()

        pageFooterHeader.Header.Content.AddRange(New String() {HeadL, HeadC, HeadR})
        pageFooterHeader.Footer.Content.AddRange(New String() {FootL, FootC, FootR})

        ' The document is built from the current data before the preview is shown.
        PrintableComponentLink1.CreateDocument()

        PrintableComponentLink1.ShowRibbonPreview(DevExpress.LookAndFeel.UserLookAndFeel.Default)
    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        Cursor.Current = Cursors.WaitCursor

        ' Defaults, then both lookups, are rebuilt with the current date and currency before
        ' PopulatePG reads them; captions follow last. The saved layout is not reloaded.
        Call Defaults()
        Call InitializeFakturirano()
        Call InitializePlaceno()
        Call PopulatePG()
        Call dynResursi()

        Cursor.Current = Cursors.Default
    End Sub
End Class
