' Builds three interim financial reports for one project as of a cut-off date and shows each in a
' DevExpress ribbon print preview. On load the form fills the project, currency and source combo
' boxes and sets a default cut-off date. The source list depends on the selected project, so it is
' rebuilt whenever the project changes after loading. The activity and expenditure reports fetch
' one base row per activity or cost group, then fill planned, actual and variance columns with one
' scalar query per cell. The cash report appends several grouped queries into one table and then
' collapses it by group and name. All queries run on the AppGetDB connection and convert amounts
' through dbo.VratiKursStvarno_fn with the chosen currency code.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraPrinting
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting.Drawing
Imports System.Math


''' <summary>
''' Apart from myLoading, the form keeps no state of its own. Every report reads the project,
''' currency, source and cut-off date from the controls when Print is clicked.
''' </summary>
Public Class InterimForm
    ''' <summary>
    ''' True while InterimForm_Load fills the combo boxes. Setting cboProject.SelectedIndex during
    ''' loading then does not trigger a second PopulateCBOIzvor through the SelectedIndexChanged
    ''' handler; Load calls it once itself after the project list is ready.
    ''' </summary>
    Dim myLoading As Boolean = True

    ''' <summary>
    ''' Projects are loaded before sources because PopulateCBOIzvor reads the selected project.
    ''' myLoading is cleared only at the end, so later project changes do refresh the sources.
    ''' </summary>
    Private Sub InterimForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        myLoading = True
        Resursi()
        PopulateCBOProject()
        PopulateCBOValuta()
        PopulateCBOIzvor()
        DefaultDate()
        myLoading = False
    End Sub
    ''' <summary>
    ''' Sets the cut-off date only when the box is empty, choosing the end of the last completed
    ''' half-year. In months 7 to 12 of year Y it gives 30 June of Y; in months 1 to 6 it gives 31
    ''' December of Y-1. FormatDateTime with 2 writes a short date in the current culture, and the
    ''' reports later read it back with CDate and Year.
    ''' </summary>
    Private Sub DefaultDate()
        If txtDoDat.Text = "" Then
            Try
                If Month(Now) > 6 Then
                    txtDoDat.Text = FormatDateTime(CDate(Year(Now) & "-06-30"), 2)
                Else
                    ' The & operator binds more loosely than -, so the year is decremented before
                    ' the month-day suffix is appended.
                    txtDoDat.Text = FormatDateTime(CDate(Year(Now) - 1 & "-12-31"), 2)
                End If

            Catch ex As Exception
                ' If building or parsing the date string throws, the box falls back to the same
                ' end-of-previous-year value.
                txtDoDat.Text = FormatDateTime(CDate(Year(Now) - 1 & "-12-31"), 2)
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Button captions come from LoadRes by resource number, while the label captions are fixed
    ''' English text. cmdExit is also the form's CancelButton, so pressing Escape runs
    ''' cmdExit_Click.
    ''' </summary>
    Private Sub Resursi()
        Me.CancelButton = cmdExit
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)
        lblProject.Text = "Project"
        lblDoDat.Text = "To Date:"
        lblValuta.Text = "Currency:"
        lblSource.Text = "Source:"
    End Sub
    ''' <summary>
    ''' Fills cboProject from the ProjectsFilter stored procedure for gUserID. Each item is a
    ''' clsComboHolder: its ID is the ProjectID that every report query uses, and its Naziv2 (the
    ''' long English name) becomes the report title.
    ''' </summary>
    Private Sub PopulateCBOProject()
        cboProject.Items.Clear()

        Dim MyCommand As New SqlClient.SqlCommand("ProjectsFilter", AppGetDB)
        MyCommand.CommandType = CommandType.StoredProcedure
        Dim param As New SqlParameter("@UserID", SqlDbType.Int)
        param.Value = gUserID
        MyCommand.Parameters.Add(param)
        Dim MyReader As SqlDataReader = MyCommand.ExecuteReader()
        Dim MyHolder As clsComboHolder
        MyCommand.Dispose()

        While MyReader.Read()
            MyHolder = New clsComboHolder
            MyHolder.ID = MyReader("ProjectID")
            MyHolder.Naziv = NullToPrazno(MyReader("ProjectShortName"))
            MyHolder.Naziv2 = NullToPrazno(MyReader("ProjectLongNameEng"))
            cboProject.Items.Add(MyHolder)
        End While
        MyReader.Close()

        ' With two or more projects the second entry is preselected, and with exactly one the
        ' first. With none, nothing is selected and PopulateCBOIzvor returns early.
        If cboProject.Items.Count > 1 Then
            cboProject.SelectedIndex = 1
            Exit Sub
        End If

        If cboProject.Items.Count > 0 Then
            cboProject.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Fixed currency list: index 0 is BAM and index 1 is EUR. The reports test SelectedIndex = 0
    ''' rather than the ID, so reordering these entries changes which code reaches the queries.
    ''' </summary>
    Private Sub PopulateCBOValuta()
        cboValuta.Items.Clear()
        Dim MyHolder As New clsComboHolder
        MyHolder.ID = "BAM"
        MyHolder.Naziv = "BAM"
        cboValuta.Items.Add(MyHolder)

        MyHolder = New clsComboHolder
        MyHolder.ID = "EUR"
        MyHolder.Naziv = "EUR"
        cboValuta.Items.Add(MyHolder)
        cboValuta.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Rebuilds the source list for the currently selected project. Index 0 always holds a
    ''' synthetic entry with ID 0, which the expenditure queries treat as "no source filter".
    ''' </summary>
    Private Sub PopulateCBOIzvor()

        cboIzvor.Items.Clear()
        If cboProject.SelectedItem Is Nothing Then Exit Sub

        Dim MyHolder As clsComboHolder
        Dim sqlstring As String = ""
        ' Only sources of the selected project are listed, so a source chosen here always belongs
        ' to the project that the reports filter on.
        sqlstring = "SELECT * FROM dbo.tblIzvori WHERE ProjectID=@ProjectID"
        Dim MyCommand As New SqlClient.SqlCommand(sqlstring, AppGetDB)
        MyCommand.CommandType = CommandType.Text
        Dim param As New SqlParameter("@ProjectID", SqlDbType.Int)
        ' PopulateCBOIzvor reads the selected project, so it must run after PopulateCBOProject.
        ' With no projects listed, SelectedItem is Nothing and the sub has already returned.
        param.Value = cboProject.SelectedItem.ID
        MyCommand.Parameters.Add(param)

        Dim MyReader As SqlDataReader = MyCommand.ExecuteReader()

        MyCommand.Dispose()


        ' ID 0 is the value that GetExpendituresActual and GetExpendituresPlanned check in order
        ' to leave out their source condition.
        MyHolder = New clsComboHolder
        MyHolder.ID = 0
        MyHolder.Naziv2 = ""

        ' Both branches give the same caption, so the user's language setting does not change this
        ' text.
        Select Case CurrentUser.Language
            Case "Engish"
                MyHolder.Naziv = "<ALL Sources>"
            Case Else
                MyHolder.Naziv = "<ALL Sources>"
        End Select

        cboIzvor.Items.Add(MyHolder)
        While MyReader.Read()


            MyHolder = New clsComboHolder
            MyHolder.ID = MyReader("IzvorID")
            MyHolder.Naziv2 = MyReader("ProjectID") 'koristi se da znam za koji je projekt filter. "Project ID"


            ' As above, both branches read IzvorNazivEng.
            Select Case CurrentUser.Language
                Case "Engish"
                    MyHolder.Naziv = NullToPrazno(MyReader("IzvorNazivEng"))
                Case Else
                    MyHolder.Naziv = NullToPrazno(MyReader("IzvorNazivEng"))
            End Select
            cboIzvor.Items.Add(MyHolder)

        End While
        MyReader.Close()

        ' Index 0 always exists because the all-sources entry is added before the loop, so this
        ' works even when the project has no sources.
        cboIzvor.SelectedIndex = 0

    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each click runs one report, chosen by the first checked radio button. If none of rb1, rb2 or
    ''' rb3 is checked, nothing happens.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        If rb1.Checked = True Then
            Report1_Project_Activities()
        ElseIf rb2.Checked = True Then
            Report2_Project_Expenditures()
        ElseIf rb3.Checked = True Then
            Report3_Cash_Forecast()
        End If
    End Sub
   
    ''' <summary>
    ''' Skipped while loading. Afterwards, every project change rebuilds the source list and resets
    ''' it to the all-sources entry.
    ''' </summary>
    Private Sub cboProject_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProject.SelectedIndexChanged
        If myLoading = False Then
            PopulateCBOIzvor()
        End If
    End Sub

    ''' <summary>
    ''' Report IFR-01 has one row per activity of the selected project, with actual (A), planned (P)
    ''' and variance (V) columns for three windows. Window 1 runs from 1 January to the cut-off,
    ''' window 2 covers the whole calendar year of the cut-off, and window 3 covers the whole
    ''' project. The source combo is not used by this report.
    ''' </summary>
    Private Sub Report1_Project_Activities()
        Dim Tabela As Data.DataTable
        Try


            Cursor.Current = Cursors.WaitCursor
            Dim SQLS As String = ""
            Dim mycommand As SqlClient.SqlCommand
            Dim myparameter As SqlClient.SqlParameter
            Dim i As Integer = 0

            ' All period bounds come from the cut-off text. For a cut-off in year Y, OdDat and
            ' OdDatProsleGo are both 1 January of Y.
            Dim GodinaDoDat As Integer = Year(txtDoDat.Text)
            Dim OdDat As Date = CDate(GodinaDoDat.ToString & "-01-01")
            GodinaDoDat = Year(txtDoDat.Text)
            Dim OdDatProsleGo As Date = CDate(GodinaDoDat.ToString & "-01-01")
            Dim DoDat As Date = CDate(txtDoDat.Text)
            GodinaDoDat = Year(txtDoDat.Text)
            ' P1 and A1 both end at the cut-off date itself.
            Dim DoDatTekuceGo As Date = DoDat
            GodinaDoDat = Year(Me.txtDoDat.Text)
            ' DoDatProsleGo is 31 December of the cut-off year, so window 2 also counts entries
            ' after the cut-off date within that year.
            Dim DoDatProsleGo As Date = CDate(GodinaDoDat.ToString & "-12-31")

            ' Fixed bounds for the cumulative window 3; ledger entries dated outside them are not
            ' counted in A3.
            Dim OdDatPeriod As Date = CDate("2000-01-01")
            Dim DoDatPeriod As Date = CDate("2029-12-31")
            Dim Valuta As String
            ' Index 0 (BAM) sends the code "XXX" to the rate function, and index 1 sends the item
            ' ID "EUR".
            If cboValuta.SelectedIndex = 0 Then
                Valuta = "XXX"
            Else
                Valuta = cboValuta.SelectedItem.ID
            End If


            ' The base query returns zero placeholders for every computed column except P3, which
            ' sums all budget rows of the activity with no date limit. The LEFT OUTER JOIN keeps
            ' activities that have no budget rows; for them ISNULL yields 0, so P3 is 0.00. RBR
            ' starts as an empty string and later receives the row number.
            SQLS = "SELECT tblAktivnosti.AktivnostID, tblAktivnosti.AktivnostNazivENG AS NAZIV, '' AS RBR, 0.00 AS A1, 0.00 AS A2, 0.00 AS A3, 0.00 AS P1, 0.00 AS P2, "
            SQLS = SQLS & " SUM(ISNULL(tblAktivnostiBudget.PAD / dbo.VratiKursStvarno_fn(@Valuta, tblAktivnostiBudget.Datum),0.00)) AS P3, "
            SQLS = SQLS & " 0.00 AS V1, 0.00 AS V2, 0.00 AS V3 " & vbCrLf
            SQLS = SQLS & " FROM tblAktivnosti LEFT OUTER JOIN " & vbCrLf
            SQLS = SQLS & " tblAktivnostiBudget ON tblAktivnosti.AktivnostID = tblAktivnostiBudget.AktivnostID " & vbCrLf
            SQLS = SQLS & " WHERE (tblAktivnosti.ProjectID = @ProjectID) " & vbCrLf
            SQLS = SQLS & " GROUP BY tblAktivnosti.AktivnostID, tblAktivnosti.AktivnostNazivENG " & vbCrLf

            mycommand = New SqlClient.SqlCommand(SQLS, AppGetDB)
            mycommand.CommandType = CommandType.Text
            myparameter = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            ' SelectedItem is late-bound to clsComboHolder. If no project is listed, reading ID
            ' throws, and the Catch block shows the exception.
            myparameter.Value = cboProject.SelectedItem.ID
            mycommand.Parameters.Add(myparameter)
            myparameter = New SqlClient.SqlParameter("@Valuta", SqlDbType.VarChar)
            myparameter.Value = Valuta
            mycommand.Parameters.Add(myparameter)
            Dim DA As New SqlClient.SqlDataAdapter(mycommand)
            Tabela = New Data.DataTable
            DA.Fill(Tabela)
            DA.Dispose()
            mycommand.Dispose()

            ' RBR numbers the rows 1 to n in the order the server returned them, since the base
            ' query has no ORDER BY.
            For i = 0 To Tabela.Rows.Count - 1
                Tabela.Rows(i).Item("RBR") = i + 1
            Next
            Tabela.AcceptChanges()

            ' Each activity needs five scalar queries, each a separate round trip, so 20
            ' activities cost 100 queries. P3 keeps the value from the base query.
            For i = 0 To Tabela.Rows.Count - 1
                Tabela.Rows(i).Item("A1") = GetAktivnostActual(Tabela.Rows(i).Item("AktivnostID"), cboProject.SelectedItem.ID, OdDat, DoDat, Valuta) 'rm tekuca godina
                Tabela.Rows(i).Item("A2") = GetAktivnostActual(Tabela.Rows(i).Item("AktivnostID"), cboProject.SelectedItem.ID, OdDatProsleGo, DoDatProsleGo, Valuta)
                Tabela.Rows(i).Item("A3") = GetAktivnostActual(Tabela.Rows(i).Item("AktivnostID"), cboProject.SelectedItem.ID, OdDatPeriod, DoDatPeriod, Valuta) 'od pocetka

                Tabela.Rows(i).Item("P1") = GetAktivnostPlanned(Tabela.Rows(i).Item("AktivnostID"), cboProject.SelectedItem.ID, OdDat, DoDatTekuceGo, Valuta) 'rm tekuca godina
                Tabela.Rows(i).Item("P2") = GetAktivnostPlanned(Tabela.Rows(i).Item("AktivnostID"), cboProject.SelectedItem.ID, OdDatProsleGo, DoDatProsleGo, Valuta)
            Next
            Tabela.AcceptChanges()


            ' Variance is planned minus actual for each window. For P1 = 1000 and A1 = 400, V1 =
            ' 600; overspending gives a negative value.
            For i = 0 To Tabela.Rows.Count - 1
                Tabela.Rows(i).Item("V1") = Tabela.Rows(i).Item("P1") - Tabela.Rows(i).Item("A1")
                Tabela.Rows(i).Item("V2") = Tabela.Rows(i).Item("P2") - Tabela.Rows(i).Item("A2")
                Tabela.Rows(i).Item("V3") = Tabela.Rows(i).Item("P3") - Tabela.Rows(i).Item("A3")
            Next
            Tabela.AcceptChanges()

            ' rptx_Interem_Master is shared with IFR-02. Here the fourth argument is the fixed
            ' text "to date:", where IFR-02 passes the source name.
            Dim rpt As XtraReport = New rptx_Interem_Master(Tabela, cboProject.SelectedItem.Naziv2, "BY PROJECT ACTIVITIES", "to date:", txtDoDat.Text, cboValuta.Text, "Project Activity", "Form: IFR-01")
            Dim Tool As PrintTool = New ReportPrintTool(rpt)
            Tool.ShowRibbonPreview()

            Tabela.Dispose()

        Catch ex As Exception
            ' Any failure, such as an unparsable cut-off date or a database error, shows the full
            ' exception text, and no report is shown.
            MsgBox(ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Returns actual spending for one activity. It sums POTRAZUJE over ledger rows whose
    ''' AktivnostID is any sub-activity of the given activity, dividing each amount by the rate for
    ''' its document date DATDOK, while the window is tested on DATNALOG. Only rows with KontoTypeID
    ''' 3 or 4, TRANS 5 or 55 and a non-zero POTRAZUJE count.
    ''' </summary>
    Private Function GetAktivnostActual(ByVal AktivnostID As Integer, ByVal ProjectID As Integer, ByVal OdDat As Date, ByVal DoDat As Date, ByVal Valuta As String) As Decimal

        Dim SQLS As String
        SQLS = ""

        SQLS = "SELECT SUM(tblGkMaster.POTRAZUJE / dbo.VratiKursStvarno_fn(@Valuta, dbo.tblGkMaster.DATDOK)) AS Iznos "
        SQLS = SQLS & " FROM tblGkMaster INNER JOIN "
        SQLS = SQLS & " tblKonta ON tblGkMaster.KONTO = tblKonta.Konto INNER JOIN "
        SQLS = SQLS & " tblAktivnostiSub ON tblGkMaster.AktivnostID = tblAktivnostiSub.SubActivnostID "
        SQLS = SQLS & " WHERE (tblKonta.KontoTypeID IN (3, 4)) AND (tblGkMaster.TRANS IN (5, 55)) "
        SQLS = SQLS & " AND (tblAktivnostiSub.AktivnostID = @AktivnostID) AND (tblGkMaster.ProjectID = @ProjectID) "
        SQLS = SQLS & " AND (dbo.tblGkMaster.POTRAZUJE <> 0) "
        SQLS = SQLS & " AND (tblGkMaster.DATNALOG BETWEEN @ODDAT AND @DODAT) "

        Dim mycommand As New SqlClient.SqlCommand(SQLS, AppGetDB)
        mycommand.CommandType = CommandType.Text
        Dim myparameter As SqlClient.SqlParameter
        myparameter = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
        myparameter.Value = AktivnostID
        mycommand.Parameters.Add(myparameter)

        myparameter = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
        myparameter.Value = ProjectID
        mycommand.Parameters.Add(myparameter)

        myparameter = New SqlClient.SqlParameter("@ODDAT", SqlDbType.SmallDateTime)
        myparameter.Value = OdDat
        mycommand.Parameters.Add(myparameter)
        myparameter = New SqlClient.SqlParameter("@DODAT", SqlDbType.SmallDateTime)
        myparameter.Value = DoDat
        mycommand.Parameters.Add(myparameter)
        myparameter = New SqlClient.SqlParameter("@Valuta", SqlDbType.VarChar)
        myparameter.Value = Valuta
        mycommand.Parameters.Add(myparameter)

        ' SUM over no matching rows returns NULL, so the scalar goes through NullToNula before it
        ' is held as a Decimal.
        Dim vr As Decimal = NullToNula(mycommand.ExecuteScalar())
        mycommand.Dispose()
        Return vr

    End Function
    ''' <summary>
    ''' Returns the planned amount for one activity. It sums the tblAktivnostiBudget rows whose
    ''' Datum falls in the window, dividing each PAD by the rate for its own Datum, and requires the
    ''' activity to belong to ProjectID.
    ''' </summary>
    Private Function GetAktivnostPlanned(ByVal AktivnostID As Integer, ByVal ProjectID As Integer, ByVal OdDat As Date, ByVal DoDat As Date, ByVal Valuta As String) As Decimal

        Dim SQLS As String
        SQLS = ""

        SQLS = "SELECT SUM(tblAktivnostiBudget.PAD / dbo.VratiKursStvarno_fn(@Valuta, tblAktivnostiBudget.Datum)) AS IZNOS "
        SQLS = SQLS & " FROM tblAktivnosti INNER JOIN "
        SQLS = SQLS & " tblAktivnostiBudget ON tblAktivnosti.AktivnostID = tblAktivnostiBudget.AktivnostID "
        SQLS = SQLS & " WHERE (tblAktivnosti.AktivnostID = @AktivnostID) AND (tblAktivnosti.ProjectID = @ProjectID) "
        SQLS = SQLS & " AND (tblAktivnostiBudget.Datum BETWEEN @ODDAT AND @DODAT) "

        Dim mycommand As New SqlClient.SqlCommand(SQLS, AppGetDB)
        mycommand.CommandType = CommandType.Text
        Dim myparameter As SqlClient.SqlParameter
        myparameter = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
        myparameter.Value = AktivnostID
        mycommand.Parameters.Add(myparameter)

        myparameter = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
        myparameter.Value = ProjectID
        mycommand.Parameters.Add(myparameter)

        myparameter = New SqlClient.SqlParameter("@ODDAT", SqlDbType.SmallDateTime)
        myparameter.Value = OdDat
        mycommand.Parameters.Add(myparameter)
        myparameter = New SqlClient.SqlParameter("@DODAT", SqlDbType.SmallDateTime)
        myparameter.Value = DoDat
        mycommand.Parameters.Add(myparameter)
        myparameter = New SqlClient.SqlParameter("@Valuta", SqlDbType.VarChar)
        myparameter.Value = Valuta
        mycommand.Parameters.Add(myparameter)

        ' As in GetAktivnostActual, an empty window yields NULL, which is passed through
        ' NullToNula.
        Dim vr As Decimal = NullToNula(mycommand.ExecuteScalar())
        mycommand.Dispose()
        Return vr

    End Function
    ''' <summary>
    ''' Report IFR-02 uses the same columns as IFR-01 but has one row per cost group. Every actual
    ''' and planned cell, including P3, is filtered by the selected source unless the all-sources
    ''' entry is chosen.
    ''' </summary>
    Private Sub Report2_Project_Expenditures()
        Dim Tabela As Data.DataTable
        Try


            Cursor.Current = Cursors.WaitCursor
            Dim SQLS As String = ""
            Dim mycommand As SqlClient.SqlCommand
            Dim myparameter As SqlClient.SqlParameter
            Dim i As Integer = 0

            ' Same windows as IFR-01: for cut-off year Y, windows 1 and 2 both start on 1 January
            ' of Y, and window 2 ends on 31 December of Y.
            Dim GodinaDoDat As Integer = Year(txtDoDat.Text)
            Dim OdDat As Date = CDate(GodinaDoDat.ToString & "-01-01")
            Dim DoDat As Date = CDate(txtDoDat.Text)
            GodinaDoDat = Year(txtDoDat.Text)
            Dim DoDatTekuceGo As Date = DoDat

            Dim OdDatPeriod As Date = CDate("2000-01-01")
            Dim DoDatPeriod As Date = CDate("2029-12-31")

            GodinaDoDat = Year(txtDoDat.Text)
            Dim DoDatProsleGo As Date = CDate(GodinaDoDat.ToString & "-12-31")
            GodinaDoDat = Year(txtDoDat.Text)
            Dim OdDatProsleGo As Date = CDate(GodinaDoDat.ToString & "-01-01")
            Dim Valuta As String
            If cboValuta.SelectedIndex = 0 Then
                Valuta = "XXX"
            Else
                Valuta = cboValuta.SelectedItem.ID
            End If


            ' Base rows are the cost groups owned by the project, plus any group that has
            ' qualifying ledger entries for this project. DISTINCT keeps one row per group when
            ' both conditions match. The subquery ignores both the dates and the source.
            SQLS = "SELECT DISTINCT TrosakGrupaID, TrosakGrupaEng  AS NAZIV, '' AS RBR, " & vbCrLf
            SQLS = SQLS & " 0.00 AS A1, 0.00 AS A2, 0.00 AS A3, 0.00 AS P1, 0.00 AS P2,  0.00 AS P3, "
            SQLS = SQLS & " 0.00 AS V1, 0.00 AS V2, 0.00 AS V3 "
            SQLS = SQLS & " FROM tblTroskoviGrupe "
            SQLS = SQLS & " WHERE ProjectID = @ProjectID "
            SQLS = SQLS & " OR TrosakGrupaID IN ( "
            SQLS = SQLS & "   SELECT tblTroskovi.TrosakGrupaID " & vbCrLf
            SQLS = SQLS & "   FROM tblGkMaster INNER JOIN " & vbCrLf
            SQLS = SQLS & "   tblTroskovi ON tblGkMaster.TrosakID = tblTroskovi.TrosakID INNER JOIN " & vbCrLf
            SQLS = SQLS & "   tblKonta ON tblGkMaster.KONTO = tblKonta.Konto " & vbCrLf
            SQLS = SQLS & "   WHERE (tblKonta.KontoTypeID IN (3, 4)) AND (tblGkMaster.TRANS IN (5, 55)) AND (tblGkMaster.ProjectID = @ProjectID) " & vbCrLf
            SQLS = SQLS & " )"

            mycommand = New SqlClient.SqlCommand(SQLS, AppGetDB)
            mycommand.CommandType = CommandType.Text
            myparameter = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            myparameter.Value = cboProject.SelectedItem.ID
            mycommand.Parameters.Add(myparameter)
            Dim DA As New SqlClient.SqlDataAdapter(mycommand)
            Tabela = New Data.DataTable
            DA.Fill(Tabela)
            DA.Dispose()
            mycommand.Dispose()

            For i = 0 To Tabela.Rows.Count - 1
                Tabela.Rows(i).Item("RBR") = i + 1
            Next
            Tabela.AcceptChanges()

            ' Each cost group needs six scalar queries. cboIzvor.SelectedItem must be set, which
            ' PopulateCBOIzvor ensures whenever a project is selected.
            For i = 0 To Tabela.Rows.Count - 1
                Tabela.Rows(i).Item("A1") = GetExpendituresActual(Tabela.Rows(i).Item("TrosakGrupaID"), cboProject.SelectedItem.ID, OdDat, DoDat, Valuta, cboIzvor.SelectedItem.ID)
                Tabela.Rows(i).Item("A2") = GetExpendituresActual(Tabela.Rows(i).Item("TrosakGrupaID"), cboProject.SelectedItem.ID, OdDatProsleGo, DoDatProsleGo, Valuta, cboIzvor.SelectedItem.ID)
                Tabela.Rows(i).Item("A3") = GetExpendituresActual(Tabela.Rows(i).Item("TrosakGrupaID"), cboProject.SelectedItem.ID, OdDatPeriod, DoDatPeriod, Valuta, cboIzvor.SelectedItem.ID)
                Tabela.Rows(i).Item("P1") = GetExpendituresPlanned(Tabela.Rows(i).Item("TrosakGrupaID"), cboProject.SelectedItem.ID, OdDat, DoDatTekuceGo, Valuta, cboIzvor.SelectedItem.ID)
                Tabela.Rows(i).Item("P2") = GetExpendituresPlanned(Tabela.Rows(i).Item("TrosakGrupaID"), cboProject.SelectedItem.ID, OdDatProsleGo, DoDatProsleGo, Valuta, cboIzvor.SelectedItem.ID)
                Tabela.Rows(i).Item("P3") = GetExpendituresPlanned(Tabela.Rows(i).Item("TrosakGrupaID"), cboProject.SelectedItem.ID, OdDatPeriod, DoDatPeriod, Valuta, cboIzvor.SelectedItem.ID)
            Next
            Tabela.AcceptChanges()


            ' Variance is planned minus actual in each window, as in IFR-01.
            For i = 0 To Tabela.Rows.Count - 1
                Tabela.Rows(i).Item("V1") = Tabela.Rows(i).Item("P1") - Tabela.Rows(i).Item("A1")
                Tabela.Rows(i).Item("V2") = Tabela.Rows(i).Item("P2") - Tabela.Rows(i).Item("A2")
                Tabela.Rows(i).Item("V3") = Tabela.Rows(i).Item("P3") - Tabela.Rows(i).Item("A3")
            Next
            Tabela.AcceptChanges()


            ' The fourth argument is the display name of the selected source, for example "<ALL
            ' Sources>" when no source filter applies.
            Dim rpt As XtraReport = New rptx_Interem_Master(Tabela, cboProject.SelectedItem.Naziv2, "BY EXPENDITURE CATEGORIES", cboIzvor.SelectedItem.naziv, txtDoDat.Text, cboValuta.Text, "Expenditure Category", "Form: IFR-02")
            Dim Tool As PrintTool = New ReportPrintTool(rpt)
            Tool.ShowRibbonPreview()

            Tabela.Dispose()

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' The TrosakID argument receives a cost-group ID and is matched against
    ''' tblTroskovi.TrosakGrupaID, so all cost items of the group are summed. The other filters
    ''' match GetAktivnostActual: account types 3 and 4, TRANS 5 or 55, non-zero POTRAZUJE, and
    ''' DATNALOG within the window.
    ''' </summary>
    Private Function GetExpendituresActual(ByVal TrosakID As Integer, ByVal ProjectID As Integer, ByVal OdDat As Date, ByVal DoDat As Date, ByVal Valuta As String, ByVal SourceID As Integer) As Decimal

        Dim SQLS As String
        SQLS = ""

        SQLS = "SELECT SUM(tblGkMaster.POTRAZUJE / dbo.VratiKursStvarno_fn(@Valuta, dbo.tblGkMaster.DATDOK)) AS Iznos "
        SQLS = SQLS & " FROM tblGkMaster INNER JOIN "
        SQLS = SQLS & " tblKonta ON tblGkMaster.KONTO = tblKonta.Konto INNER JOIN "
        SQLS = SQLS & " tblTroskovi ON tblGkMaster.TrosakID = tblTroskovi.TrosakID "
        SQLS = SQLS & " WHERE (tblKonta.KontoTypeID IN (3, 4)) AND (tblGkMaster.TRANS IN (5, 55)) "
        SQLS = SQLS & " AND (tblTroskovi.TrosakGrupaID = @TrosakID) AND (tblGkMaster.ProjectID = @ProjectID) "
        SQLS = SQLS & " AND (dbo.tblGkMaster.POTRAZUJE <> 0) "
        SQLS = SQLS & " AND (tblGkMaster.DATNALOG BETWEEN @ODDAT AND @DODAT) "

        ' SourceID 0 is the all-sources entry and adds no condition. @SourceID is still added
        ' below and is simply not referenced in that case.
        If SourceID <> 0 Then
            SQLS = SQLS & " AND (tblGkMaster.IzvorID = @SourceID) "
        End If

        Dim mycommand As New SqlClient.SqlCommand(SQLS, AppGetDB)
        mycommand.CommandType = CommandType.Text
        Dim myparameter As SqlClient.SqlParameter
        myparameter = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
        myparameter.Value = TrosakID
        mycommand.Parameters.Add(myparameter)

        myparameter = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
        myparameter.Value = ProjectID
        mycommand.Parameters.Add(myparameter)

        myparameter = New SqlClient.SqlParameter("@ODDAT", SqlDbType.SmallDateTime)
        myparameter.Value = OdDat
        mycommand.Parameters.Add(myparameter)
        myparameter = New SqlClient.SqlParameter("@DODAT", SqlDbType.SmallDateTime)
        myparameter.Value = DoDat
        mycommand.Parameters.Add(myparameter)
        myparameter = New SqlClient.SqlParameter("@Valuta", SqlDbType.VarChar)
        myparameter.Value = Valuta
        mycommand.Parameters.Add(myparameter)
        myparameter = New SqlClient.SqlParameter("@SourceID", SqlDbType.Int)
        myparameter.Value = SourceID
        mycommand.Parameters.Add(myparameter)

        Dim vr As Decimal = NullToNula(mycommand.ExecuteScalar())
        mycommand.Dispose()
        Return vr

    End Function
    ''' <summary>
    ''' Plans by category come from tblBudgetDALDERIA, matched on CategoryID, and are not passed through
    ''' the rate function.
    ''' </summary>
    Private Function GetExpendituresPlanned(ByVal KategorijaID As Integer, ByVal ProjectID As Integer, ByVal OdDat As Date, ByVal DoDat As Date, ByVal Valuta As String, ByVal SourceID As Integer) As Decimal

        Dim Iz As Decimal = 0
        Dim SQLS As String = ""

        ' Sums IZNOS by project, category and DATUM window, and applies the same SourceID 0 rule
        ' as GetExpendituresActual.
        SQLS = " SELECT SUM(IZNOS) AS IZNOS "
        SQLS = SQLS & " FROM tblBudgetDALDERIA "
        SQLS = SQLS & " WHERE ProjectID=@ProjectID AND CategoryID=@CategoryID AND DATUM BETWEEN @ODDAT AND @DODAT "
        If SourceID <> 0 Then
            SQLS = SQLS & " AND SourceID=@SourceID "
        End If

        Dim mycommand As New SqlClient.SqlCommand(SQLS, AppGetDB)
        mycommand.CommandType = CommandType.Text
        Dim myparameter As SqlClient.SqlParameter
        myparameter = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
        myparameter.Value = ProjectID
        mycommand.Parameters.Add(myparameter)
        myparameter = New SqlClient.SqlParameter("@CategoryID", SqlDbType.Int)
        myparameter.Value = KategorijaID
        mycommand.Parameters.Add(myparameter)
        myparameter = New SqlClient.SqlParameter("@ODDAT", SqlDbType.SmallDateTime)
        myparameter.Value = OdDat
        mycommand.Parameters.Add(myparameter)
        myparameter = New SqlClient.SqlParameter("@DODAT", SqlDbType.SmallDateTime)
        myparameter.Value = DoDat
        mycommand.Parameters.Add(myparameter)
        myparameter = New SqlClient.SqlParameter("@SourceID", SqlDbType.Int)
        myparameter.Value = SourceID
        mycommand.Parameters.Add(myparameter)
        Iz = NullToNula(mycommand.ExecuteScalar())
        mycommand.Dispose()

        If Valuta = "EUR" Then
            ' Amounts in tblBudgetDALDERIA are treated as BAM and divided by the fixed 1.95583 BAM per
            ' EUR. For example, 1000 becomes about 511.29. Any Valuta other than "EUR", including
            ' "XXX", leaves the amounts as stored.
            Iz = FMDec(Iz / 1.95583D, 2)
        End If

        Return Iz
    End Function

    ''' <summary>
    ''' Builds the cash forecast report. Six queries append rows into Tabela, each tagged with a
    ''' GRUPA heading and a NAZIV label. The table is then grouped by GRUPA and NAZIV, so planned
    ''' and actual rows with the same name merge. Column A is full-year planned, B is the opening
    ''' balance or cash in, C is actual spending up to the cut-off, D is A minus C for sections 3
    ''' and 4, and E stays zero.
    ''' </summary>
    Private Sub Report3_Cash_Forecast()
        Dim Tabela As New Data.DataTable
        Try


            Cursor.Current = Cursors.WaitCursor
            Dim SQLS As String = ""
            Dim mycommand As SqlClient.SqlCommand
            Dim myparameter As SqlClient.SqlParameter
            Dim i As Integer = 0

            Dim GodinaDoDat As Integer


            Dim Tabela3 As Data.DataTable


            ' For cut-off year Y, OdDat is 1 January of Y and DoDatProsleGo is 31 December of Y.
            ' Planned columns use the whole year, and actual columns stop at DoDat.
            Dim DoDat As Date = CDate(txtDoDat.Text)
            GodinaDoDat = Year(DoDat)
            Dim OdDat As Date = CDate(GodinaDoDat.ToString & "-01-01")
            GodinaDoDat = Year(DoDat)
            Dim DoDatProsleGo As Date = CDate(GodinaDoDat.ToString & "-12-31")

            Dim DoDatS As Date = DateAdd(DateInterval.Day, +1, DoDat)

            ' Converts the month number to its three-letter label for the section 2 heading; a
            ' cut-off in month 6 gives "Cash IN: Jan - Jun".
            Dim Mj As String = Month(CDate(txtDoDat.Text))
            Mj = MjesecOpisno(Mj)


            Dim Valuta As String
            If cboValuta.SelectedIndex = 0 Then
                Valuta = "XXX"
            Else
                Valuta = cboValuta.SelectedItem.ID
            End If

            ' Section 1 gives, per account name, the balance DUGUJE minus POTRAZUJE of all entries
            ' dated before 1 January of the cut-off year, in column B.
            SQLS = "SELECT '1. LIQUIDITY (opening position @1st January)' AS GRUPA, tblKonta.KontoEng AS NAZIV, "
            SQLS = SQLS & " 0.00 AS A, "
            SQLS = SQLS & " SUM((tblGkMaster.DUGUJE - tblGkMaster.POTRAZUJE) / dbo.VratiKursStvarno_fn(@Valuta, dbo.tblGkMaster.DATDOK)) AS B, "
            SQLS = SQLS & " 0.00 AS C, 0.00 AS D, 0.00 AS E " & vbCrLf
            SQLS = SQLS & " FROM tblGkMaster INNER JOIN " & vbCrLf
            SQLS = SQLS & " tblKonta ON tblGkMaster.KONTO = tblKonta.Konto " & vbCrLf
            SQLS = SQLS & " WHERE (tblKonta.KontoTypeID IN (3,4)) AND (tblGkMaster.ProjectID = @ProjectID) "
            SQLS = SQLS & " AND (tblGkMaster.DATNALOG < @DoDat) " & vbCrLf
            SQLS = SQLS & " GROUP BY tblKonta.KontoEng " & vbCrLf


            mycommand = New SqlClient.SqlCommand(SQLS, AppGetDB)
            mycommand.CommandType = CommandType.Text
            myparameter = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            myparameter.Value = cboProject.SelectedItem.ID
            mycommand.Parameters.Add(myparameter)
            myparameter = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
            ' @DoDat receives OdDat here, so the opening position stops before 1 January rather
            ' than at the cut-off date.
            myparameter.Value = OdDat
            mycommand.Parameters.Add(myparameter)
            myparameter = New SqlClient.SqlParameter("@Valuta", SqlDbType.VarChar)
            myparameter.Value = Valuta
            mycommand.Parameters.Add(myparameter)
            Dim DA As New SqlClient.SqlDataAdapter(mycommand)

            DA.Fill(Tabela)
            DA.Dispose()
            mycommand.Dispose()


            ' Section 2 gives cash in from 1 January to the cut-off, summing DUGUJE per source
            ' name for TRANS 1 or 11. The month label is concatenated into the heading on the
            ' server from @Mj.
            SQLS = "SELECT '2. SOURCES FUNDS (Cash IN: Jan - ' + @Mj + ')' AS GRUPA, tblIzvori.IzvorNazivEng AS NAZIV, "
            SQLS = SQLS & " 0.00 AS A, "
            SQLS = SQLS & " SUM(tblGkMaster.DUGUJE / dbo.VratiKursStvarno_fn(@Valuta, dbo.tblGkMaster.DATDOK)) AS B, "
            SQLS = SQLS & " 0.00 AS C, 0.00 AS D, 0.00 AS E " & vbCrLf
            SQLS = SQLS & " FROM tblGkMaster INNER JOIN " & vbCrLf
            SQLS = SQLS & " tblKonta ON tblGkMaster.KONTO = tblKonta.Konto " & vbCrLf
            SQLS = SQLS & " INNER JOIN  tblIzvori ON tblGkMaster.IzvorID = tblIzvori.IzvorID "
            SQLS = SQLS & " WHERE (tblKonta.KontoTypeID IN (3,4)) AND (tblGkMaster.ProjectID = @ProjectID) "
            SQLS = SQLS & " AND (tblGkMaster.DATNALOG BETWEEN @OdDat AND @DoDat) " & vbCrLf
            SQLS = SQLS & " AND (tblGkMaster.TRANS IN (1,11)) " & vbCrLf
            SQLS = SQLS & " GROUP BY tblIzvori.IzvorNazivEng " & vbCrLf

            mycommand = New SqlClient.SqlCommand(SQLS, AppGetDB)
            mycommand.CommandType = CommandType.Text
            myparameter = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            myparameter.Value = cboProject.SelectedItem.ID
            mycommand.Parameters.Add(myparameter)
            myparameter = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            myparameter.Value = OdDat
            mycommand.Parameters.Add(myparameter)
            myparameter = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
            myparameter.Value = DoDat
            mycommand.Parameters.Add(myparameter)
            myparameter = New SqlClient.SqlParameter("@Valuta", SqlDbType.VarChar)
            myparameter.Value = Valuta
            mycommand.Parameters.Add(myparameter)
            myparameter = New SqlClient.SqlParameter("@Mj", SqlDbType.VarChar)
            myparameter.Value = Mj
            mycommand.Parameters.Add(myparameter)

            Dim DA1 As New SqlClient.SqlDataAdapter(mycommand)

            DA1.Fill(Tabela)
            DA1.Dispose()
            mycommand.Dispose()

            ' Section 3 planned gives the budget PAD per activity for the whole cut-off year, in
            ' column A.
            SQLS = "SELECT '3. EXPENDITURES (CASH OUT) by Components' AS GRUPA, tblAktivnosti.AktivnostNazivENG AS NAZIV, "
            SQLS = SQLS & " SUM(ISNULL(tblAktivnostiBudget.PAD / dbo.VratiKursStvarno_fn(@Valuta, tblAktivnostiBudget.Datum),0.00)) AS A, "
            SQLS = SQLS & " 0.00 AS B, 0.00 AS C, 0.00 AS D, 0.00 AS E "
            SQLS = SQLS & " FROM tblAktivnosti INNER JOIN " & vbCrLf
            SQLS = SQLS & " tblAktivnostiBudget ON tblAktivnosti.AktivnostID = tblAktivnostiBudget.AktivnostID " & vbCrLf
            SQLS = SQLS & " WHERE (tblAktivnosti.ProjectID = @ProjectID) " & vbCrLf
            SQLS = SQLS & " AND tblAktivnostiBudget.DATUM BETWEEN @OdDat AND @DoDat "
            SQLS = SQLS & " GROUP BY tblAktivnosti.AktivnostNazivENG " & vbCrLf

            mycommand = New SqlClient.SqlCommand(SQLS, AppGetDB)
            mycommand.CommandType = CommandType.Text
            myparameter = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            myparameter.Value = cboProject.SelectedItem.ID
            mycommand.Parameters.Add(myparameter)
            myparameter = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            myparameter.Value = OdDat
            mycommand.Parameters.Add(myparameter)
            myparameter = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
            ' Planned rows use 31 December as the upper bound, while the actual query below stops
            ' at the cut-off.
            myparameter.Value = DoDatProsleGo
            mycommand.Parameters.Add(myparameter)
            myparameter = New SqlClient.SqlParameter("@Valuta", SqlDbType.VarChar)
            myparameter.Value = Valuta
            mycommand.Parameters.Add(myparameter)
            Dim DA2 As New SqlClient.SqlDataAdapter(mycommand)


            DA2.Fill(Tabela)
            DA2.Dispose()
            mycommand.Dispose()


            ' Section 3 actual gives POTRAZUJE per activity, reached through its sub-activities,
            ' up to the cut-off, in column C, with the same filters as GetAktivnostActual. It uses
            ' the same GRUPA text as the planned query, so the grouping step merges the two rows
            ' of each activity.
            SQLS = "SELECT '3. EXPENDITURES (CASH OUT) by Components' AS GRUPA, tblAktivnosti.AktivnostNazivENG AS NAZIV, "
            SQLS = SQLS & " 0.00 AS A, " & vbCrLf
            SQLS = SQLS & " 0.00 AS B, "
            SQLS = SQLS & " SUM(tblGkMaster.POTRAZUJE / dbo.VratiKursStvarno_fn(@Valuta, dbo.tblGkMaster.DATDOK)) AS C, "
            SQLS = SQLS & " 0.00 AS D, "
            SQLS = SQLS & " 0.00 AS E "
            SQLS = SQLS & " FROM tblAktivnostiSub INNER JOIN " & vbCrLf
            SQLS = SQLS & " tblAktivnosti ON tblAktivnostiSub.AktivnostID = tblAktivnosti.AktivnostID INNER JOIN " & vbCrLf
            SQLS = SQLS & " tblGkMaster INNER JOIN " & vbCrLf
            ' The nested join first pairs tblGkMaster with tblKonta, then links that pair to the
            ' sub-activity through SubActivnostID.
            SQLS = SQLS & " tblKonta ON tblGkMaster.KONTO = tblKonta.Konto ON tblAktivnostiSub.SubActivnostID = tblGkMaster.AktivnostID " & vbCrLf
            SQLS = SQLS & " WHERE (tblKonta.KontoTypeID  IN (3,4)) AND (tblGkMaster.ProjectID = @ProjectID) "
            SQLS = SQLS & " AND tblGkMaster.DATNALOG BETWEEN @OdDat AND @DoDat "
            SQLS = SQLS & " AND (tblGkMaster.TRANS IN (5,55)) " & vbCrLf
            SQLS = SQLS & " GROUP BY tblAktivnosti.AktivnostNazivENG " & vbCrLf
            SQLS = SQLS & " ORDER BY tblAktivnosti.AktivnostNazivENG " & vbCrLf

            mycommand = New SqlClient.SqlCommand(SQLS, AppGetDB)
            mycommand.CommandType = CommandType.Text
            myparameter = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            myparameter.Value = cboProject.SelectedItem.ID
            mycommand.Parameters.Add(myparameter)
            myparameter = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            myparameter.Value = OdDat
            mycommand.Parameters.Add(myparameter)
            myparameter = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
            myparameter.Value = DoDat
            mycommand.Parameters.Add(myparameter)
            myparameter = New SqlClient.SqlParameter("@Valuta", SqlDbType.VarChar)
            myparameter.Value = Valuta
            mycommand.Parameters.Add(myparameter)
            Dim DA3 As New SqlClient.SqlDataAdapter(mycommand)


            DA3.Fill(Tabela)
            DA3.Dispose()
            mycommand.Dispose()



            ' Section 4 planned gives tblBudgetDALDERIA IZNOS per cost group of the project for
            ' the whole year. Here each amount is divided by the rate function, whereas
            ' GetExpendituresPlanned converts only for EUR, by the fixed factor.
            SQLS = "SELECT '4. EXPENDITURES (CASH OUT) by Categories' AS GRUPA, tblTroskoviGrupe.TrosakGrupaEng AS NAZIV, "
            SQLS = SQLS & " SUM(ISNULL(tblBudgetDALDERIA.IZNOS / dbo.VratiKursStvarno_fn(@Valuta, tblBudgetDALDERIA.Datum),0.00)) AS A, "
            SQLS = SQLS & " 0.00 AS B, 0.00 AS C, 0.00 AS D, 0.00 AS E "
            SQLS = SQLS & " FROM tblTroskoviGrupe INNER JOIN " & vbCrLf
            SQLS = SQLS & " tblBudgetDALDERIA ON tblTroskoviGrupe.TrosakGrupaID = tblBudgetDALDERIA.CategoryID " & vbCrLf
            SQLS = SQLS & " WHERE (tblTroskoviGrupe.ProjectID = @ProjectID) " & vbCrLf
            SQLS = SQLS & " AND tblBudgetDALDERIA.DATUM BETWEEN @OdDat AND @DoDat "
            SQLS = SQLS & " GROUP BY tblTroskoviGrupe.TrosakGrupaEng " & vbCrLf

            mycommand = New SqlClient.SqlCommand(SQLS, AppGetDB)
            mycommand.CommandType = CommandType.Text
            myparameter = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            myparameter.Value = cboProject.SelectedItem.ID
            mycommand.Parameters.Add(myparameter)
            myparameter = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            myparameter.Value = OdDat
            mycommand.Parameters.Add(myparameter)
            myparameter = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
            myparameter.Value = DoDatProsleGo
            mycommand.Parameters.Add(myparameter)
            myparameter = New SqlClient.SqlParameter("@Valuta", SqlDbType.VarChar)
            myparameter.Value = Valuta
            mycommand.Parameters.Add(myparameter)
            Dim DA4 As New SqlClient.SqlDataAdapter(mycommand)


            DA4.Fill(Tabela)
            DA4.Dispose()
            mycommand.Dispose()

            ' Section 4 actual gives POTRAZUJE per cost group up to the cut-off, in column C.
            ' Unlike IFR-02, there is no source filter, and groups are not limited to those owned
            ' by the project.
            SQLS = "SELECT '4. EXPENDITURES (CASH OUT) by Categories' AS GRUPA, tblTroskoviGrupe.TrosakGrupaEng AS NAZIV, "
            SQLS = SQLS & " 0.00 AS A, "
            SQLS = SQLS & " 0.00 AS B,  "
            SQLS = SQLS & " SUM(tblGkMaster.POTRAZUJE / dbo.VratiKursStvarno_fn(@Valuta, dbo.tblGkMaster.DATDOK)) AS C, "
            SQLS = SQLS & " 0.00 AS D, "
            SQLS = SQLS & " 0.00 AS E " & vbCrLf
            SQLS = SQLS & " FROM tblGkMaster INNER JOIN " & vbCrLf
            SQLS = SQLS & " tblKonta ON tblGkMaster.KONTO = tblKonta.Konto INNER JOIN " & vbCrLf
            SQLS = SQLS & " tblTroskovi ON tblGkMaster.TrosakID = tblTroskovi.TrosakID INNER JOIN " & vbCrLf
            SQLS = SQLS & " tblTroskoviGrupe ON tblTroskovi.TrosakGrupaID = tblTroskoviGrupe.TrosakGrupaID " & vbCrLf
            SQLS = SQLS & " WHERE (tblKonta.KontoTypeID IN (3, 4)) AND (tblGkMaster.ProjectID = @ProjectID) "
            SQLS = SQLS & " AND tblGkMaster.DATNALOG BETWEEN @OdDat AND @DoDat "
            SQLS = SQLS & " AND (tblGkMaster.TRANS IN (5, 55)) " & vbCrLf
            SQLS = SQLS & " GROUP BY tblTroskoviGrupe.TrosakGrupaEng " & vbCrLf
            SQLS = SQLS & " ORDER BY tblTroskoviGrupe.TrosakGrupaEng " & vbCrLf

            mycommand = New SqlClient.SqlCommand(SQLS, AppGetDB)
            mycommand.CommandType = CommandType.Text
            myparameter = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            myparameter.Value = cboProject.SelectedItem.ID
            mycommand.Parameters.Add(myparameter)
            myparameter = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            myparameter.Value = OdDat
            mycommand.Parameters.Add(myparameter)
            myparameter = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
            myparameter.Value = DoDat
            mycommand.Parameters.Add(myparameter)
            myparameter = New SqlClient.SqlParameter("@Valuta", SqlDbType.VarChar)
            myparameter.Value = Valuta
            mycommand.Parameters.Add(myparameter)
            Dim DA6 As New SqlClient.SqlDataAdapter(mycommand)


            DA6.Fill(Tabela)
            DA6.Dispose()
            mycommand.Dispose()


            Tabela3 = New Data.DataTable
            Dim DataSetHelper As New DataSetHelper
            ' The field list requests GRUPA and NAZIV with the sums of A to E, grouped by GRUPA
            ' then NAZIV, into a new table. For example, a section 3 activity with a planned row A
            ' = 5000 and an actual row C = 3200 becomes one row holding both values.
            Tabela3 = DataSetHelper.SelectGroupByInto("Destination", Tabela, "GRUPA,NAZIV,SUM(A) A,SUM(B) B, SUM(C) C, SUM(D) D,SUM(E) E", "", "GRUPA,NAZIV")
            Tabela3.AcceptChanges()

            ' D is filled only for sections 3 and 4, as A minus C with NullToNula applied to both;
            ' for example 5000 - 3200 = 1800. Sections 1 and 2 keep D at zero.
            For i = 0 To Tabela3.Rows.Count - 1
                If Tabela3.Rows(i).Item("GRUPA").ToString.StartsWith("3.") Or Tabela3.Rows(i).Item("GRUPA").ToString.StartsWith("4.") Then
                    Tabela3.Rows(i).Item("D") = NullToNula(Tabela3.Rows(i).Item("A")) - NullToNula(Tabela3.Rows(i).Item("C"))
                End If
            Next
            Tabela3.AcceptChanges()


            ' Zero cells become DBNull, so the report shows them empty instead of 0.00. This step
            ' must run after D is computed, because the subtraction above reads A and C as
            ' numbers.
            For i = 0 To Tabela3.Rows.Count - 1
                If Tabela3.Rows(i).Item("A") = 0D Then Tabela3.Rows(i).Item("A") = DBNull.Value
                If Tabela3.Rows(i).Item("B") = 0D Then Tabela3.Rows(i).Item("B") = DBNull.Value
                If Tabela3.Rows(i).Item("C") = 0D Then Tabela3.Rows(i).Item("C") = DBNull.Value
                If Tabela3.Rows(i).Item("D") = 0D Then Tabela3.Rows(i).Item("D") = DBNull.Value
                If Tabela3.Rows(i).Item("E") = 0D Then Tabela3.Rows(i).Item("E") = DBNull.Value
            Next
            Tabela3.AcceptChanges()


            ' Only the grouped Tabela3 goes to rptx_Interem_Cash; Tabela is just the intermediate
            ' that collects the rows.
            Dim rpt As XtraReport = New rptx_Interem_Cash(Tabela3, cboProject.SelectedItem.Naziv2, txtDoDat.Text, cboValuta.Text)
            Dim Tool As PrintTool = New ReportPrintTool(rpt)
            Tool.ShowRibbonPreview()

            Tabela.Dispose()
            Tabela3.Dispose()

        Catch ex As Exception

            MsgBox(ex.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' Maps month numbers 1 to 12 to English three-letter abbreviations and any other value to
    ''' "NA", which would then appear in the section 2 heading.
    ''' </summary>
    Private Function MjesecOpisno(ByVal Mjesec As Integer) As String
        Dim tr As String = ""

        Select Case Mjesec

            Case 1
                tr = "Jan"
            Case 2
                tr = "Feb"
            Case 3
                tr = "Mar"
            Case 4
                tr = "Apr"
            Case 5
                tr = "May"
            Case 6
                tr = "Jun"
            Case 7
                tr = "Jul"
            Case 8
                tr = "Aug"
            Case 9
                tr = "Sep"
            Case 10
                tr = "Oct"
            Case 11
                tr = "Nov"
            Case 12
                tr = "Dec"
            Case Else
                tr = "NA"
        End Select

        Return tr
    End Function

End Class
