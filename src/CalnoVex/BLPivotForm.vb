' Builds a two-layout pivot report on a chosen date, project and currency, and prints it. Load
' fills the project and currency lists, sets a default date and captions, then builds the BL1
' layout. Refresh rebuilds whichever layout the radio buttons pick. BL1 reads budget rows and
' fills four amounts per row through two scalar queries; BL2 gets grouped ledger sums in one
' query. Both layouts clear and rebuild PG.Fields and read the same shared inputs: txtNaDan.Text
' as the date, cboValuta's selected ID as the currency, and cboProject's index, where 0 means no
' project filter.
Imports System.Data.SqlClient
Imports CalnoVex.SinglesStuff
Imports CalnoVex.UserStuff
Imports CalnoVex.JeziciStuff
Imports DevExpress.XtraPrinting

Public Class BLPivotForm
    ''' <summary>
    ''' Set True from the constructor until the end of Load, covering the time when the lists are
    ''' filled and the first report is built.
    ''' </summary>
    Dim MyLoading As Boolean
    ''' <summary>
    ''' Order matters here. PopulatePG_BL1 reads cboValuta.SelectedItem and
    ''' cboProject.SelectedIndex, so both lists must be filled first. It also passes txtNaDan.Text
    ''' to CDate, so Defaults must run before it.
    ''' </summary>
    Private Sub BLPivotForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        MyLoading = True
        Cursor.Current = Cursors.WaitCursor
        PopulateCBOProject()
        PopulateCBOValuta()
        Defaults()
        Resursi()
        PopulatePG_BL1()
        Cursor.Current = Cursors.Default
        MyLoading = False
    End Sub
    ''' <summary>
    ''' MyLoading is raised before InitializeComponent, so it is already True while the designer
    ''' code runs.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        MyLoading = True
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        PostaviVelicinuForme()
    End Sub
    ''' <summary>
    ''' The form is sized from the primary screen's working area. For example, a 1920x1040 area
    ''' gives a 1880x940 form, which is then centred.
    ''' </summary>
    Private Sub PostaviVelicinuForme()
        Me.Width = Screen.PrimaryScreen.WorkingArea.Width - 40
        Me.Height = Screen.PrimaryScreen.WorkingArea.Height - 100
        Me.StartPosition = FormStartPosition.CenterScreen
    End Sub
    ''' <summary>
    ''' Captions come from LoadRes, except the window title and the currency label, which are fixed
    ''' strings.
    ''' </summary>
    Private Sub Resursi()

        Me.Text = "Pivot BL"
        ' With cmdExit as CancelButton, pressing Esc runs cmdExit_Click, which closes the form.
        Me.CancelButton = Me.cmdExit
        Me.cmdPrint.Text = LoadRes(44, 0)
        Me.cmdExit.Text = LoadRes(22, 0)

        Me.lblNaDan.Text = LoadRes(203, -1) & ":"
        Me.lblProject.Text = LoadRes(53, -1) & ":"
        Me.cmdRefresh.Text = LoadRes(948, -1)
        Me.lblValuta.Text = "Valuta:"
    End Sub
    ''' <summary>
    ''' The date is filled only when the box is empty, so a date the user typed is kept. Refresh and
    ''' print call this first, so an emptied box is refilled with today's short date.
    ''' </summary>
    Private Sub Defaults()
        If txtNaDan.Text = "" Then txtNaDan.Text = FormatDateTime(Now, DateFormat.ShortDate)
    End Sub
    ''' <summary>
    ''' Index 0 always holds the "%" entry. Both populate methods add a project filter only when
    ''' SelectedIndex &gt; 0, so that ID never reaches SQL. The remaining entries come from the
    ''' ProjectsFilter procedure for gUserID.
    ''' </summary>
    Private Sub PopulateCBOProject()
        Dim mItem As clsComboHolder, mCon As SqlClient.SqlCommand, mParam As SqlParameter
        cboProject.Items.Clear()
        mItem = New clsComboHolder
        mItem.ID = "%"
        mItem.Naziv = LoadRes(183, -1)
        mItem.Naziv2 = ""
        cboProject.Items.Add(mItem)

        mCon = New SqlClient.SqlCommand("ProjectsFilter", AppGetDB)
        mCon.CommandType = CommandType.StoredProcedure

        mParam = New SqlParameter("@UserID", SqlDbType.Int)
        mParam.Value = gUserID
        mCon.Parameters.Add(mParam)

        Dim Citac As SqlClient.SqlDataReader
        Citac = mCon.ExecuteReader()
        ' The command is disposed right after ExecuteReader; the reader it returned is still read
        ' below and then closed.
        mCon.Dispose()
        While Citac.Read
            mItem = New clsComboHolder
            mItem.ID = Citac("ProjectID")
            ' Both name columns go through NullToPrazno, while ProjectID is stored as read.
            mItem.Naziv = NullToPrazno(Citac("ProjectShortName"))
            mItem.Naziv2 = NullToPrazno(Citac("ProjectLongNameLoc"))

            cboProject.Items.Add(mItem)
        End While
        Citac.Close()
        ' The list always has at least the "%" entry, so after every reload the selection returns
        ' to index 0 (no filter).
        If cboProject.Items.Count > 0 Then cboProject.SelectedIndex = 0
    End Sub
    Private Sub PopulateCBOValuta()
        Cursor.Current = Cursors.WaitCursor
        Dim ItemC As clsComboHolder
        cboValuta.Items.Clear()
        Dim tabelaValuta As DataTable
        tabelaValuta = New DataTable
        tabelaValuta = GetValute()

        ItemC = New clsComboHolder
        ItemC.ID = "XXX"
        ItemC.Naziv = "<" & MojaFirma.Currency & ">"
        cboValuta.Items.Add(ItemC)
        Dim i As Int16
        For i = 0 To tabelaValuta.Rows.Count - 1
            ItemC = New clsComboHolder
            ItemC.ID = tabelaValuta.Rows(i)("ValutaID")
            ItemC.Naziv = tabelaValuta.Rows(i)("ValutaID")
            cboValuta.Items.Add(ItemC)
        Next
        tabelaValuta.Dispose()

        ' The fixed first entry makes Count at least 1, so index 0 is always selected and
        ' SelectedItem is never Nothing when the report reads it.
        If cboValuta.Items.Count > 0 Then cboValuta.SelectedIndex = 0
        Cursor.Current = Cursors.Default

    End Sub
    ''' <summary>
    ''' BL1 returns one row per tblBudgetObrJed line, with cost-unit, source and project names from
    ''' inner joins. BUDGETKM comes from dbo.VratiKurs_fn with the report date. The four 0.00
    ''' columns are placeholders that the loop below overwrites per row.
    ''' </summary>
    Private Sub PopulatePG_BL1()
        Cursor.Current = Cursors.WaitCursor
        Dim SqlTekst As String = ""
        SqlTekst = "SELECT dbo.tblBudgetObrJed.ObrJedID, dbo.tblObrJedinice.ObrJedLoc AS OBRJED, "
        SqlTekst = SqlTekst & " dbo.tblBudgetObrJed.IzvorID, dbo.tblIzvori.IzvorNazivLoc AS IZVOR,  " & vbCrLf
        SqlTekst = SqlTekst & " dbo.tblBudgetObrJed.ProjectID, "
        SqlTekst = SqlTekst & " dbo.tblProjects.ProjectShortName AS PROJECTSHORT, "
        SqlTekst = SqlTekst & " dbo.tblProjects.ProjectLongNameLoc AS PROJECT, "
        ' The budget amount is passed to VratiKurs_fn together with the report date, not a
        ' per-entry date.
        SqlTekst = SqlTekst & " dbo.VratiKurs_fn(@VALUTA, @DATUM, dbo.tblBudgetObrJed.IznosKM) AS BUDGETKM, "
        ' The 0.00 literals create numeric columns in the filled table, giving the loop below
        ' somewhere to store its values.
        SqlTekst = SqlTekst & " 0.00 AS TROSAKKM, " & vbCrLf
        SqlTekst = SqlTekst & " 0.00 AS UGOVORENOKM, " & vbCrLf
        SqlTekst = SqlTekst & " 0.00 AS OBAVEZEKM, " & vbCrLf
        SqlTekst = SqlTekst & " 0.00 AS RASPOLOZIVOKM " & vbCrLf
        SqlTekst = SqlTekst & " FROM dbo.tblBudgetObrJed INNER JOIN " & vbCrLf
        SqlTekst = SqlTekst & " dbo.tblObrJedinice ON dbo.tblBudgetObrJed.ObrJedID = dbo.tblObrJedinice.ObrJedID INNER JOIN " & vbCrLf
        SqlTekst = SqlTekst & " dbo.tblIzvori ON dbo.tblBudgetObrJed.IzvorID = dbo.tblIzvori.IzvorID INNER JOIN " & vbCrLf
        SqlTekst = SqlTekst & " dbo.tblProjects ON dbo.tblBudgetObrJed.ProjectID = dbo.tblProjects.ProjectID " & vbCrLf
        ' This clause and the @ProjectID block below use the same SelectedIndex > 0 test and must
        ' stay in step. Otherwise the query would reference a parameter that was never added, or
        ' carry one it does not use.
        If cboProject.SelectedIndex > 0 Then SqlTekst = SqlTekst & " WHERE dbo.tblBudgetObrJed.ProjectID=@ProjectID "

        Dim mCon As New SqlClient.SqlCommand(SqlTekst, AppGetDB())
        mCon.CommandType = CommandType.Text

        Dim mP As SqlClient.SqlParameter


        mP = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
        ' The box text is passed as is and converted to SmallDateTime when the command runs, so it
        ' must parse in the current culture. Defaults writes the short date format, which does.
        mP.Value = txtNaDan.Text
        mCon.Parameters.Add(mP)

        mP = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
        ' For the first currency entry this is "XXX"; for the others it is the ValutaID from
        ' GetValute.
        mP.Value = cboValuta.SelectedItem.ID
        mCon.Parameters.Add(mP)

        If cboProject.SelectedIndex > 0 Then
            mP = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            mP.Value = cboProject.SelectedItem.ID
            mCon.Parameters.Add(mP)
        End If

        Dim Tabela As DataTable = New DataTable
        Dim Adap As New SqlClient.SqlDataAdapter(mCon)
        Dim i As Int32 = 0
        Adap.Fill(Tabela)
        Adap.Dispose()
        mCon.Dispose()

        ' Each budget row makes two more database calls, so N rows cost 2N round trips. Each call
        ' is keyed by the row's cost unit, source and project plus the report date and currency.
        For i = 0 To Tabela.Rows.Count - 1
            ' The row's ProjectID is always passed, even when the "%" entry is selected, so each
            ' amount covers only that row's own project.
            Tabela.Rows(i)("TROSAKKM") = GetBL1_TrosakKM(Tabela.Rows(i)("ObrJedID"), Tabela.Rows(i)("IzvorID"), CDate(txtNaDan.Text), Tabela.Rows(i)("ProjectID"), cboValuta.SelectedItem.ID)
            Tabela.Rows(i)("UGOVORENOKM") = GetBL1_UgovorenoKM(Tabela.Rows(i)("ObrJedID"), Tabela.Rows(i)("IzvorID"), CDate(txtNaDan.Text), Tabela.Rows(i)("ProjectID"), cboValuta.SelectedItem.ID)
            ' This must come after the two assignments above, because it reads them. For example,
            ' contracted 600 and cost 250 give obligations of 350.
            Tabela.Rows(i)("OBAVEZEKM") = Tabela.Rows(i)("UGOVORENOKM") - Tabela.Rows(i)("TROSAKKM")
            ' With a budget of 1000 and contracted 600, the available amount is 400; the cost is
            ' not subtracted here.
            Tabela.Rows(i)("RASPOLOZIVOKM") = Tabela.Rows(i)("BUDGETKM") - Tabela.Rows(i)("UGOVORENOKM")
        Next
        ' AcceptChanges marks the computed values as the rows' current state, so the table carries
        ' no pending edits when it is bound.
        Tabela.AcceptChanges()

        ' Fields are rebuilt from scratch each time, so switching between BL1 and BL2 replaces the
        ' whole layout rather than adding to it.
        PG.Fields.Clear()
        Dim F As DevExpress.XtraPivotGrid.PivotGridField
        F = New DevExpress.XtraPivotGrid.PivotGridField
        ' In BL1, cost-unit names go down the rows, source names go across the columns, budget and
        ' cost are the data cells, and project plus the other three amounts sit in the filter
        ' area.
        F.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        F.AreaIndex = 0            'prioriteta 
        F.FieldName = "OBRJED"
        F.Name = "colObrJed"
        F.Caption = "Obr.Jedinica"
        PG.Fields.Add(F)
        F = New DevExpress.XtraPivotGrid.PivotGridField
        F.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        F.AreaIndex = 0            'prioriteta 
        F.FieldName = "IZVOR"
        F.Name = "colIzvor"
        F.Caption = "Izvor"
        PG.Fields.Add(F)
        F = New DevExpress.XtraPivotGrid.PivotGridField
        F.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        F.AreaIndex = 0           'prioriteta 
        F.FieldName = "BUDGETKM"
        F.Name = "colBudget"
        ' Index 0, the company-currency entry, labels amounts "KM". Any other entry uses the combo
        ' text, so choosing EUR gives "Budžet EUR".
        If Me.cboValuta.SelectedIndex = 0 Then
            F.Caption = "Budžet KM"
        Else
            F.Caption = "Budžet " & cboValuta.Text
        End If
        ' "n2" shows two decimals with group separators from the current culture, e.g. 1234.5 as
        ' 1,234.50 in en-US.
        F.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        F.CellFormat.FormatString = "n2"
        PG.Fields.Add(F)
        F = New DevExpress.XtraPivotGrid.PivotGridField
        F.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        F.AreaIndex = 1           'prioriteta 
        F.FieldName = "TROSAKKM"
        F.Name = "colTrosak"
        If Me.cboValuta.SelectedIndex = 0 Then
            F.Caption = "Trošak KM"
        Else
            F.Caption = "Trošak " & cboValuta.Text
        End If
        F.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        F.CellFormat.FormatString = "n2"
        PG.Fields.Add(F)
        F = New DevExpress.XtraPivotGrid.PivotGridField
        ' The filter-area fields are ordered by AreaIndex 0 to 3: project, then contracted,
        ' obligations and available.
        F.Area = DevExpress.XtraPivotGrid.PivotArea.FilterArea
        F.AreaIndex = 0          'prioriteta 
        F.FieldName = "PROJECTSHORT"
        F.Name = "colProject"
        F.Caption = "Projekat"
        PG.Fields.Add(F)

        F = New DevExpress.XtraPivotGrid.PivotGridField
        F.Area = DevExpress.XtraPivotGrid.PivotArea.FilterArea
        F.AreaIndex = 1           'prioriteta 
        F.FieldName = "UGOVORENOKM"
        F.Name = "colUgovoreno"
        If Me.cboValuta.SelectedIndex = 0 Then
            F.Caption = "Ugovoreno KM"
        Else
            F.Caption = "Ugovoreno " & cboValuta.Text
        End If
        F.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        F.CellFormat.FormatString = "n2"
        PG.Fields.Add(F)

        F = New DevExpress.XtraPivotGrid.PivotGridField
        F.Area = DevExpress.XtraPivotGrid.PivotArea.FilterArea
        F.AreaIndex = 2           'prioriteta 
        F.FieldName = "OBAVEZEKM"
        F.Name = "colObaveze"
        If Me.cboValuta.SelectedIndex = 0 Then
            F.Caption = "Obaveze KM"
        Else
            F.Caption = "Obaveze " & cboValuta.Text
        End If
        F.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        F.CellFormat.FormatString = "n2"
        PG.Fields.Add(F)

        F = New DevExpress.XtraPivotGrid.PivotGridField
        F.Area = DevExpress.XtraPivotGrid.PivotArea.FilterArea
        F.AreaIndex = 3           'prioriteta 
        F.FieldName = "RASPOLOZIVOKM"
        F.Name = "colRaspolozivo"
        If Me.cboValuta.SelectedIndex = 0 Then
            F.Caption = "Raspoloživo KM"
        Else
            F.Caption = "Raspoloživo " & cboValuta.Text
        End If
        F.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        F.CellFormat.FormatString = "n2"
        PG.Fields.Add(F)

        ' The new table is bound only after the field list is complete, so the fields are set up
        ' before any data is attached.
        PG.DataSource = Nothing
        PG.DataSource = Tabela
        Tabela.Dispose()
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Sums the credit side (POTRAZUJE) of ledger entries up to the report date for one cost unit,
    ''' source and project. Only nonzero credits on account types 3 or 4 with TRANS 5 or 55 are
    ''' counted. Each entry is passed to VratiKurs_fn with its own document date, unlike the budget
    ''' amount, which uses the report date.
    ''' </summary>
    Private Function GetBL1_TrosakKM(ObrJedID As Integer, IzvorID As Integer, Datum As Date, ProjectID As Integer, Valuta As String) As Object
        Dim sqlTekst As String = ""
        sqlTekst = "SELECT SUM(dbo.VratiKurs_fn(@VALUTA,dbo.tblGKMaster.DatDok,dbo.tblGkMaster.POTRAZUJE)) AS TR " & vbCrLf
        sqlTekst = sqlTekst & " FROM dbo.tblGkMaster INNER JOIN " & vbCrLf
        sqlTekst = sqlTekst & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto " & vbCrLf
        sqlTekst = sqlTekst & " WHERE (dbo.tblKonta.KontoTypeID = 3 OR dbo.tblKonta.KontoTypeID = 4) " & vbCrLf
        sqlTekst = sqlTekst & " AND (dbo.tblGkMaster.POTRAZUJE<>0)"
        sqlTekst = sqlTekst & " AND (dbo.tblGkMaster.DATDOK <= @Datum)  " & vbCrLf
        sqlTekst = sqlTekst & " AND (dbo.tblGkMaster.ObrJedID = @ObrJedID) "
        sqlTekst = sqlTekst & " AND (dbo.tblGkMaster.IzvorID = @IzvorID) " & vbCrLf
        sqlTekst = sqlTekst & " AND (dbo.tblGkMaster.TRANS=5 OR dbo.tblGkMaster.TRANS=55) "
        ' This filter and the @ProjectID parameter below must stay paired. The project filter is
        ' always added, so the total covers only this row's project for this cost unit and
        ' source.
        sqlTekst = sqlTekst & " AND (dbo.tblGkMaster.ProjectID = @ProjectID) "


        Dim mCon As New SqlClient.SqlCommand(sqlTekst, AppGetDB())
        mCon.CommandType = CommandType.Text

        Dim mP As SqlClient.SqlParameter
        mP = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Int)
        mP.Value = ObrJedID
        mCon.Parameters.Add(mP)

        mP = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
        mP.Value = IzvorID
        mCon.Parameters.Add(mP)

        mP = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
        mP.Value = Datum
        mCon.Parameters.Add(mP)

        mP = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
        mP.Value = Valuta
        mCon.Parameters.Add(mP)

        mP = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
        mP.Value = ProjectID
        mCon.Parameters.Add(mP)


        ' SUM yields NULL when no entry matches; the value goes through NullToNula and then CDec,
        ' and the Object returned holds that Decimal.
        GetBL1_TrosakKM = CDec(NullToNula(mCon.ExecuteScalar))
        mCon.Dispose()
    End Function
    Private Function GetBL1_UgovorenoKM(ObrJedID As Integer, IzvorID As Integer, Datum As Date, ProjectID As Integer, Valuta As String) As Object
        Dim sqlTekst As String = ""
        ' The inner join means contracts with no budget lines add nothing; when nothing matches,
        ' the SUM is NULL and is handled below as in the cost query.
        sqlTekst = "SELECT SUM(dbo.VratiKurs_fn(@VALUTA,@Datum,dbo.tblTenderiBudget.IznosKM)) AS UG " & vbCrLf
        sqlTekst = sqlTekst & "FROM dbo.tblTenderi INNER JOIN " & vbCrLf
        sqlTekst = sqlTekst & " dbo.tblTenderiBudget ON dbo.tblTenderi.TenderID = dbo.tblTenderiBudget.TenderID " & vbCrLf
        sqlTekst = sqlTekst & " WHERE (dbo.tblTenderi.ObrJedID = @ObrJedID) "
        sqlTekst = sqlTekst & " AND (dbo.tblTenderiBudget.IzvorID = @IzvorID) "
        sqlTekst = sqlTekst & " AND (dbo.tblTenderi.SignedOn <= @Datum)   " & vbCrLf
        sqlTekst = sqlTekst & " AND (dbo.tblTenderi.ProjectID = @ProjectID) " & vbCrLf

        Dim mCon As New SqlClient.SqlCommand(sqlTekst, AppGetDB())
        mCon.CommandType = CommandType.Text

        Dim mP As SqlClient.SqlParameter
        mP = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Int)
        mP.Value = ObrJedID
        mCon.Parameters.Add(mP)

        mP = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
        mP.Value = IzvorID
        mCon.Parameters.Add(mP)

        mP = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
        mP.Value = Datum
        mCon.Parameters.Add(mP)

        mP = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
        mP.Value = Valuta
        mCon.Parameters.Add(mP)

        mP = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
        mP.Value = ProjectID
        mCon.Parameters.Add(mP)

        GetBL1_UgovorenoKM = CDec(NullToNula(mCon.ExecuteScalar))
        mCon.Dispose()
    End Function
    ''' <summary>
    ''' BL2 does all aggregation in one query, with no per-row calls. It sums credits on account
    ''' types 3 and 4 up to the report date, grouped by activity, cost, contract code, partner, cost
    ''' unit, source and project. Unlike the cost query, it takes TRANS 5 only and has no
    ''' nonzero-credit test.
    ''' </summary>
    Private Sub PopulatePG_BL2()
        Cursor.Current = Cursors.WaitCursor
        Dim SqlTekst As String = ""
        SqlTekst = "SELECT dbo.tblAktivnostiSub.SubAktivnostNazivLOC, dbo.tblTroskovi.TrosakNazivLOC, dbo.tblTenderi.WBCode, dbo.tblPartners.PartnerName, dbo.tblObrJedinice.ObrJedLoc, dbo.tblIzvori.IzvorNazivLoc, dbo.tblProjects.ProjectShortName AS PROJECTSHORT,  " & vbCrLf
        SqlTekst = SqlTekst & " SUM(dbo.VratiKurs_fn(@VALUTA, dbo.tblGkMaster.DATDOK, dbo.tblGkMaster.POTRAZUJE)) AS POTRAZUJE " & vbCrLf
        SqlTekst = SqlTekst & " FROM dbo.tblGkMaster INNER JOIN " & vbCrLf
        SqlTekst = SqlTekst & " dbo.tblObrJedinice ON dbo.tblGkMaster.ObrJedID = dbo.tblObrJedinice.ObrJedID INNER JOIN " & vbCrLf
        SqlTekst = SqlTekst & " dbo.tblIzvori ON dbo.tblGkMaster.IzvorID = dbo.tblIzvori.IzvorID INNER JOIN " & vbCrLf
        SqlTekst = SqlTekst & " dbo.tblTroskovi ON dbo.tblGkMaster.TrosakID = dbo.tblTroskovi.TrosakID INNER JOIN " & vbCrLf
        SqlTekst = SqlTekst & " dbo.tblAktivnostiSub ON dbo.tblGkMaster.AktivnostID = dbo.tblAktivnostiSub.SubActivnostID INNER JOIN " & vbCrLf
        SqlTekst = SqlTekst & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto INNER JOIN " & vbCrLf
        ' The inner joins drop ledger entries with no matching cost unit, source, cost, activity,
        ' account or partner. The two left joins below keep entries with no contract or no
        ' project, and those entries group under a NULL WBCode or project name.
        SqlTekst = SqlTekst & " dbo.tblPartners ON dbo.tblGkMaster.PartnerID = dbo.tblPartners.PartnerID LEFT OUTER JOIN " & vbCrLf
        SqlTekst = SqlTekst & " dbo.tblTenderi ON dbo.tblGkMaster.UgovorID = dbo.tblTenderi.TenderID " & vbCrLf
        SqlTekst = SqlTekst & " LEFT OUTER JOIN dbo.tblProjects ON dbo.tblGkMaster.ProjectID = dbo.tblProjects.ProjectID " & vbCrLf
        SqlTekst = SqlTekst & " WHERE (dbo.tblKonta.KontoTypeID IN (3, 4)) AND (dbo.tblGkMaster.TRANS = 5) AND (dbo.tblGkMaster.DATDOK <= @Datum) " & vbCrLf
        ' The optional filter must be appended before GROUP BY so that it stays inside the WHERE
        ' clause. It uses the same SelectedIndex > 0 test as the parameter block below.
        If cboProject.SelectedIndex > 0 Then SqlTekst = SqlTekst & " AND dbo.tblGkMaster.ProjectID=@ProjectID "
        SqlTekst = SqlTekst & "GROUP BY dbo.tblAktivnostiSub.SubAktivnostNazivLOC, dbo.tblTroskovi.TrosakNazivLOC, dbo.tblTenderi.WBCode, dbo.tblPartners.PartnerName, dbo.tblObrJedinice.ObrJedLoc, dbo.tblIzvori.IzvorNazivLoc, dbo.tblProjects.ProjectShortName " & vbCrLf

        Dim mCon As New SqlClient.SqlCommand(SqlTekst, AppGetDB())
        mCon.CommandType = CommandType.Text

        Dim mP As SqlClient.SqlParameter


        mP = New SqlClient.SqlParameter("@Datum", SqlDbType.SmallDateTime)
        ' As in BL1, the date goes in as text and is converted to SmallDateTime when the command
        ' runs.
        mP.Value = txtNaDan.Text
        mCon.Parameters.Add(mP)

        mP = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
        mP.Value = cboValuta.SelectedItem.ID
        mCon.Parameters.Add(mP)

        If cboProject.SelectedIndex > 0 Then
            mP = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            mP.Value = cboProject.SelectedItem.ID
            mCon.Parameters.Add(mP)
        End If

        Dim Tabela As DataTable = New DataTable
        Dim Adap As New SqlClient.SqlDataAdapter(mCon)

        Adap.Fill(Tabela)
        Adap.Dispose()
        mCon.Dispose()


        ' In BL2, five row fields nest activity, cost, contract, partner and cost unit in that
        ' order, source runs across the columns, and the summed credit is the only data field.
        PG.Fields.Clear()
        Dim F As DevExpress.XtraPivotGrid.PivotGridField
        F = New DevExpress.XtraPivotGrid.PivotGridField
        F.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        F.AreaIndex = 0            'prioriteta 
        F.FieldName = "SubAktivnostNazivLOC"
        F.Name = "colSubAktivnostNazivLOC"
        F.Caption = "Aktivnost"
        PG.Fields.Add(F)
        F = New DevExpress.XtraPivotGrid.PivotGridField
        F.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        F.AreaIndex = 1            'prioriteta 
        F.FieldName = "TrosakNazivLOC"
        F.Name = "colTrosakNazivLOC"
        F.Caption = "Trošak"
        PG.Fields.Add(F)
        F = New DevExpress.XtraPivotGrid.PivotGridField
        F.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        F.AreaIndex = 2            'prioriteta 
        F.FieldName = "WBCode"
        F.Name = "colWBCode"
        F.Caption = "Ugovor"
        PG.Fields.Add(F)
        F = New DevExpress.XtraPivotGrid.PivotGridField
        F.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        F.AreaIndex = 3           'prioriteta 
        F.FieldName = "PartnerName"
        F.Name = "colPartnerName"
        F.Caption = "Izvođač"
        PG.Fields.Add(F)
        F = New DevExpress.XtraPivotGrid.PivotGridField
        F.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        F.AreaIndex = 4           'prioriteta 
        F.FieldName = "ObrJedLoc"
        F.Name = "colObrJedLoc"
        F.Caption = "Obr.Jedinica"
        PG.Fields.Add(F)

        F = New DevExpress.XtraPivotGrid.PivotGridField
        F.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        F.AreaIndex = 5           'prioriteta 
        F.FieldName = "IzvorNazivLoc"
        F.Name = "colIzvorNazivLoc"
        F.Caption = "Izvor"
        PG.Fields.Add(F)


        F = New DevExpress.XtraPivotGrid.PivotGridField
        F.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        F.AreaIndex = 0           'prioriteta 
        F.FieldName = "POTRAZUJE"
        F.Name = "colPOTRAZUJE"
        ' The caption follows the same currency rule as BL1: index 0 gives "KM", otherwise the
        ' selected currency code.
        If Me.cboValuta.SelectedIndex = 0 Then
            F.Caption = "Trošak KM"
        Else
            F.Caption = "Trošak " & cboValuta.Text
        End If
        F.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        F.CellFormat.FormatString = "n2"
        PG.Fields.Add(F)
        F = New DevExpress.XtraPivotGrid.PivotGridField
        F.Area = DevExpress.XtraPivotGrid.PivotArea.FilterArea
        F.AreaIndex = 0           'prioriteta 
        ' Projekat is reused as a filter-area field here with the same Name as in BL1.
        F.FieldName = "PROJECTSHORT"
        F.Name = "colProject"
        F.Caption = "Projekat"
        PG.Fields.Add(F)

        PG.DataSource = Nothing
        PG.DataSource = Tabela
        Tabela.Dispose()
        Cursor.Current = Cursors.Default
    End Sub
    Private Sub cmdPrint_Click(sender As System.Object, e As System.EventArgs) Handles cmdPrint.Click
        Printaj()
    End Sub
    Private Sub cmdExit_Click(sender As System.Object, e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The chosen layout is rebuilt with the current date, currency and project. If neither radio
    ''' button is checked, Defaults still runs but nothing is rebuilt.
    ''' </summary>
    Private Sub cmdRefresh_Click(sender As System.Object, e As System.EventArgs) Handles cmdRefresh.Click
        Defaults()
        If rbBL1.Checked Then
            PopulatePG_BL1()
        ElseIf rbBL2.Checked Then
            PopulatePG_BL2()
        End If
    End Sub
    ''' <summary>
    ''' Prints whatever layout is currently bound to PG. The header gets the company short name, a
    ''' title and a subtitle based on the radio buttons. The BL1 title includes the report date. If
    ''' neither button is checked, both strings stay empty.
    ''' </summary>
    Private Sub Printaj()
        Cursor.Current = Cursors.WaitCursor

        Defaults()

        Dim MojHeader As String = ""
        Dim MojPodNaziv As String = ""
        If rbBL1.Checked Then
            MojHeader = "Izvještaj po obračunskim jedinicama na dan " & FormatDateTime(CDate(txtNaDan.Text), DateFormat.ShortDate)
            MojPodNaziv = "BL - 1"
        ElseIf rbBL2.Checked Then
            MojHeader = "Drugi izvjestaj"
            MojPodNaziv = "BL - 2"
        End If
        Dim mShortNameCompany As String = SinglesStuff.MojaFirma.ShortName
        ' Column, data and filter headers are turned off for printing only; the on-screen layout
        ' keeps them.
        PG.OptionsPrint.PrintColumnHeaders = DevExpress.Utils.DefaultBoolean.False
        PG.OptionsPrint.PrintDataHeaders = DevExpress.Utils.DefaultBoolean.False
        PG.OptionsPrint.PrintFilterHeaders = DevExpress.Utils.DefaultBoolean.False


        Dim Copyright As String = My.Application.Info.Copyright
        ' This is a DevExpress page-info token that the printing system replaces with the page
        ' number and page count on each page.
        Dim PageOf As String = "[Page # of Pages #]"
        ' Concatenating Now gives the user name followed by the current date and time in the
        ' culture's default format.
        Dim User As String = UserStuff.CurrentUser.UserName & " " & Now


        Dim phf As PageHeaderFooter = TryCast(PrintableComponentLink1.PageHeaderFooter, PageHeaderFooter)

        ' Both areas are cleared before adding, so repeated prints replace the strings instead of
        ' piling them up.
        phf.Header.Content.Clear()
        phf.Footer.Content.Clear()

        ' Each array fills three header or footer slots in order, so the order of the strings sets
        ' where each one appears.
        phf.Header.Content.AddRange(New String() {mShortNameCompany, MojHeader, MojPodNaziv})
        phf.Footer.Content.AddRange(New String() {Copyright, PageOf, User})

        ' The document is created from PG's current state. It is then fitted to one page width and
        ' shown in the ribbon preview, from which the user prints.
        PrintableComponentLink1.CreateDocument()
        PrintableComponentLink1.PrintingSystem.Document.AutoFitToPagesWidth = 1
        PrintableComponentLink1.ShowRibbonPreview(DevExpress.LookAndFeel.UserLookAndFeel.Default)
        Cursor.Current = Cursors.Default
    End Sub

End Class
