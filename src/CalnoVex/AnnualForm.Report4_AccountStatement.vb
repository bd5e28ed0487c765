' Builds an annual account statement for the account selected in LVKonta and the project in
' cboProject, covering the first day of the end date's year through the date in txtDoDat. A stored
' procedure supplies the dataset shape. A series of scalar SUM queries over dbo.tblGkMaster, each
' passed through dbo.VratiKurs_fn, then fills named columns of one row: an opening balance, three
' DUGUJE sums and three POTRAZUJE sums split by TRANS value, and a closing balance. The F columns
' are always computed with the currency fixed to EUR; when cboValuta has an index above 0, the
' same set is repeated into D columns with the chosen currency. Group totals are added in code
' after their parts are stored, and the finished dataset goes to OpenReport.
Imports CalnoVex.modDatabase
Imports CalnoVex.modPomocneFunkcije
Imports CalnoVex.modReports

Partial Public Class AnnualForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads every input from form controls instead of parameters. LVKonta must have a selected
    ''' item, cboProject and cboValuta must have selected items exposing the members used below, and
    ''' txtDoDat must hold text that CDate can parse; otherwise the first access throws and no
    ''' report opens.
    ''' </summary>
    Private Sub Report4_AccountStatement()
        Dim sSQL As String = ""
        Dim cmd As SqlClient.SqlCommand
        Dim par As SqlClient.SqlParameter

        ' Filled by the procedure below; all results are written into its first table, which must
        ' already contain a row and columns named F1 through F5 and D1 through D5 with their A/B/C
        ' parts, or the assignments throw.
        Dim dsReport As New DataSet
        ' The wait cursor covers the run of synchronous queries that follow, all executed on the
        ' UI thread.
        Cursor.Current = Cursors.WaitCursor

        'dat. poslovne godine od-do
        Dim izRow As Integer

        ' Set to EUR for the F columns and reassigned only inside the D block, so the F values
        ' never depend on the cboValuta choice.
        Dim sValuta As String
        ' The period start is the first of January of the year taken from the end date, so for an
        ' end date in year Y every period query runs from 01-01-Y to the end date. txtDoDat is
        ' parsed by CDate under the current culture, so its text must follow that culture's date
        ' order.
        Dim dDatumOd As Date = CDate("01-01-" & CStr(Year(CDate(txtDoDat.Text))))

        'Sintetika / konto
        sSQL = "AccountStatement_1E_Dummy"

        ' The procedure is called only for its result shape; this method never reads the values it
        ' returns, it only overwrites columns of the first row.
        cmd = New SqlClient.SqlCommand(sSQL, AppGetDB)
        cmd.CommandType = CommandType.StoredProcedure

        Dim da As New SqlClient.SqlDataAdapter(cmd)
        ' Fill adds one DataTable per result set returned by the procedure; every later write goes
        ' to Tables(0), the first of them.
        da.Fill(dsReport)
        da.Dispose()

        Dim sProject As String = ""
        ' naziv2 and ID are reached through late binding on the selected item object, so these
        ' lines depend on the item's run-time type exposing those members.
        sProject = "Project: " & cboProject.Text & " - " & cboProject.SelectedItem.naziv2


        Dim sAtributi As String = ""
        ' The fourth column of the selected account row is passed unchanged to the report as
        ' sAtributi; the third column is passed further down, and the item text itself is the
        ' value bound to @Konto in every query.
        sAtributi = LVKonta.SelectedItems(0).SubItems(3).Text
        sValuta = "EUR"

        '---============================================================
        sSQL = "SELECT SUM(dbo.VratiKurs_fn(@Valuta, DATDOK, DUGUJE - POTRAZUJE)) AS IZNOS "
        sSQL = sSQL & "FROM dbo.tblGkMaster "
        ' F1 takes every row of the account and project dated strictly before the period start,
        ' converting DUGUJE minus POTRAZUJE per row at that row's DATDOK. The strict "<" keeps
        ' rows dated on the start day out of F1 so they fall into the period queries instead.
        sSQL = sSQL & "WHERE (KONTO = @Konto) AND (DATDOK < @OdDat) "
        sSQL = sSQL & " AND (ProjectID = @ProjectID) "

        ' Every query runs on the connection returned by AppGetDB, and ExecuteScalar needs that
        ' connection to be open.
        cmd = New SqlClient.SqlCommand(sSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        ' Each query builds a fresh command with its own parameter objects, because a SqlParameter
        ' already held by one command's collection cannot be added to another.
        par = New SqlClient.SqlParameter("@Konto", SqlDbType.NVarChar, 16)
        par.Value = LVKonta.SelectedItems(0).Text
        cmd.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        par.Value = dDatumOd
        cmd.Parameters.Add(par)
        ' The parameter is declared NVarChar with size 4, so the currency code sent to
        ' VratiKurs_fn is cut to four characters at most.
        par = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
        par.Value = sValuta
        cmd.Parameters.Add(par)
        ' AddWithValue infers the SQL type from the run-time type of the late-bound ID, unlike the
        ' explicitly typed parameters above.
        cmd.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)

        ' izRow is never assigned, so it keeps the Integer default of 0 and every value in this
        ' method goes into the first row. SUM over no matching rows yields NULL, and the scalar is
        ' passed through NullToNula before it is stored.
        dsReport.Tables(0).Rows(izRow)("F1") = NullToNula(cmd.ExecuteScalar)
        cmd.Dispose()

        sSQL = "SELECT     SUM(dbo.VratiKurs_fn(@Valuta, DATDOK, DUGUJE)) AS IZNOS "
        sSQL = sSQL & "FROM         dbo.tblGkMaster "
        ' F2A sums only DUGUJE for rows with TRANS = 1. BETWEEN includes both ends, so entries
        ' dated on the period start or on the end date are counted; if DATDOK carries a time of
        ' day, entries later than midnight on the end date fall outside, since the parsed end date
        ' has no time.
        sSQL = sSQL & "WHERE     (KONTO = @Konto) AND (DATDOK BETWEEN @OdDat AND @DoDat) AND (TRANS = 1) "
        sSQL = sSQL & " AND (ProjectID = @ProjectID) "

        cmd = New SqlClient.SqlCommand(sSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        par = New SqlClient.SqlParameter("@Konto", SqlDbType.NVarChar, 16)
        par.Value = LVKonta.SelectedItems(0).Text
        cmd.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        par.Value = dDatumOd
        cmd.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        par.Value = CDate(txtDoDat.Text)
        cmd.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
        par.Value = sValuta
        cmd.Parameters.Add(par)
        cmd.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)


        dsReport.Tables(0).Rows(izRow)("F2A") = NullToNula(cmd.ExecuteScalar)
        cmd.Dispose()

        '--------------------------------
        sSQL = "SELECT     SUM(dbo.VratiKurs_fn(@Valuta, DATDOK, DUGUJE)) AS IZNOS "
        sSQL = sSQL & "FROM         dbo.tblGkMaster "
        ' Same query as F2A with TRANS = 3, stored in F2B.
        sSQL = sSQL & "WHERE     (KONTO = @Konto) AND (DATDOK BETWEEN @OdDat AND @DoDat) AND (TRANS = 3) "
        sSQL = sSQL & " AND (ProjectID = @ProjectID) "

        cmd = New SqlClient.SqlCommand(sSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        par = New SqlClient.SqlParameter("@Konto", SqlDbType.NVarChar, 16)
        par.Value = LVKonta.SelectedItems(0).Text
        cmd.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        par.Value = dDatumOd
        cmd.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        par.Value = CDate(txtDoDat.Text)
        cmd.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
        par.Value = sValuta
        cmd.Parameters.Add(par)
        cmd.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)


        dsReport.Tables(0).Rows(izRow)("F2B") = NullToNula(cmd.ExecuteScalar)
        cmd.Dispose()
        ''--------------------------------
        sSQL = "SELECT     SUM(dbo.VratiKurs_fn(@Valuta, DATDOK, DUGUJE)) AS IZNOS "
        sSQL = sSQL & "FROM         dbo.tblGkMaster "
        ' Same query again with TRANS = 11, stored in F2C; these three blocks define the DUGUJE
        ' groups.
        sSQL = sSQL & "WHERE     (KONTO = @Konto) AND (DATDOK BETWEEN @OdDat AND @DoDat) AND (TRANS = 11) "
        sSQL = sSQL & " AND (ProjectID = @ProjectID) "

        cmd = New SqlClient.SqlCommand(sSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        par = New SqlClient.SqlParameter("@Konto", SqlDbType.NVarChar, 16)
        par.Value = LVKonta.SelectedItems(0).Text
        cmd.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        par.Value = dDatumOd
        cmd.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        par.Value = CDate(txtDoDat.Text)
        cmd.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
        par.Value = sValuta
        cmd.Parameters.Add(par)
        cmd.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)

        dsReport.Tables(0).Rows(izRow)("F2C") = NullToNula(cmd.ExecuteScalar)
        cmd.Dispose()

        ' F2 is the sum of the three DUGUJE parts, and F3 adds the opening balance: F1 = 100, F2A
        ' = 20, F2B = 5 and F2C = 0 give F2 = 25 and F3 = 125. The + works late-bound on the
        ' Object values of the row, so the cells must hold numbers for the result to be
        ' arithmetic.
        dsReport.Tables(0).Rows(izRow)("F2") = dsReport.Tables(0).Rows(izRow)("F2A") + dsReport.Tables(0).Rows(izRow)("F2B") + dsReport.Tables(0).Rows(izRow)("F2C")
        dsReport.Tables(0).Rows(izRow)("F3") = dsReport.Tables(0).Rows(izRow)("F1") + dsReport.Tables(0).Rows(izRow)("F2")
        ''---------------------------------------------------------------------------------

        sSQL = "SELECT     SUM(dbo.VratiKurs_fn(@Valuta, DATDOK, POTRAZUJE)) AS IZNOS "
        sSQL = sSQL & "FROM         dbo.tblGkMaster "
        ' The POTRAZUJE side mirrors the three DUGUJE queries: F4A, F4B and F4C sum only POTRAZUJE
        ' for TRANS 5, 7 and 55 within the period.
        sSQL = sSQL & "WHERE     (KONTO = @Konto) AND (DATDOK BETWEEN @OdDat AND @DoDat) AND (TRANS = 5) "
        sSQL = sSQL & " AND (ProjectID = @ProjectID) "

        cmd = New SqlClient.SqlCommand(sSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        par = New SqlClient.SqlParameter("@Konto", SqlDbType.NVarChar, 16)
        par.Value = LVKonta.SelectedItems(0).Text
        cmd.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        par.Value = dDatumOd
        cmd.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        par.Value = CDate(txtDoDat.Text)
        cmd.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
        par.Value = sValuta
        cmd.Parameters.Add(par)
        cmd.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)

        dsReport.Tables(0).Rows(izRow)("F4A") = NullToNula(cmd.ExecuteScalar)
        cmd.Dispose()
        ''----------------------------------------------------------
        sSQL = "SELECT     SUM(dbo.VratiKurs_fn(@Valuta, DATDOK, POTRAZUJE)) AS IZNOS "
        sSQL = sSQL & "FROM         dbo.tblGkMaster "
        sSQL = sSQL & "WHERE     (KONTO = @Konto) AND (DATDOK BETWEEN @OdDat AND @DoDat) AND (TRANS = 7) "
        sSQL = sSQL & " AND (ProjectID = @ProjectID) "

        cmd = New SqlClient.SqlCommand(sSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        par = New SqlClient.SqlParameter("@Konto", SqlDbType.NVarChar, 16)
        par.Value = LVKonta.SelectedItems(0).Text
        cmd.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        par.Value = dDatumOd
        cmd.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        par.Value = CDate(txtDoDat.Text)
        cmd.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
        par.Value = sValuta
        cmd.Parameters.Add(par)
        cmd.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)

        dsReport.Tables(0).Rows(izRow)("F4B") = NullToNula(cmd.ExecuteScalar)
        cmd.Dispose()
        ''-------------------------------------------------------------------
        sSQL = "SELECT     SUM(dbo.VratiKurs_fn(@Valuta, DATDOK, POTRAZUJE)) AS IZNOS "
        sSQL = sSQL & "FROM         dbo.tblGkMaster "
        sSQL = sSQL & "WHERE     (KONTO = @Konto) AND (DATDOK BETWEEN @OdDat AND @DoDat) AND (TRANS = 55) "
        sSQL = sSQL & " AND (ProjectID = @ProjectID) "

        cmd = New SqlClient.SqlCommand(sSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        par = New SqlClient.SqlParameter("@Konto", SqlDbType.NVarChar, 16)
        par.Value = LVKonta.SelectedItems(0).Text
        cmd.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        par.Value = dDatumOd
        cmd.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        par.Value = CDate(txtDoDat.Text)
        cmd.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
        par.Value = sValuta
        cmd.Parameters.Add(par)
        cmd.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)


        ' After this, F4 is set to F4A + F4B + F4C, for example 10 + 0 + 3 = 13.
        dsReport.Tables(0).Rows(izRow)("F4C") = NullToNula(cmd.ExecuteScalar)
        cmd.Dispose()

        ''------------------------------------------------
        dsReport.Tables(0).Rows(izRow)("F4") = dsReport.Tables(0).Rows(izRow)("F4A") + dsReport.Tables(0).Rows(izRow)("F4B") + dsReport.Tables(0).Rows(izRow)("F4C")

        '--------------------------------------------------
        sSQL = "SELECT SUM(dbo.VratiKurs_fn(@Valuta, DATDOK, DUGUJE - POTRAZUJE)) AS IZNOS "
        sSQL = sSQL & "FROM dbo.tblGkMaster "
        ' F5 is queried directly instead of being computed as F3 minus F4. It takes every row up
        ' to and including the end date with no TRANS filter. With F3 = 125 and F4 = 13, F3 - F4
        ' gives 112, and F5 differs from 112 by any DUGUJE or POTRAZUJE amounts that the
        ' TRANS-and-column combinations above do not catch, such as DUGUJE on TRANS 5 or rows with
        ' other TRANS values.
        sSQL = sSQL & "WHERE (KONTO = @Konto) AND (DATDOK <= @DoDat) "
        sSQL = sSQL & " AND (ProjectID = @ProjectID) "

        cmd = New SqlClient.SqlCommand(sSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        par = New SqlClient.SqlParameter("@Konto", SqlDbType.NVarChar, 16)
        par.Value = LVKonta.SelectedItems(0).Text
        cmd.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        par.Value = CDate(txtDoDat.Text)
        cmd.Parameters.Add(par)
        par = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
        par.Value = sValuta
        cmd.Parameters.Add(par)
        cmd.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)

        dsReport.Tables(0).Rows(izRow)("F5") = NullToNula(cmd.ExecuteScalar)
        cmd.Dispose()

        ''---------------------- DOMACA VALUTA
        If cboValuta.SelectedIndex > 0 Then
            ' Index 0 leaves the D columns as the procedure filled them. Index 1 uses the fixed
            ' code "XXX", and any higher index uses the ID of the selected item; the chosen code
            ' replaces sValuta for every query in this block.
            If cboValuta.SelectedIndex = 1 Then
                sValuta = "XXX"
            Else
                sValuta = cboValuta.SelectedItem.ID
            End If

            ' Unlike F1, D1 converts DUGUJE and POTRAZUJE separately and subtracts the converted
            ' amounts; this equals converting the difference when VratiKurs_fn scales amounts
            ' linearly.
            sSQL = "SELECT SUM(dbo.VratiKurs_fn(@Valuta, DATDOK, DUGUJE) - dbo.VratiKurs_fn(@Valuta, DATDOK,POTRAZUJE)) AS IZNOS "
            sSQL = sSQL & "FROM dbo.tblGkMaster "
            sSQL = sSQL & "WHERE (KONTO = @Konto) AND (DATDOK < @OdDat) "
            sSQL = sSQL & " AND (ProjectID = @ProjectID) "

            cmd = New SqlClient.SqlCommand(sSQL, AppGetDB)
            cmd.CommandType = CommandType.Text
            par = New SqlClient.SqlParameter("@Konto", SqlDbType.NVarChar, 16)
            par.Value = LVKonta.SelectedItems(0).Text
            cmd.Parameters.Add(par)
            par = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            par.Value = dDatumOd
            cmd.Parameters.Add(par)
            par = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
            par.Value = sValuta
            cmd.Parameters.Add(par)
            cmd.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)

            ' The D block reuses dDatumOd, the same date bounds and the same TRANS groups as the F
            ' block, so each D column is the counterpart of the F column with the same suffix in
            ' the chosen currency.
            dsReport.Tables(0).Rows(izRow)("D1") = NullToNula(cmd.ExecuteScalar)
            cmd.Dispose()
            ''''-----------------------------------------------------------------
            sSQL = "SELECT     SUM(dbo.VratiKurs_fn(@Valuta, DATDOK, DUGUJE)) AS IZNOS "
            sSQL = sSQL & "FROM         dbo.tblGkMaster "
            sSQL = sSQL & "WHERE     (KONTO = @Konto) AND (DATDOK BETWEEN @OdDat AND @DoDat) AND (TRANS = 1) "
            sSQL = sSQL & " AND (ProjectID = @ProjectID) "

            cmd = New SqlClient.SqlCommand(sSQL, AppGetDB)
            cmd.CommandType = CommandType.Text
            par = New SqlClient.SqlParameter("@Konto", SqlDbType.NVarChar, 16)
            par.Value = LVKonta.SelectedItems(0).Text
            cmd.Parameters.Add(par)
            par = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            par.Value = dDatumOd
            cmd.Parameters.Add(par)
            par = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
            par.Value = CDate(txtDoDat.Text)
            cmd.Parameters.Add(par)
            par = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
            par.Value = sValuta
            cmd.Parameters.Add(par)
            cmd.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)


            dsReport.Tables(0).Rows(izRow)("D2A") = NullToNula(cmd.ExecuteScalar)
            cmd.Dispose()

            '--------------------------------
            sSQL = "SELECT     SUM(dbo.VratiKurs_fn(@Valuta, DATDOK, DUGUJE)) AS IZNOS "
            sSQL = sSQL & "FROM         dbo.tblGkMaster "
            sSQL = sSQL & "WHERE     (KONTO = @Konto) AND (DATDOK BETWEEN @OdDat AND @DoDat) AND (TRANS = 3) "
            sSQL = sSQL & " AND (ProjectID = @ProjectID) "

            cmd = New SqlClient.SqlCommand(sSQL, AppGetDB)
            cmd.CommandType = CommandType.Text
            par = New SqlClient.SqlParameter("@Konto", SqlDbType.NVarChar, 16)
            par.Value = LVKonta.SelectedItems(0).Text
            cmd.Parameters.Add(par)
            par = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            par.Value = dDatumOd
            cmd.Parameters.Add(par)
            par = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
            par.Value = CDate(txtDoDat.Text)
            cmd.Parameters.Add(par)
            par = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
            par.Value = sValuta
            cmd.Parameters.Add(par)
            cmd.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)

            dsReport.Tables(0).Rows(izRow)("D2B") = NullToNula(cmd.ExecuteScalar)
            cmd.Dispose()
            ''--------------------------------
            sSQL = "SELECT     SUM(dbo.VratiKurs_fn(@Valuta, DATDOK, DUGUJE)) AS IZNOS "
            sSQL = sSQL & "FROM         dbo.tblGkMaster "
            sSQL = sSQL & "WHERE     (KONTO = @Konto) AND (DATDOK BETWEEN @OdDat AND @DoDat) AND (TRANS = 11) "
            sSQL = sSQL & " AND (ProjectID = @ProjectID) "

            cmd = New SqlClient.SqlCommand(sSQL, AppGetDB)
            cmd.CommandType = CommandType.Text
            par = New SqlClient.SqlParameter("@Konto", SqlDbType.NVarChar, 16)
            par.Value = LVKonta.SelectedItems(0).Text
            cmd.Parameters.Add(par)
            par = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            par.Value = dDatumOd
            cmd.Parameters.Add(par)
            par = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
            par.Value = CDate(txtDoDat.Text)
            cmd.Parameters.Add(par)
            par = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
            par.Value = sValuta
            cmd.Parameters.Add(par)
            cmd.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)

            dsReport.Tables(0).Rows(izRow)("D2C") = NullToNula(cmd.ExecuteScalar)
            cmd.Dispose()

            ' D2 and D3 are derived exactly like F2 and F3, so D3 is D1 plus the three DUGUJE
            ' parts in the chosen currency.
            dsReport.Tables(0).Rows(izRow)("D2") = dsReport.Tables(0).Rows(izRow)("D2A") + dsReport.Tables(0).Rows(izRow)("D2B") + dsReport.Tables(0).Rows(izRow)("D2C")
            dsReport.Tables(0).Rows(izRow)("D3") = dsReport.Tables(0).Rows(izRow)("D1") + dsReport.Tables(0).Rows(izRow)("D2")
            ''---------------------------------------------------------------------------------

            sSQL = "SELECT     SUM(dbo.VratiKurs_fn(@Valuta, DATDOK, POTRAZUJE)) AS IZNOS "
            sSQL = sSQL & "FROM         dbo.tblGkMaster "
            sSQL = sSQL & "WHERE     (KONTO = @Konto) AND (DATDOK BETWEEN @OdDat AND @DoDat) AND (TRANS = 5) "
            sSQL = sSQL & " AND (ProjectID = @ProjectID) "

            cmd = New SqlClient.SqlCommand(sSQL, AppGetDB)
            cmd.CommandType = CommandType.Text
            par = New SqlClient.SqlParameter("@Konto", SqlDbType.NVarChar, 16)
            par.Value = LVKonta.SelectedItems(0).Text
            cmd.Parameters.Add(par)
            par = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            par.Value = dDatumOd
            cmd.Parameters.Add(par)
            par = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
            par.Value = CDate(txtDoDat.Text)
            cmd.Parameters.Add(par)
            par = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
            par.Value = sValuta
            cmd.Parameters.Add(par)
            cmd.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)

            dsReport.Tables(0).Rows(izRow)("D4A") = NullToNula(cmd.ExecuteScalar)
            cmd.Dispose()
            ''----------------------------------------------------------
            sSQL = "SELECT     SUM(dbo.VratiKurs_fn(@Valuta, DATDOK, POTRAZUJE)) AS IZNOS "
            sSQL = sSQL & "FROM         dbo.tblGkMaster "
            sSQL = sSQL & "WHERE     (KONTO = @Konto) AND (DATDOK BETWEEN @OdDat AND @DoDat) AND (TRANS = 7) "
            sSQL = sSQL & " AND (ProjectID = @ProjectID) "

            cmd = New SqlClient.SqlCommand(sSQL, AppGetDB)
            cmd.CommandType = CommandType.Text
            par = New SqlClient.SqlParameter("@Konto", SqlDbType.NVarChar, 16)
            par.Value = LVKonta.SelectedItems(0).Text
            cmd.Parameters.Add(par)
            par = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            par.Value = dDatumOd
            cmd.Parameters.Add(par)
            par = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
            par.Value = CDate(txtDoDat.Text)
            cmd.Parameters.Add(par)
            par = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
            par.Value = sValuta
            cmd.Parameters.Add(par)
            cmd.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)

            dsReport.Tables(0).Rows(izRow)("D4B") = NullToNula(cmd.ExecuteScalar)
            cmd.Dispose()
            ''-------------------------------------------------------------------
            sSQL = "SELECT     SUM(dbo.VratiKurs_fn(@Valuta, DATDOK, POTRAZUJE)) AS IZNOS "
            sSQL = sSQL & "FROM         dbo.tblGkMaster "
            sSQL = sSQL & "WHERE     (KONTO = @Konto) AND (DATDOK BETWEEN @OdDat AND @DoDat) AND (TRANS = 55) "
            sSQL = sSQL & " AND (ProjectID = @ProjectID) "

            cmd = New SqlClient.SqlCommand(sSQL, AppGetDB)
            cmd.CommandType = CommandType.Text
            par = New SqlClient.SqlParameter("@Konto", SqlDbType.NVarChar, 16)
            par.Value = LVKonta.SelectedItems(0).Text
            cmd.Parameters.Add(par)
            par = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            par.Value = dDatumOd
            cmd.Parameters.Add(par)
            par = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
            par.Value = CDate(txtDoDat.Text)
            cmd.Parameters.Add(par)
            par = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
            par.Value = sValuta
            cmd.Parameters.Add(par)
            cmd.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)

            ' Once stored, D4 is set to the sum of D4A, D4B and D4C, matching the F4 derivation.
            dsReport.Tables(0).Rows(izRow)("D4C") = NullToNula(cmd.ExecuteScalar)
            cmd.Dispose()

            ''------------------------------------------------
            dsReport.Tables(0).Rows(izRow)("D4") = dsReport.Tables(0).Rows(izRow)("D4A") + dsReport.Tables(0).Rows(izRow)("D4B") + dsReport.Tables(0).Rows(izRow)("D4C")
            ''-----------------------------------------------------------------------------
            '--------------------------------------------------
            sSQL = "SELECT SUM(dbo.VratiKurs_fn(@Valuta, DATDOK, DUGUJE - POTRAZUJE)) AS IZNOS "
            sSQL = sSQL & "FROM dbo.tblGkMaster "
            ' D5, like F5, converts DUGUJE minus POTRAZUJE per row up to the end date with no
            ' TRANS filter, so it is not derived from D3 and D4.
            sSQL = sSQL & "WHERE (KONTO = @Konto) AND (DATDOK <= @DoDat) "
            sSQL = sSQL & " AND (ProjectID = @ProjectID) "

            cmd = New SqlClient.SqlCommand(sSQL, AppGetDB)
            cmd.CommandType = CommandType.Text
            par = New SqlClient.SqlParameter("@Konto", SqlDbType.NVarChar, 16)
            par.Value = LVKonta.SelectedItems(0).Text
            cmd.Parameters.Add(par)
            par = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
            par.Value = CDate(txtDoDat.Text)
            cmd.Parameters.Add(par)
            par = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
            par.Value = sValuta
            cmd.Parameters.Add(par)
            cmd.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)

            dsReport.Tables(0).Rows(izRow)("D5") = NullToNula(cmd.ExecuteScalar)
            cmd.Dispose()
        End If

        ' The report gets the dataset plus header values: the fixed EUR label, the account text
        ' and its third column, the period start formatted with GeneralDate, the end date text as
        ' typed, the project line, the attributes, the cboValuta ID and three empty strings. It
        ' runs after the If block, so with index 0 the D columns keep the procedure's values.
        OpenReport("AccountStatement_1E_Annual", dsReport, "EUR", LVKonta.SelectedItems(0).Text, LVKonta.SelectedItems(0).SubItems(2).Text, _
                    FormatDateTime(dDatumOd, DateFormat.GeneralDate), txtDoDat.Text, _
                    sProject, _
                    sAtributi, CStr(cboValuta.SelectedItem.ID), "", "", "")
        ' The dataset is disposed only after OpenReport returns, since the report reads its data
        ' from it.
        dsReport.Dispose()

    End Sub


End Class
