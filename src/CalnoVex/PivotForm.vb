' Loads tender financing rows from SQL Server into a DataTable, adds three "other" columns from a
' per-tender lookup query, and binds the result to PG. The PG layout is kept in an XML file under
' My Documents. Load_State restores it when the form opens, and Save_State writes it each time the
' user prints. Printing also rebuilds the page header and footer before it creates and previews
' the document.
Imports System.Data.SqlClient
Imports System.IO

Imports DevExpress

Public Class PivotForm
  ''' <summary>
  ''' Fixed path shared by Save_State and Load_State, so there is one layout file per Windows user
  ''' whatever data is loaded.
  ''' </summary>
  Dim putDoXML As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\CalnoVex_Pivot01_PG.xml"

  ''' <summary>
  ''' The layout is restored first, then captions are set, then the data is fetched and bound.
  ''' </summary>
  Private Sub PivotForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Cursor.Current = Cursors.WaitCursor

    Load_State()
    Resursi()
    PopulatePG()  'Populacija sifrarnika

    Cursor.Current = Cursors.Default
  End Sub

  Public Sub New()

    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.
    PostaviVelicinuForme()
  End Sub

  ''' <summary>
  ''' The form fills the screen's working area less a margin: a 1920x1040 working area gives an
  ''' 1880x940 form, centred.
  ''' </summary>
  Private Sub PostaviVelicinuForme()
    Me.Width = Screen.PrimaryScreen.WorkingArea.Width - 40
    Me.Height = Screen.PrimaryScreen.WorkingArea.Height - 100
    Me.StartPosition = FormStartPosition.CenterScreen
  End Sub

  Private Sub PopulatePG()
    Dim cmd As SqlCommand
    Dim sqlParam As SqlParameter
    Dim MyCriteria As String
    Dim dt As DataTable
    Dim dr As SqlDataReader

    Dim i As Integer = 0
    Dim i_TIP_RB As Integer = 1

    ' The INNER JOINs drop any tender that lacks a project, cost, sub-activity, tblTenderiPosto
    ' row, source, city or org unit. Only the partner join is outer, and ISNULL turns a missing
    ' partner into an empty string. A tender gets one row per tblTenderiPosto row. The signing
    ' year and month come from SignedOn, or from Received when SignedOn is null. OSTALO1-3 start
    ' empty and are filled below.
    MyCriteria = "SELECT dbo.tblProjects.ProjectShortName AS PROJEKAT, dbo.tblTroskoviGrupe.TrosakGrupaLoc AS KATEGORIJA,  " & vbCrLf
    MyCriteria += " dbo.tblTroskovi.TrosakNazivLOC AS TROSAK, dbo.tblAktivnosti.AktivnostNazivLOC AS KOMPONENTA,  " & vbCrLf
    MyCriteria += " dbo.tblAktivnostiSub.SubAktivnostNazivLOC AS AKTIVNOST, dbo.tblIzvori.IzvorNazivLoc AS IZVOR, dbo.tblTenderiPosto.[Plan] AS [PLAN],  " & vbCrLf
    MyCriteria += " dbo.tblTenderiPosto.Posto AS UGOVORENO, CAST(dbo.tblTenderi.TenderID AS nvarchar) + N' - ' + dbo.tblTenderi.NazivLoc AS TENDER,  " & vbCrLf
    MyCriteria += " dbo.tblAktivnosti.AktivnostID, ISNULL(dbo.tblPartners.PartnerName, N'') AS PARTNER, CASE WHEN SignedOn IS NULL THEN CAST(YEAR(Received)  " & vbCrLf
    MyCriteria += " AS nvarchar) ELSE CAST(YEAR(SignedOn) AS nvarchar) END AS POTPISAN, CASE WHEN SignedOn IS NULL THEN CAST(MONTH(Received)  " & vbCrLf
    MyCriteria += " AS nvarchar) ELSE CAST(MONTH(SignedOn) AS nvarchar) END AS MJESEC, dbo.tblTenderi.TenderID, N'' AS OSTALO1, N'' AS OSTALO2,  " & vbCrLf
    MyCriteria += " N'' AS OSTALO3, CAST(dbo.tblTenderi.TMPCurrentStatus AS nvarchar(64)) AS STATUS, dbo.tblGradovi.GradNaziv AS LOKACIJA, " & vbCrLf
    MyCriteria += " dbo.tblGradovi.Regija AS KANTON, YEAR(CompletedPlan) AS ZAV_GODINA, MONTH(CompletedPlan) AS ZAV_MJESEC, dbo.tblObrJedinice.ObrJedLoc AS OBRJEDINICA " & vbCrLf
    MyCriteria += " FROM dbo.tblTenderi INNER JOIN " & vbCrLf
    MyCriteria += " dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID INNER JOIN " & vbCrLf
    MyCriteria += " dbo.tblTroskovi ON dbo.tblTenderi.TrosakID = dbo.tblTroskovi.TrosakID INNER JOIN " & vbCrLf
    MyCriteria += " dbo.tblTroskoviGrupe ON dbo.tblTroskovi.TrosakGrupaID = dbo.tblTroskoviGrupe.TrosakGrupaID INNER JOIN " & vbCrLf
    MyCriteria += " dbo.tblAktivnostiSub ON dbo.tblTenderi.AktivnostID = dbo.tblAktivnostiSub.SubActivnostID INNER JOIN " & vbCrLf
    MyCriteria += " dbo.tblAktivnosti ON dbo.tblAktivnostiSub.AktivnostID = dbo.tblAktivnosti.AktivnostID INNER JOIN " & vbCrLf
    MyCriteria += " dbo.tblTenderiPosto ON dbo.tblTenderi.TenderID = dbo.tblTenderiPosto.TenderID INNER JOIN " & vbCrLf
    MyCriteria += " dbo.tblIzvori ON dbo.tblTenderiPosto.IzvorID = dbo.tblIzvori.IzvorID INNER JOIN " & vbCrLf
    MyCriteria += " dbo.tblGradovi ON dbo.tblTenderi.GradID = dbo.tblGradovi.GradID LEFT OUTER JOIN " & vbCrLf
    MyCriteria += " dbo.tblPartners ON dbo.tblTenderi.PartnerID = dbo.tblPartners.PartnerID " & vbCrLf
    MyCriteria += " INNER JOIN  dbo.tblObrJedinice ON dbo.tblTenderi.ObrJedID = dbo.tblObrJedinice.ObrJedID "


    cmd = New SqlCommand(MyCriteria, AppGetDB())
    cmd.CommandType = CommandType.Text
    dt = New DataTable
    With New SqlDataAdapter(cmd)
      .Fill(dt)
      .Dispose()
    End With
    cmd.Dispose()

    ' Each row runs a second query. A tender that appears on several rows is queried once per row.
    For i = 0 To dt.Rows.Count - 1
      ' The stored status value is replaced by whatever LoadRes returns for it.
      dt.Rows(i).Item("STATUS") = LoadRes(dt.Rows(i).Item("STATUS"), -1)
      ' Builds "year-month" with a zero-padded month. For POTPISAN "2019" and MJESEC "3",
      ' Left("00", 1) gives "0" and the result is "2019-03". For MJESEC "11", Left("00", 0) gives
      ' "" and the result is "2019-11".
      dt.Rows(i).Item("POTPISAN") = dt.Rows(i).Item("POTPISAN") & "-" & Strings.Left("00", 2 - dt.Rows(i).Item("MJESEC").ToString.Length) & dt.Rows(i).Item("MJESEC")
      ' The slot counter restarts for each row, so the first lookup record always goes to OSTALO1.
      i_TIP_RB = 1

      ' Ordering by TipID decides which entries fill the three slots: the three lowest TipIDs win.
      MyCriteria = "SELECT dbo.tblTipPodaci.TenderID, dbo.tblTipPodaci.TipID, dbo.tblTipDefinicije.TipType, dbo.tblTipPodaci.Broj, dbo.tblTipPodaci.Tekst,  "
      MyCriteria += " dbo.tblTipPodaci.Datum "
      MyCriteria += " FROM dbo.tblTipPodaci INNER JOIN "
      MyCriteria += " dbo.tblTipDefinicije ON dbo.tblTipPodaci.TipID = dbo.tblTipDefinicije.TipID "
      MyCriteria += " WHERE (dbo.tblTipPodaci.TenderID = @TenderID) "
      MyCriteria += " ORDER BY dbo.tblTipPodaci.TipID "

      cmd = New SqlCommand(MyCriteria, AppGetDB())
      cmd.CommandType = CommandType.Text

      sqlParam = New SqlParameter("@TenderID", SqlDbType.Int)
      sqlParam.Value = dt.Rows(i).Item("TenderID")
      cmd.Parameters.Add(sqlParam)
      dr = cmd.ExecuteReader()

      Do While dr.Read()
        ' Records past the third still advance the counter but match no case, so they are dropped.
        Select Case i_TIP_RB
          Case 1
            ' TipType picks the value column: 0 uses Broj, 1 uses Tekst, 2 uses Datum. Each value
            ' is prefixed with the project name, e.g. "PRJ - 42". Any other TipType leaves the
            ' slot empty but still uses it up.
            Select Case dr.Item("TipType")
              Case 0
                dt.Rows(i).Item("OSTALO1") = dt.Rows(i).Item("PROJEKAT") & " - " & dr.Item("Broj")
              Case 1
                dt.Rows(i).Item("OSTALO1") = dt.Rows(i).Item("PROJEKAT") & " - " & dr.Item("Tekst")
              Case 2
                dt.Rows(i).Item("OSTALO1") = dt.Rows(i).Item("PROJEKAT") & " - " & dr.Item("Datum")
            End Select
          Case 2
            Select Case dr.Item("TipType")
              Case 0
                dt.Rows(i).Item("OSTALO2") = dt.Rows(i).Item("PROJEKAT") & " - " & dr.Item("Broj")
              Case 1
                dt.Rows(i).Item("OSTALO2") = dt.Rows(i).Item("PROJEKAT") & " - " & dr.Item("Tekst")
              Case 2
                dt.Rows(i).Item("OSTALO2") = dt.Rows(i).Item("PROJEKAT") & " - " & dr.Item("Datum")
            End Select
          Case 3
            Select Case dr.Item("TipType")
              Case 0
                dt.Rows(i).Item("OSTALO3") = dt.Rows(i).Item("PROJEKAT") & " - " & dr.Item("Broj")
              Case 1
                dt.Rows(i).Item("OSTALO3") = dt.Rows(i).Item("PROJEKAT") & " - " & dr.Item("Tekst")
              Case 2
                dt.Rows(i).Item("OSTALO3") = dt.Rows(i).Item("PROJEKAT") & " - " & dr.Item("Datum")
            End Select
        End Select
        i_TIP_RB += 1
      Loop
      ' The reader is closed before the next iteration opens a new command and reader.
      dr.Close()
    Next

    ' The filled table becomes PG's DataSource once every row has been adjusted.
    PG.DataSource = dt
    dt.Dispose()

  End Sub

  ''' <summary>
  ''' Sets the form title, Esc handling and all column captions. Most captions come from LoadRes; a
  ''' few are fixed text.
  ''' </summary>
  Private Sub Resursi()
    Me.Text = "Pivot Wizard"
    Me.CancelButton = cmdExit

    cmdPrint.Text = LoadRes(44, 0)
    cmdExit.Text = LoadRes(22, 0) 'Otkazi

    colPROJEKAT.Caption = LoadRes(53, -1) 'Projekat
    colKATEGORIJA.Caption = LoadRes(588, -1) 'Kategorija troska
    colTROSAK.Caption = LoadRes(95, -1) 'Trosak
    colKOMPONENTA.Caption = LoadRes(255, -1) 'Projekat komponenta
    colAKTIVNOST.Caption = LoadRes(96, -1) 'Aktivnost
    colPLAN.Caption = "Fond" 'Plan
    colUGOVORENO.Caption = LoadRes(168, -1) 'Ugovoreno
    colTENDER.Caption = "Tender" 'Tender
    colIZVOR.Caption = LoadRes(93, -1) 'Izvor
    colPARTNER.Caption = LoadRes(86, -1) 'Partner
    colPOTPISAN.Caption = LoadRes(164, -1)
    colStatus.Caption = "Status"
    colLokacija.Caption = LoadRes(311, -1) 'Lokacija
    colKanton.Caption = "Kanton" 'Kanton
    colZavMjesec.Caption = "Zav.Mjesec"
    colZavGodina.Caption = "Zav.Godina"
    colObrJed.Caption = "Obr. Jedinica"
    colOstalo1.Caption = LoadRes(507, -1) & " 1" 'Ostalo
    colOstalo2.Caption = LoadRes(507, -1) & " 2" 'Ostalo
    colOstalo3.Caption = LoadRes(507, -1) & " 3" 'Ostalo
  End Sub

  ''' <summary>
  ''' Overwrites the layout file each time it runs. It is called only from cmdPrint_Click, so
  ''' closing the form does not save the layout.
  ''' </summary>
  Private Sub Save_State()
    'Snimi LayOut
    Me.PG.SaveLayoutToXml(putDoXML)
  End Sub

  Private Sub Load_State()
    'Ucitaj LayOut
    If System.IO.File.Exists(putDoXML) Then
      Me.PG.RestoreLayoutFromXml(putDoXML)
    End If
  End Sub

  ''' <summary>
  ''' Sviraj runs before the form closes.
  ''' </summary>
  Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
    Sviraj("IZLAZ")
    Me.Close()
  End Sub

  Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
    ' The layout is saved before printing, so the next time the form opens it shows the
    ' arrangement that was last printed.
    Save_State()

    Dim sFirmaLeft As String
    Dim sFirmaCenter As String
    Dim sFirmaRight As String
    Dim sFoooter1 As String
    Dim sFoooter2 As String
    Dim sFoooter3 As String

    sFirmaLeft = "FMS.Sys - " & MojaFirma.ShortName
    sFirmaCenter = LoadRes(120, -1) & "/" & LoadRes(121, -1)
    sFirmaRight = ""
    sFoooter1 = My.Application.Info.Copyright
    ' DevExpress replaces this placeholder with the current page number and the total page count.
    sFoooter2 = "[Page # of Pages #]"
    sFoooter3 = CurrentUser.UserName & " " & Now


    ' Both sections are cleared before new content is added, so repeated prints do not pile up
    ' entries. Each three-item array fills the left, centre and right parts in that order.
    Dim pageHeaderFooter As DevExpress.XtraPrinting.PageHeaderFooter = TryCast(Me.PrintableComponentLink1.PageHeaderFooter, DevExpress.XtraPrinting.PageHeaderFooter)
    pageHeaderFooter.Header.Content.Clear()
    pageHeaderFooter.Footer.Content.Clear()

    pageHeaderFooter.Header.Content.AddRange(New String() {sFirmaLeft, sFirmaCenter, sFirmaRight})
    pageHeaderFooter.Footer.Content.AddRange(New String() {sFoooter1, sFoooter2, sFoooter3})

    ' The document must be created after the header and footer change, or the preview would show
    ' the old ones.
    Me.PrintableComponentLink1.CreateDocument()

    Me.PrintableComponentLink1.ShowRibbonPreview(DevExpress.LookAndFeel.UserLookAndFeel.Default)
  End Sub

End Class
