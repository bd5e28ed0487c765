' Shows ledger amounts summed by category, expenditure, component, activity, source, year and
' project in a pivot grid, with a print preview. On load, a saved grid layout is restored from an
' XML file. The form then sets its captions and fills the grid from a single grouped SQL query.
' Printing saves the current layout to that same file, so the next load reopens it. It then fills
' the page header and footer and opens a ribbon preview.
Imports DevExpress.XtraPrinting
Imports System.IO
Imports System.Data.SqlClient

Public Class PivotIzvoriForm2

    ''' <summary>
    ''' Shared by Save_State and Load_State, so the layout saved when printing is the one restored
    ''' on the next load.
    ''' </summary>
    Private putDoXML As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\CalnoVex_Pivot05_PG.xml"

    Private Sub PivotIzvoriForm2_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Cursor.Current = Cursors.WaitCursor

        ' The layout is restored before PopulatePG binds the data.
        Load_State()
        Resursi()

        PopulatePG()

        Cursor.Current = Cursors.Default
    End Sub

    Public Sub New()
        InitializeComponent()
        PostaviVelicinuForme()
    End Sub

    Private Sub PostaviVelicinuForme()
        ' Fits the form to the primary screen's working area with margins. A 1920x1040 area gives
        ' a 1880x940 form.
        Me.Width = Screen.PrimaryScreen.WorkingArea.Width - 40
        Me.Height = Screen.PrimaryScreen.WorkingArea.Height - 100
        Me.StartPosition = FormStartPosition.CenterScreen
    End Sub

    Private Sub Resursi()
        Me.Text = "Pivot Wizard - Izvori"
        Me.CancelButton = cmdExit

        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)
    End Sub

    Private Sub PopulatePG()
        Dim sSQL As String = "SELECT tblTroskoviGrupe.TrosakGrupaEng AS CATEGORY, tblTroskovi.TrosakNazivENG AS EXPENDITURE, "

        sSQL += " tblAktivnosti.AktivnostNazivENG AS COMPONENT, tblAktivnostiSub.SubAktivnostNazivENG AS ACTIVITY,  " & vbCrLf
        ' Each POTRAZUJE is divided before summing. 195.583 KM yields 100 in AMOUNT_EUR.
        sSQL += " SUM(tblGkMaster.POTRAZUJE) AS AMOUNT_KM, SUM(tblGkMaster.POTRAZUJE/1.95583) AS AMOUNT_EUR, "


        sSQL += " tblIzvori.IzvorNazivEng AS SOURCE, YEAR(DATNALOG) AS [YEAR], " & vbCrLf
        sSQL += " tblProjects.ProjectLongNameEng AS PROJECT "

        sSQL += " FROM tblGkMaster INNER JOIN " & vbCrLf
        sSQL += " tblTroskovi ON tblGkMaster.TrosakID = tblTroskovi.TrosakID INNER JOIN " & vbCrLf
        sSQL += " tblTroskoviGrupe ON tblTroskovi.TrosakGrupaID = tblTroskoviGrupe.TrosakGrupaID INNER JOIN " & vbCrLf
        sSQL += " tblKonta ON tblGkMaster.KONTO = tblKonta.Konto INNER JOIN " & vbCrLf
        sSQL += " tblIzvori ON tblGkMaster.IzvorID = tblIzvori.IzvorID INNER JOIN " & vbCrLf
        sSQL += " tblAktivnostiSub ON tblGkMaster.AktivnostID = tblAktivnostiSub.SubActivnostID INNER JOIN " & vbCrLf
        sSQL += " tblAktivnosti ON tblAktivnostiSub.AktivnostID = tblAktivnosti.AktivnostID " & vbCrLf
        sSQL += " INNER JOIN  tblProjects ON tblGkMaster.ProjectID = tblProjects.ProjectID "
        ' Only rows whose account type is 3 or 4 and whose TRANS is 5 or 55 are included.
        sSQL += " WHERE (tblKonta.KontoTypeID IN (3, 4)) AND (tblGkMaster.TRANS IN (5,55))  " & vbCrLf
        ' Every non-aggregated select column is grouped, so each distinct combination, per
        ' calendar year of DATNALOG, becomes one row.
        sSQL += " GROUP BY tblTroskoviGrupe.TrosakGrupaEng, tblTroskovi.TrosakNazivENG, tblAktivnosti.AktivnostNazivENG, "
        sSQL += " tblAktivnostiSub.SubAktivnostNazivENG, tblIzvori.IzvorNazivEng, YEAR(DATNALOG), tblProjects.ProjectLongNameEng " & vbCrLf

        Dim cmd As SqlCommand = New SqlCommand(sSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim dtTable As DataTable = New DataTable
        Dim da As SqlDataAdapter = New SqlDataAdapter(cmd)

        ' If the connection is closed, Fill opens it and closes it again afterwards.
        da.Fill(dtTable)
        da.Dispose()
        cmd.Dispose()

        PG.DataSource = dtTable

        dtTable.Dispose()
    End Sub

    Private Sub Save_State()
        PG.SaveLayoutToXml(putDoXML)
    End Sub

    Private Sub Load_State()
        ' With no saved file, the grid keeps its designer layout.
        If (File.Exists(putDoXML)) Then PG.RestoreLayoutFromXml(putDoXML)
    End Sub

    Private Sub cmdExit_Click(sender As System.Object, e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    Private Sub cmdPrint_Click(sender As System.Object, e As System.EventArgs) Handles cmdPrint.Click
        Save_State()

        Dim firma As String = "FMS.Sys - " + MojaFirma.ShortName
        Dim podaci As String = LoadRes(120, -1) + "/" + LoadRes(121, -1)
        Dim datum As String = ""
        Dim autorPrava As String = My.Application.Info.Copyright
        ' DevExpress replaces this placeholder with page numbers when it renders the pages.
        Dim brojStrane As String = "[Page # of Pages #]"
        Dim nalogodavac As String = CurrentUser.UserName & " " & Now

        Dim hfFooter As PageHeaderFooter = TryCast(PrintableComponentLink1.PageHeaderFooter, PageHeaderFooter)
        hfFooter.Header.Content.Clear()
        hfFooter.Footer.Content.Clear()
        ' The three strings fill the left, center and right sections, so the empty datum leaves
        ' the right header blank.
        hfFooter.Header.Content.AddRange(New String() {firma, podaci, datum})
        hfFooter.Footer.Content.AddRange(New String() {autorPrava, brojStrane, nalogodavac})

        ' The pages are built here, after the header and footer are set, so the preview shows
        ' them.
        PrintableComponentLink1.CreateDocument()

        PrintableComponentLink1.ShowRibbonPreview(DevExpress.LookAndFeel.UserLookAndFeel.Default)
    End Sub
End Class
