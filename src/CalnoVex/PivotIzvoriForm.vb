' Shows tenders together with their funding sources in a pivot grid, comparing the contracted
' amount for each source with the amount paid from ledger postings. On load, a saved grid layout
' is restored first. Paid totals are then read into a keyed table, and only after that is the main
' tender query run. Each row's paid amount, difference, status text and display date are filled in
' before binding. Printing saves the current layout and builds a report with custom header and
' footer lines.
Imports System.IO
Imports rs = CalnoVex.JeziciStuff
Imports System.Data.SqlClient

Public Class PivotIzvoriForm

    ''' <summary>
    ''' The grid layout file in the user's Documents folder is written on each print and read back
    ''' on the next load.
    ''' </summary>
    Private putDoXML As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\CalnoVex_Pivot03_PG.xml"

    Private Sub PivotIzvoriForm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Cursor.Current = Cursors.WaitCursor

        ' InitializePlaceno must run before PopulatePG, because getPlaceno searches DTPlaceno by
        ' its primary key, which only exists after InitializePlaceno.
        Load_State()
        Resursi()
        InitializePlaceno()
        PopulatePG()

        Cursor.Current = Cursors.Default
    End Sub

    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent so the computed size replaces the designer size. For
        ' example, a 1920x1040 working area gives a 1880x940 form.
        PostaviVelicinuForme()
    End Sub

    Private Sub PostaviVelicinuForme()
        Me.Width = Screen.PrimaryScreen.WorkingArea.Width - 40
        Me.Height = Screen.PrimaryScreen.WorkingArea.Height - 100
        Me.StartPosition = FormStartPosition.CenterScreen
    End Sub

    Private Sub Resursi()
        Me.Text = "Pivot Wizard - Izvori"
        ' Setting CancelButton to cmdExit lets Esc go through cmdExit_Click.
        Me.CancelButton = cmdExit
        cmdPrint.Text = rs.LoadRes(44, 0)
        cmdExit.Text = rs.LoadRes(22, 0)

        colPROJEKAT.Caption = rs.LoadRes(53, -1)
        colUGOVORENO.Caption = "Ugovoreno"
        colTENDERID.Caption = "Br"
        colIZVOR.Caption = rs.LoadRes(93, -1)
        colPARTNER.Caption = rs.LoadRes(86, -1)
        colStatus.Caption = "Status"
        colLokacija.Caption = rs.LoadRes(311, -1)
        colNAZIV.Caption = "Naziv"
        colPLACENO.Caption = "Plaćeno"
        colRAZLIKA.Caption = "Razlika"
        colKANTON.Caption = "Kanton"
        colDatum.Caption = "Datum"
        colFond.Caption = "Fond"
        colGODINA.Caption = "Godina"
        colObrJed.Caption = "Obr. Jedinica"
    End Sub

    Private Sub PopulatePG()
        Dim i As Integer = 0, sqlstr As String
        ' Tender rows repeat once per tblTenderiPosto source. PLACENO, RAZLIKA and DATUM are only
        ' placeholders that the loop below fills. The partner join is LEFT OUTER, with ISNULL
        ' giving an empty name, so tenders without a partner are kept. Tenders missing a match in
        ' any INNER JOIN table are dropped.
        sqlstr = "SET NOCOUNT ON SELECT dbo.tblTenderi.TenderID AS TENDERID, dbo.tblTenderi.NazivLoc AS NAZIV, dbo.tblIzvori.IzvorNazivLoc AS IZVOR, " & vbCrLf
        sqlstr &= " dbo.tblTenderiPosto.Posto AS UGOVORENO, 0.00 AS PLACENO, 0.00 AS RAZLIKA, dbo.tblProjects.ProjectShortName AS PROJEKAT, " & vbCrLf
        sqlstr &= " dbo.tblGradovi.GradNaziv AS LOKACIJA, dbo.tblGradovi.Regija AS KANTON, ISNULL(dbo.tblPartners.PartnerName, N'') AS PARTNER, " & vbCrLf
        sqlstr &= " CAST(dbo.tblTenderi.TMPCurrentStatus AS NVARCHAR(10)) AS STATUS, dbo.tblTenderiPosto.[Plan] AS FOND, dbo.tblTenderiPosto.IzvorID, " & vbCrLf
        sqlstr &= " dbo.tblTenderi.Received, dbo.tblTenderi.SignedOn, dbo.tblTenderi.Completed, dbo.tblTenderi.Archive, dbo.tblTenderi.Canceled, " & vbCrLf
        sqlstr &= " N'' AS DATUM, YEAR(dbo.tblTenderi.Received) AS GODINA, "
        sqlstr &= " YEAR(CompletedPlan) AS ZAV_GODINA, MONTH(CompletedPlan) AS ZAV_MJESEC,dbo.tblObrJedinice.ObrJedLoc AS OBRJEDINICA " & vbCrLf
        sqlstr &= " FROM dbo.tblTenderi INNER JOIN " & vbCrLf
        sqlstr &= " dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID INNER JOIN " & vbCrLf
        sqlstr &= " dbo.tblGradovi ON dbo.tblTenderi.GradID = dbo.tblGradovi.GradID INNER JOIN " & vbCrLf
        sqlstr &= " dbo.tblTenderiPosto ON dbo.tblTenderi.TenderID = dbo.tblTenderiPosto.TenderID INNER JOIN " & vbCrLf
        sqlstr &= " dbo.tblIzvori ON dbo.tblTenderiPosto.IzvorID = dbo.tblIzvori.IzvorID LEFT OUTER JOIN " & vbCrLf
        sqlstr &= " dbo.tblPartners ON dbo.tblTenderi.PartnerID = dbo.tblPartners.PartnerID " & vbCrLf
        sqlstr &= " INNER JOIN  dbo.tblObrJedinice ON dbo.tblTenderi.ObrJedID = dbo.tblObrJedinice.ObrJedID "
        Dim cmd As SqlCommand, dt As DataTable, adp As SqlDataAdapter
        cmd = New SqlCommand(sqlstr, AppGetDB())
        cmd.CommandType = CommandType.Text
        dt = New DataTable
        adp = New SqlDataAdapter(cmd)
        adp.Fill(dt)
        adp.Dispose()
        cmd.Dispose()

        With dt
            For i = 0 To .Rows.Count - 1
                ' STATUS comes back from SQL as text and is replaced by the rs.LoadRes result for
                ' that value.
                .Rows(i).Item("STATUS") = rs.LoadRes(.Rows(i).Item("STATUS"), -1)
                .Rows(i).Item("PLACENO") = getPlaceno(.Rows(i).Item("TenderID"), .Rows(i).Item("IzvorID"))
                ' Example: UGOVORENO 1000 and PLACENO 250 give RAZLIKA 750. With no matching
                ' ledger total, PLACENO is 0 and RAZLIKA equals UGOVORENO.
                .Rows(i).Item("RAZLIKA") = .Rows(i).Item("UGOVORENO") - .Rows(i).Item("PLACENO")
                ' DATUM takes the first non-empty date in the order Canceled, Archive, Completed,
                ' SignedOn, Received. If all five are empty, it stays an empty string.
                If NullToPrazno(.Rows(i).Item("Canceled")) <> "" Then
                    .Rows(i).Item("DATUM") = FormatDateTime(CDate(.Rows(i).Item("Canceled")), vbShortDate)
                ElseIf NullToPrazno(.Rows(i).Item("Archive")) <> "" Then
                    .Rows(i).Item("DATUM") = FormatDateTime(CDate(.Rows(i).Item("Archive")), vbShortDate)
                ElseIf NullToPrazno(.Rows(i).Item("Completed")) <> "" Then
                    .Rows(i).Item("DATUM") = FormatDateTime(CDate(.Rows(i).Item("Completed")), vbShortDate)
                ElseIf NullToPrazno(.Rows(i).Item("SignedOn")) <> "" Then
                    .Rows(i).Item("DATUM") = FormatDateTime(CDate(.Rows(i).Item("SignedOn")), vbShortDate)
                ElseIf NullToPrazno(.Rows(i).Item("Received")) <> "" Then
                    .Rows(i).Item("DATUM") = FormatDateTime(CDate(.Rows(i).Item("Received")), vbShortDate)
                End If
            Next

        End With

        PG.DataSource = dt
        dt.Dispose()
    End Sub

    Private DTPlaceno As DataTable
    ''' <summary>
    ''' Looks up the (TenderID, IzvorID) pair against the (UgovorID, IzvorID) key of DTPlaceno.
    ''' Returns 0 when no row matches or when Placeno is null.
    ''' </summary>
    Private Function getPlaceno(TenderID As Integer, IzvorID As Integer) As Decimal
        getPlaceno = 0
        Dim rw As DataRow, keys(1) As String
        keys(0) = CStr(TenderID)
        keys(1) = CStr(IzvorID)

        rw = DTPlaceno.Rows.Find(keys)
        If rw IsNot Nothing Then
            getPlaceno = NullToNula(rw.Item("Placeno"))
        End If
    End Function

    Private Sub InitializePlaceno()
        ' Totals POTRAZUJE per contract and source, for KontoTypeID 3 and TRANS 5 or 55. A null
        ' UgovorID is grouped as 0.
        Dim sqlstr As String = "SET NOCOUNT ON SELECT ISNULL(dbo.tblGkMaster.UgovorID,0) AS UgovorID, dbo.tblGkMaster.IzvorID, SUM(dbo.tblGkMaster.POTRAZUJE) AS Placeno " & vbCrLf
        sqlstr &= " FROM dbo.tblGkMaster INNER JOIN " & vbCrLf
        sqlstr &= " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto " & vbCrLf
        sqlstr &= " WHERE (dbo.tblKonta.KontoTypeID = 3) AND (dbo.tblGkMaster.TRANS = 5 OR dbo.tblGkMaster.TRANS = 55) " & vbCrLf
        sqlstr &= " GROUP BY ISNULL(dbo.tblGkMaster.UgovorID,0), dbo.tblGkMaster.IzvorID " & vbCrLf
        Dim cmd As SqlCommand, adp As SqlDataAdapter
        cmd = New SqlCommand(sqlstr, AppGetDB())
        cmd.CommandType = CommandType.Text
        DTPlaceno = New DataTable
        adp = New SqlDataAdapter(cmd)
        adp.Fill(DTPlaceno)
        adp.Dispose()
        cmd.Dispose()
        ' The composite key enables Rows.Find in getPlaceno. GROUP BY yields one row per pair, so
        ' the key values do not repeat.
        DTPlaceno.PrimaryKey = {DTPlaceno.Columns("UgovorID"), DTPlaceno.Columns("IzvorID")}
    End Sub

    Private Sub Save_State()
        PG.SaveLayoutToXml(putDoXML)
    End Sub

    Private Sub Load_State()
        ' On first use no layout file exists, so the grid keeps its designer layout.
        If File.Exists(putDoXML) Then PG.RestoreLayoutFromXml(putDoXML)
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' Persisting the layout here means the next load reopens the grid as it was when printed.
        Save_State()
        Dim Line1 As String = "FMS.Sys - " + SinglesStuff.MojaFirma.ShortName
        Dim Line2 As String = rs.LoadRes(120, -1) + "/" + rs.LoadRes(121, -1)
        Dim Line3 As String = ""
        Dim Line4 As String = My.Application.Info.Copyright
        Dim Line5 As String = "[Page # of Pages #]"
        Dim Line7 As String = UserStuff.CurrentUser.UserName + " " + CStr(Now())

        Dim phf As DevExpress.XtraPrinting.PageHeaderFooter = TryCast(PrintableComponentLink1.PageHeaderFooter, DevExpress.XtraPrinting.PageHeaderFooter)
        ' Clearing before AddRange keeps header and footer lines from piling up across repeated
        ' prints.
        phf.Header.Content.Clear()
        phf.Footer.Content.Clear()
        ' Line3 is an empty string, so it adds an empty middle slot to the header.
        phf.Header.Content.AddRange(New String() {Line1, Line2, Line3})
        phf.Footer.Content.AddRange(New String() {Line4, Line5, Line7})

        PrintableComponentLink1.CreateDocument()
        PrintableComponentLink1.ShowRibbonPreview(DevExpress.LookAndFeel.UserLookAndFeel.Default)
    End Sub

End Class
