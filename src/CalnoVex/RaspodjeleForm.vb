' Builds and previews report tables for a chosen date range and option. On load the form fills a
' list of suggested date ranges and three selection lists, then puts the previous calendar month
' into the two date boxes. Printaj reads those boxes and works out a cumulative range from them.
' It then calls the data function matched to the checked option and either copies the resulting
' table back to the caller or gives a copy to the matching DevExpress report, which opens in
' ribbon preview. Zagadjivaci builds one DataTable row per counter value from GetPromet sums, then
' derives split columns from them.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting

Partial Public Class RaspodjeleForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The suggestion list is filled before Defaults runs. Defaults writes only into empty date
    ''' boxes, so any later pick from cboDatum overwrites what it wrote.
    ''' </summary>
    Private Sub RasporediForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateCBODatum()
        Defaults()
        PopulateCBOKanton()
        PopulateCBOKanton2()
        PopulateCBOKanton3()
    End Sub

#Region "Sub"

    ''' <summary>
    ''' Fills each empty date box with the first or last day of the month before today, leaving
    ''' non-empty boxes alone. For example, run in January it wraps to month 12 of the previous year
    ''' and gives days 01 and 31. Run in March of a leap year it gives month 02 and days 01 and 29.
    ''' </summary>
    Private Sub Defaults()
        Dim lmjesec As Integer = CInt(DateAndTime.Month(Now))
        ' Year is kept in a String and decremented with implicit numeric conversion, then
        ' converted back for IsLeapYear and concatenation.
        Dim lgodina As String = DateAndTime.Year(Now)
        Dim ldepdat As String = ""
        lmjesec -= 1
        If lmjesec = 0 Then
            lmjesec = 12
            lgodina -= 1
        End If
        ' The text is built as year-month-day with a zero-padded month, parsed with CDate and
        ' reformatted as a short date in the current culture.
        If Me.txtOdDat.Text = "" Then
            Me.txtOdDat.Text = lgodina.ToString() & "-" & lmjesec.ToString().PadLeft(2, "0"c) & "-01"
            Me.txtOdDat.Text = FormatDateTime(CDate(Me.txtOdDat.Text), DateFormat.ShortDate)
        End If

        If Me.txtDoDat.Text = "" Then
            ' The end day comes from the month number alone. February checks the leap year of the
            ' possibly decremented year, so the January wrap to December still gets 31.
            Select Case lmjesec
                Case 4, 6, 9, 11
                    ldepdat = CStr(30)
                Case 2
                    If Date.IsLeapYear(CInt(lgodina)) Then
                        ldepdat = CStr(29)
                    Else
                        ldepdat = CStr(28)
                    End If
                Case Else
                    ldepdat = CStr(31)
            End Select
            Me.txtDoDat.Text = lgodina.ToString() & "-" & lmjesec.ToString().PadLeft(2, "0"c) & "-" & ldepdat
            Me.txtDoDat.Text = FormatDateTime(CDate(Me.txtDoDat.Text), DateFormat.ShortDate)
        End If
    End Sub

    ''' <summary>
    ''' Items come from DatumiPrijedlog_CBO. Their positions must line up with the indexes
    ''' DatumiPrijedlog_Vrati takes in the handler below.
    ''' </summary>
    Private Sub PopulateCBODatum()
        cboDatum.Items.Clear()
        cboDatum.Items.AddRange(DatumiPrijedlog_CBO)
    End Sub

    Private Sub cboDatum_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDatum.SelectedIndexChanged
        Dim lindeks As Integer
        lindeks = cboDatum.SelectedIndex
        ' Index slot 0 gives the start date and slot 1 the end date of the chosen suggestion.
        ' Focus then moves to the print button so the range can be printed at once.
        Me.txtOdDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(lindeks, 0), DateFormat.ShortDate)
        Me.txtDoDat.Text = FormatDateTime(DatumiPrijedlog_Vrati(lindeks, 1), DateFormat.ShortDate)
        Me.cmdPrint.Focus()
    End Sub

#End Region

#Region "Kanton"
    ''' <summary>
    ''' Adds ten holder entries with IDs "01" to "10" and selects the first, so cboKanton always has
    ''' a selection after load. Printaj passes cboKanton.Text, not the ID, to the data and report
    ''' code.
    ''' </summary>
    Private Sub PopulateCBOKanton()

        cboKanton.Items.Clear()
        Dim cof As New clsComboHolder
        cof.ID = "01"
        cof.Naziv = "USK"
        Me.cboKanton.Items.Add(cof)

        cof = New clsComboHolder
        cof.ID = "02"
        cof.Naziv = "PK"
        Me.cboKanton.Items.Add(cof)

        cof = New clsComboHolder
        cof.ID = "03"
        cof.Naziv = "TK"
        Me.cboKanton.Items.Add(cof)
        cof = New clsComboHolder
        cof.ID = "04"
        cof.Naziv = "Ze-Do"
        Me.cboKanton.Items.Add(cof)
        cof = New clsComboHolder
        cof.ID = "05"
        cof.Naziv = "BPK"
        Me.cboKanton.Items.Add(cof)
        cof = New clsComboHolder
        cof.ID = "06"
        cof.Naziv = "SBK"
        Me.cboKanton.Items.Add(cof)
        cof = New clsComboHolder
        cof.ID = "07"
        cof.Naziv = "HNK"
        Me.cboKanton.Items.Add(cof)
        cof = New clsComboHolder
        cof.ID = "08"
        cof.Naziv = "ZHK"
        Me.cboKanton.Items.Add(cof)
        cof = New clsComboHolder
        cof.ID = "09"
        cof.Naziv = "KS"
        Me.cboKanton.Items.Add(cof)
        cof = New clsComboHolder
        cof.ID = "10"
        cof.Naziv = "K10"
        Me.cboKanton.Items.Add(cof)
        If cboKanton.Items.Count > 0 Then
            Me.cboKanton.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Same ten entries as PopulateCBOKanton, filled into cboKanton2, which the rbKantoni2 path
    ''' reads.
    ''' </summary>
    Private Sub PopulateCBOKanton2()

        cboKanton2.Items.Clear()
        Dim cof As New clsComboHolder
        cof.ID = "01"
        cof.Naziv = "USK"
        Me.cboKanton2.Items.Add(cof)

        cof = New clsComboHolder
        cof.ID = "02"
        cof.Naziv = "PK"
        Me.cboKanton2.Items.Add(cof)

        cof = New clsComboHolder
        cof.ID = "03"
        cof.Naziv = "TK"
        Me.cboKanton2.Items.Add(cof)
        cof = New clsComboHolder
        cof.ID = "04"
        cof.Naziv = "Ze-Do"
        Me.cboKanton2.Items.Add(cof)
        cof = New clsComboHolder
        cof.ID = "05"
        cof.Naziv = "BPK"
        Me.cboKanton2.Items.Add(cof)
        cof = New clsComboHolder
        cof.ID = "06"
        cof.Naziv = "SBK"
        Me.cboKanton2.Items.Add(cof)
        cof = New clsComboHolder
        cof.ID = "07"
        cof.Naziv = "HNK"
        Me.cboKanton2.Items.Add(cof)
        cof = New clsComboHolder
        cof.ID = "08"
        cof.Naziv = "ZHK"
        Me.cboKanton2.Items.Add(cof)
        cof = New clsComboHolder
        cof.ID = "09"
        cof.Naziv = "KS"
        Me.cboKanton2.Items.Add(cof)
        cof = New clsComboHolder
        cof.ID = "10"
        cof.Naziv = "K10"
        Me.cboKanton2.Items.Add(cof)
        If cboKanton2.Items.Count > 0 Then
            Me.cboKanton2.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Thirteen entries. An extra "00" entry comes first and is selected by default, and IDs "11"
    ''' and "12" follow "10". cboKanton3 feeds the rbKantoni3, rbKantoni4 and rbKantoni5 paths.
    ''' </summary>
    Private Sub PopulateCBOKanton3()
        cboKanton3.Items.Clear()
        Dim cof As clsComboHolder

        cof = New clsComboHolder
        cof.ID = "00"
        cof.Naziv = "Ukupno"
        Me.cboKanton3.Items.Add(cof)

        cof = New clsComboHolder
        cof.ID = "01"
        cof.Naziv = "USK"
        Me.cboKanton3.Items.Add(cof)

        cof = New clsComboHolder
        cof.ID = "02"
        cof.Naziv = "PK"
        Me.cboKanton3.Items.Add(cof)

        cof = New clsComboHolder
        cof.ID = "03"
        cof.Naziv = "TK"
        Me.cboKanton3.Items.Add(cof)
        cof = New clsComboHolder
        cof.ID = "04"
        cof.Naziv = "Ze-Do"
        Me.cboKanton3.Items.Add(cof)
        cof = New clsComboHolder
        cof.ID = "05"
        cof.Naziv = "BPK"
        Me.cboKanton3.Items.Add(cof)
        cof = New clsComboHolder
        cof.ID = "06"
        cof.Naziv = "SBK"
        Me.cboKanton3.Items.Add(cof)
        cof = New clsComboHolder
        cof.ID = "07"
        cof.Naziv = "HNK"
        Me.cboKanton3.Items.Add(cof)
        cof = New clsComboHolder
        cof.ID = "08"
        cof.Naziv = "ZHK"
        Me.cboKanton3.Items.Add(cof)
        cof = New clsComboHolder
        cof.ID = "09"
        cof.Naziv = "KS"
        Me.cboKanton3.Items.Add(cof)
        cof = New clsComboHolder
        cof.ID = "10"
        cof.Naziv = "K10"
        Me.cboKanton3.Items.Add(cof)
        cof = New clsComboHolder
        cof.ID = "11"
        cof.Naziv = "BD"
        Me.cboKanton3.Items.Add(cof)
        cof = New clsComboHolder
        cof.ID = "12"
        cof.Naziv = "RS"
        Me.cboKanton3.Items.Add(cof)
        If cboKanton3.Items.Count > 0 Then
            Me.cboKanton3.SelectedIndex = 0
        End If
    End Sub
#End Region

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub


    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' Passing Nothing makes Printaj skip the copy-back branch and open the report preview.
        Dim DTBNothing As DataTable = Nothing
        Printaj(DTBNothing)
    End Sub

    Private Sub cmdKnjizi_Click(sender As Object, e As EventArgs) Handles cmdKnjizi.Click
        Knjizi()
    End Sub

    Private Sub cmdPrint_MouseDown(sender As Object, e As MouseEventArgs) Handles cmdPrint.MouseDown
        ' A right-button press prints with isAnaliticki True. That flag only reaches the Kantoni3
        ' data call for option 12 and the rptx_Kantoni3 constructor for option 13.
        If e.Button.ToString() = "Right" Then
            Dim DTBNothing As DataTable = Nothing
            Printaj(DTBNothing, True)
        End If
    End Sub

#Region "Printaj"
    ''' <summary>
    ''' When DTB is not Nothing on entry, it receives a copy of the built table and nothing is
    ''' previewed. Otherwise the table goes to a report chosen by lFormulaID. Which radio button is
    ''' checked decides both the data function and the report.
    ''' </summary>
    Private Sub Printaj(ByRef DTB As DataTable, Optional isAnaliticki As Boolean = False)
        Dim ldt As New DataTable
        Dim lOdDat, lDoDat, ldatKDOD, lDatKDO As DateTime
        Dim lDatKDO_m1 As Date
        Dim lFormulaID As Int32
        Dim ldecIzvucak1 As Decimal
        ' Box texts are converted implicitly to DateTime, so an unparseable box raises an
        ' exception here, outside the Try below.
        lOdDat = txtOdDat.Text
        lDoDat = txtDoDat.Text
        ' The cumulative range runs from January 1 of the end date's year to the day before the
        ' start date. For a period starting on the first of March, that covers January 1 through
        ' the last day of February.
        ldatKDOD = FormatDateTime(DateAndTime.Year(lDoDat).ToString() & "-01-01", DateFormat.ShortDate)
        lDatKDO = FormatDateTime(DateAdd(DateInterval.Day, -1, lOdDat), DateFormat.ShortDate)
        lDatKDO_m1 = FormatDateTime(DateAdd(DateInterval.Day, -1, lOdDat), DateFormat.ShortDate)
        ldecIzvucak1 = 0
        ' When the period starts in January there is no earlier part of the year. The cumulative
        ' range then becomes the period itself, while lDatKDO_m1 keeps the day before the start.
        If DateAndTime.Month(lOdDat) = 1 Then
            ldatKDOD = lOdDat
            lDatKDO = lDoDat
        End If

        ' Defaults runs after the dates have already been read. It can only refill empty boxes and
        ' has no effect on the values used below.
        Defaults()
        If rbAARasp.Checked OrElse rbEERasp.Checked OrElse rbBAT.Checked OrElse rbGUM.Checked OrElse rbULJA.Checked OrElse rbVOZ.Checked Then
            ' For these six options, an end date in the year named in the literal moves the
            ' cumulative start to the fixed date in the code.
            If DateAndTime.Year(lDoDat) = 2023 Then
                ldatKDOD = CDate("2023-05-01")
            End If
        End If

        ' The first checked option in this order wins. If none is checked, lFormulaID stays 0 and
        ' ldt stays the empty table created above.
        If rbZUagadjivaci.Checked = True Then
            lFormulaID = 0
            ldt = CType(Zagadjivaci(lOdDat, lDoDat, ldatKDOD, lDatKDO), DataTable)
        ElseIf rbKese.Checked = True Then
            lFormulaID = 1
            ldt = CType(Kese(lOdDat, lDoDat, ldatKDOD, lDatKDO), DataTable)
        ElseIf rbAAPrij.Checked = True Then
            lFormulaID = 2
            ' The two transfer options take the unadjusted day-before-start date. The same
            ' ldecIzvucak1 variable is later handed to their report.
            ldt = CType(AA_Prijenos(lOdDat, lDoDat, lDatKDO_m1, ldecIzvucak1), DataTable)
        ElseIf rbEEPrij.Checked = True Then
            lFormulaID = 3
            ldt = CType(EE_Prijenos(lOdDat, lDoDat, lDatKDO_m1, ldecIzvucak1), DataTable)
        ElseIf rbKantoni.Checked = True Then
            lFormulaID = 4
            ldt = CType(Kantoni(lOdDat, lDoDat, ldatKDOD, lDatKDO, cboKanton.Text), DataTable)
        ElseIf rbAARasp.Checked = True Then
            lFormulaID = 5
            ldt = CType(AARasp(lOdDat, lDoDat, ldatKDOD, lDatKDO), DataTable)
        ElseIf rbEERasp.Checked = True Then
            lFormulaID = 6
            ldt = CType(EERasp(lOdDat, lDoDat, ldatKDOD, lDatKDO), DataTable)
        ElseIf rbBAT.Checked = True Then
            lFormulaID = 7
            ldt = CType(BATRasp(lOdDat, lDoDat, ldatKDOD, lDatKDO), DataTable)
        ElseIf rbGUM.Checked = True Then
            lFormulaID = 8
            ldt = CType(GUMRasp(lOdDat, lDoDat, ldatKDOD, lDatKDO), DataTable)
        ElseIf rbULJA.Checked = True Then
            lFormulaID = 9
            ldt = CType(ULJARasp(lOdDat, lDoDat, ldatKDOD, lDatKDO), DataTable)
        ElseIf rbVOZ.Checked = True Then
            lFormulaID = 10
            ldt = CType(VOZRasp(lOdDat, lDoDat, ldatKDOD, lDatKDO), DataTable)
        ElseIf rbKantoni2.Checked = True Then
            lFormulaID = 11
            ldt = CType(Kantoni2(lOdDat, lDoDat, ldatKDOD, lDatKDO, cboKanton2.Text), DataTable)
        ElseIf rbKantoni3.Checked = True Then
            lFormulaID = 12
            ldt = CType(Kantoni3(lOdDat, lDoDat, ldatKDOD, lDatKDO, cboKanton3.Text, isAnaliticki, False), DataTable)
        ElseIf rbKantoni4.Checked = True Then
            lFormulaID = 13
            ' Options 13 and 15 build their data with identical arguments. They differ only in the
            ' last two flags given to rptx_Kantoni3.
            ldt = CType(Kantoni3(lOdDat, lDoDat, ldatKDOD, lDatKDO, cboKanton3.Text, False, True), DataTable)
        ElseIf rbObrazac7.Checked = True Then
            lFormulaID = 14
            ldt = CType(Obrazac7(lOdDat, lDoDat), DataTable)
        ElseIf rbKantoni5.Checked = True Then
            lFormulaID = 15
            ldt = CType(Kantoni3(lOdDat, lDoDat, ldatKDOD, lDatKDO, cboKanton3.Text, False, True), DataTable)
        End If
        If Not DTB Is Nothing Then
            DTB = ldt.Copy
            Exit Sub
        End If
        Try
            Dim rpt As XtraReport
            ' With no option checked, lFormulaID is still 0, so this first branch runs on the
            ' empty table.
            If lFormulaID = 0 Then 'zagadjivaci
                rpt = New rptx_Raspodjela_ZG(ldt.Copy, lOdDat, lDoDat, ldatKDOD, lDatKDO, lFormulaID)
                Dim PrintTool As New ReportPrintTool(rpt)
                PrintTool.ShowRibbonPreview()
            ElseIf lFormulaID = 1 Then 'kese
                rpt = New rptx_Raspodjela(ldt.Copy, lOdDat, lDoDat, ldatKDOD, lDatKDO, lFormulaID)
                Dim PrintTool As New ReportPrintTool(rpt)
                PrintTool.ShowRibbonPreview()
            ElseIf lFormulaID = 2 Or lFormulaID = 3 Then 'aaeeprij
                rpt = New rptx_Raspodjela_AA(ldt.Copy, lOdDat, lDoDat, ldatKDOD, lDatKDO, lFormulaID, ldecIzvucak1)
                Dim PrintTool As New ReportPrintTool(rpt)
                PrintTool.ShowRibbonPreview()
            ElseIf lFormulaID = 4 Then 'kantoni
                Dim doprpt As XtraReport
                Dim masterrpt As XtraReport
                ' Both reports are generated with CreateDocument before their pages are merged,
                ' since Pages is filled only by generation. The cover report is previewed, holding
                ' its own pages plus the main report's pages.
                doprpt = New rptx_Raspodjela_Dopis(cboKanton.Text, lOdDat, lDoDat, 1)
                doprpt.CreateDocument()
                masterrpt = New rptx_Raspodjela_Kanton(ldt.Copy, lOdDat, lDoDat, ldatKDOD, lDatKDO, lFormulaID, cboKanton.Text)
                masterrpt.CreateDocument()
                doprpt.Pages.AddRange(masterrpt.Pages)
                Dim PrintTool As New ReportPrintTool(doprpt)
                PrintTool.ShowRibbonPreview()
            ElseIf lFormulaID = 5 Or lFormulaID = 6 Then 'aaeerasp
                rpt = New rptx_Raspodjela_AAEE(ldt.Copy, lOdDat, lDoDat, ldatKDOD, lDatKDO, lFormulaID)
                Dim PrintTool As New ReportPrintTool(rpt)
                PrintTool.ShowRibbonPreview()
            ElseIf lFormulaID = 7 Or lFormulaID = 8 Or lFormulaID = 9 Or lFormulaID = 10 Then 'BAT, GUM, ULJA, VOZ
                rpt = New rptx_Raspodjela_BATGUMULJAVOZ(ldt.Copy, lOdDat, lDoDat, ldatKDOD, lDatKDO, lFormulaID)
                Dim PrintTool As New ReportPrintTool(rpt)
                PrintTool.ShowRibbonPreview()
            ElseIf lFormulaID = 11 Then 'kantoni2
                Dim doprpt As XtraReport
                Dim masterrpt As XtraReport
                ' The cover report here gets 0 as its last argument, where options 4 and 14 pass
                ' 1.
                doprpt = New rptx_Raspodjela_Dopis(cboKanton2.Text, lOdDat, lDoDat, 0)
                doprpt.CreateDocument()
                masterrpt = New rptx_Raspodjela_Kanton2(ldt.Copy, lOdDat, lDoDat, ldatKDOD, lDatKDO, lFormulaID, cboKanton2.Text)
                masterrpt.CreateDocument()
                doprpt.Pages.AddRange(masterrpt.Pages)
                Dim PrintTool As New ReportPrintTool(doprpt)
                PrintTool.ShowRibbonPreview()
            ElseIf lFormulaID = 12 Then 'kantoni3
                rpt = New rptx_Kantoni3(ldt.Copy, lOdDat, lDoDat, ldatKDOD, lDatKDO, lFormulaID, cboKanton3.Text, False, False)
                Dim PrintTool As New ReportPrintTool(rpt)
                PrintTool.ShowRibbonPreview()
            ElseIf lFormulaID = 13 Then 'kantoni4
                rpt = New rptx_Kantoni3(ldt.Copy, lOdDat, lDoDat, ldatKDOD, lDatKDO, lFormulaID, cboKanton3.Text, True, isAnaliticki)
                Dim PrintTool As New ReportPrintTool(rpt)
                PrintTool.ShowRibbonPreview()
            ElseIf lFormulaID = 14 Then 'obrazac7
                Dim doprpt As XtraReport
                Dim masterrpt As XtraReport
                ' This cover report gets an empty string where the other two merged paths pass the
                ' selection's text.
                doprpt = New rptx_Raspodjela_Dopis("", lOdDat, lDoDat, 1)
                doprpt.CreateDocument()
                masterrpt = New rptx_Raspodjela_Obrazac7(ldt.Copy, lOdDat, lDoDat, ldatKDOD, lDatKDO)
                masterrpt.CreateDocument()
                doprpt.Pages.AddRange(masterrpt.Pages)
                Dim PrintTool As New ReportPrintTool(doprpt)
                PrintTool.ShowRibbonPreview()
            ElseIf lFormulaID = 15 Then 'kantoni5 - bez 1t
                rpt = New rptx_Kantoni3(ldt.Copy, lOdDat, lDoDat, ldatKDOD, lDatKDO, lFormulaID, cboKanton3.Text, True, False)
                Dim PrintTool As New ReportPrintTool(rpt)
                PrintTool.ShowRibbonPreview()
            End If
        Catch ex As Exception
            ' Any failure while building or previewing a report is shown as a message prefixed
            ' "Print:" and does not propagate.
            MsgBox("Print:" & ex.Message)
        End Try
        ' Each report received ldt.Copy, so disposing the original here leaves the report data
        ' untouched. The early copy-back exit returns before this line.
        ldt.Dispose()
    End Sub

#Region "Zagadjivaci"
    ''' <summary>
    ''' Returns an untyped object holding a DataTable with ten rows, one per counter 1 to 10, which
    ''' Printaj casts back. PREOD to DODAT is the range for F03, and PREOD to PREDO the cumulative
    ''' range for F04 and F05.
    ''' </summary>
    Private Function Zagadjivaci(ByVal ODDAT As Date, ByVal DODAT As Date, ByVal PREOD As Date, ByVal PREDO As Date)
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim lCounter As Integer = 0
        Dim lIznos As Decimal
        lIznos = 0
        ' Column names F01 to F09 are what the receiving report binds to, so renaming or
        ' reordering them changes its output.
        dt.Columns.Add("F01", GetType(System.Int32))
        dt.Columns.Add("F02", GetType(System.String))
        dt.Columns.Add("F03", GetType(System.Decimal))
        dt.Columns.Add("F04", GetType(System.Decimal))
        dt.Columns.Add("F05", GetType(System.Decimal))
        dt.Columns.Add("F06", GetType(System.Decimal))
        dt.Columns.Add("F07", GetType(System.Decimal))
        dt.Columns.Add("F08", GetType(System.Decimal))
        dt.Columns.Add("F09", GetType(System.Decimal))
        dt.AcceptChanges()

        For lCounter = 1 To 10
            dr = dt.NewRow
            dr("F01") = lCounter
            dr("F02") = GetKanton(lCounter)
            ' The account string ends in the counter padded to two digits, so counter 7 becomes
            ' "07".
            dr("F03") = GetPromet("722551-" + lCounter.ToString().PadLeft(2, "0"c), "P", PREOD, DODAT)
            ' Counter 7 alone reads F04 from a different account prefix than the other nine rows.
            If lCounter = 7 Then
                dr("F04") = GetPrometTacno("614141-02-" + lCounter.ToString().PadLeft(2, "0"c), "D", PREOD, PREDO)
            Else
                dr("F04") = GetPrometTacno("614114-02-" + lCounter.ToString().PadLeft(2, "0"c), "D", PREOD, PREDO)
            End If
            ' A period starting in January makes PREOD..PREDO equal the period itself. The
            ' deduction is forced to zero whenever ODDAT or DODAT falls in January, so 30% of the
            ' same turnover is not taken off again.
            If DateAndTime.Month(ODDAT) = 1 OrElse DateAndTime.Month(DODAT) = 1 Then
                dr("F05") = 0D
            Else
                lIznos = GetPromet("722551-" + lCounter.ToString().PadLeft(2, "0"c), "P", PREOD, PREDO)
                ' F05 is 30 percent of the cumulative turnover passed through FMDec with 2. For
                ' example, a cumulative 500 gives 150.
                dr("F05") = FMDec((lIznos * 0.3D), 2)
            End If
            ' F06 is F03 minus F04 minus F05, worked out with late-bound Object arithmetic on the
            ' row values. For example, 1000 − 200 − 150 gives 650.
            dr("F06") = dr("F03") - dr("F04") - dr("F05")
            ' A remainder within 0.02 of zero, such as 0.015, is forced to 0 so small leftover
            ' differences do not show as amounts.
            If Math.Abs(dr("F06")) <= 0.02D Then
                dr("F06") = 0D
            End If
            ' F06 is split 70 to 30 into F07 and F08, so 650 gives 455 and 195. F09 repeats F08.
            dr("F07") = FMDec(dr("F06") * 0.7D, 2)
            dr("F08") = FMDec(dr("F06") * 0.3D, 2)
            dr("F09") = dr("F08")
            dt.Rows.Add(dr)
        Next
        ' AcceptChanges marks every row as unchanged before the table is returned to Printaj.
        dt.AcceptChanges()
        Return (dt)
    End Function

#End Region

#End Region

End Class
