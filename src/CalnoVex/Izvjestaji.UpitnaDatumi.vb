' Builds data sets for several reports from a date-range form and passes each one to OpenReport.
' DPObrasci1 runs one grouped ledger query. DPObrasci2 and DPObrasci2C first read budget totals
' per source or per cost group, then fill the remaining columns row by row with the Get_*_Real and
' Get_*_Plan lookups, each of which runs its own scalar query on the AppGetDB connection. All
' three reports read the same controls: cboProject and cboIzvor, where index 0 skips the matching
' filter, and txtOdDat and txtDoDat, whose text must parse as dates.
Imports System.Data.Sqlclient

Partial Public Class UpitnaDatumiFrom
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Sums POTRAZUJE per source name and cost name into three columns: PRET takes rows with DATDOK
    ''' before OdDat, TEK takes rows with DATDOK from OdDat to DoDat inclusive, and KUM takes every
    ''' row that passes the WHERE clause. PRET + TEK equals KUM only when no counted row has a
    ''' DATDOK after DoDat. Such a row is counted in KUM alone.
    ''' </summary>
    Private Sub DPObrasci1()
        Dim SQL As String = ""
        Dim cmdSQL As SqlCommand
        Dim da As SqlDataAdapter
        Dim prmPar As SqlParameter
        Dim tmpDataSet As DataSet = New DataSet

        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        SQL = "SELECT dbo.tblIzvori.IzvorNazivLoc AS GRUIPA, dbo.tblTroskovi.TrosakNazivLOC AS DETALJ, "
        SQL = SQL + " SUM(CASE WHEN dbo.tblGkMaster.DATDOK<@OdDat THEN dbo.tblGkMaster.POTRAZUJE ELSE 0.00 END) AS PRET,  "
        SQL = SQL + " SUM(CASE WHEN dbo.tblGkMaster.DATDOK BETWEEN @OdDat AND @DoDat THEN dbo.tblGkMaster.POTRAZUJE ELSE 0.00 END) AS TEK, "
        SQL = SQL + " SUM(dbo.tblGkMaster.POTRAZUJE) AS KUM "
        SQL = SQL + " FROM dbo.tblGkMaster INNER JOIN "
        SQL = SQL + " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto INNER JOIN "
        SQL = SQL + " dbo.tblIzvori ON dbo.tblGkMaster.IzvorID = dbo.tblIzvori.IzvorID INNER JOIN "
        SQL = SQL + " dbo.tblTroskovi ON dbo.tblGkMaster.TrosakID = dbo.tblTroskovi.TrosakID "
        ' The account type and TRANS filters apply to all three sums, so PRET, TEK and KUM are
        ' drawn from the same set of rows.
        SQL = SQL + " WHERE (dbo.tblKonta.KontoTypeID = 3 OR dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.TRANS = 5) "

        If cboProject.SelectedIndex <> 0 Then
            SQL = SQL & " AND (dbo.tblGkMaster.ProjectID = @ProjectID) "
        End If

        If cboIzvor.SelectedIndex <> 0 Then
            SQL = SQL & " AND (dbo.tblTroskovi.TrosakGrupaID = @TrosakGrupaID) "
        End If

        ' The column name returned by GetDDDN is pasted into the text rather than bound as a
        ' parameter. There is only an upper bound here, so KUM runs from the earliest entry up to
        ' DoDat.
        SQL = SQL & " AND (dbo.tblGkMaster." & GetDDDN() & " <= @DoDat) "

        SQL = SQL + " GROUP BY dbo.tblIzvori.IzvorNazivLoc, dbo.tblTroskovi.TrosakNazivLOC "
        SQL = SQL + " ORDER BY dbo.tblIzvori.IzvorNazivLoc, dbo.tblTroskovi.TrosakNazivLOC "

        ' Fill opens a closed connection itself and returns it to its earlier state, so this
        ' report does not need AppGetDB to be open already.
        cmdSQL = New SqlCommand(SQL, AppGetDB)
        cmdSQL.CommandType = CommandType.Text

        If cboProject.SelectedIndex <> 0 Then
            cmdSQL.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
        End If

        If cboIzvor.SelectedIndex <> 0 Then
            cmdSQL.Parameters.AddWithValue("@TrosakGrupaID", cboIzvor.SelectedItem.ID)
        End If

        ' The adapter keeps cmdSQL as its SelectCommand, so the date parameters added below are
        ' still sent when Fill runs.
        da = New SqlDataAdapter(cmdSQL)

        ' The text is handed to a SmallDateTime parameter and converted when the command executes.
        ' Text that cannot be read as a date makes Fill throw.
        prmPar = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        prmPar.Value = txtOdDat.Text
        cmdSQL.Parameters.Add(prmPar)

        prmPar = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        prmPar.Value = txtDoDat.Text
        cmdSQL.Parameters.Add(prmPar)
        da.Fill(tmpDataSet)
        da.Dispose()
        cmdSQL.Dispose()

        ' SelectedItem is late-bound, so the item at index 0 must also expose Naziv2.
        ' cboIzvor.Text is passed whether or not its filter was applied.
        OpenReport("DPObrasci1", tmpDataSet, cboProject.SelectedItem.Naziv2, txtOdDat.Text, txtDoDat.Text, cboIzvor.Text, "", "", "", "", "", "", "")

        tmpDataSet.Dispose()

    End Sub
    ''' <summary>
    ''' Builds one row per budget source, and per project when no project is chosen. Columns F06 to
    ''' F21 hold budget, realised and planned amounts divided by 1000, in pairs. When VRSTA is "B",
    ''' the text columns F02 to F04 are shifted before the report opens.
    ''' </summary>
    Private Sub DPObrasci2(ByVal VRSTA As String)
        Dim SQL As String = ""
        Dim cmdSQL As SqlCommand
        Dim da As SqlDataAdapter
        Dim tmpDataSet As DataSet = New DataSet
        Dim Counter As Integer = 0

        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' The constant columns only create F01 to F21 in the filled table, so the loop can
        ' overwrite them. F06 to F09 all start as the same quarter sum over every budget year.
        SQL = "SELECT 0 AS F01, dbo.tblIzvori.IzvorNazivLoc AS F02, N'-' AS F03, N'-' AS F04, N'EUR' AS F05,  "
        SQL = SQL & " SUM(dbo.tblBudget.Q1 + dbo.tblBudget.Q2 + dbo.tblBudget.Q3 + dbo.tblBudget.Q4) AS F06,  "
        SQL = SQL & " SUM(dbo.tblBudget.Q1 + dbo.tblBudget.Q2 + dbo.tblBudget.Q3 + dbo.tblBudget.Q4) AS F07,  "
        SQL = SQL & " SUM(dbo.tblBudget.Q1 + dbo.tblBudget.Q2 + dbo.tblBudget.Q3 + dbo.tblBudget.Q4) AS F08,  "
        SQL = SQL & " SUM(dbo.tblBudget.Q1 + dbo.tblBudget.Q2 + dbo.tblBudget.Q3 + dbo.tblBudget.Q4) AS F09, 0.00 AS F10, 0.00 AS F11, 0.00 AS F12, 0.00 AS F13,  "
        SQL = SQL & " 0.00 AS F14, 0.00 AS F15, 0.00 AS F16, 0.00 AS F17, 0.00 AS F18, 0.00 AS F19, 0.00 AS F20, 0.00 AS F21, dbo.tblIzvori.IzvorID,  "
        SQL = SQL & " dbo.tblBudget.ProjectID "
        SQL = SQL & " FROM dbo.tblBudget INNER JOIN "
        ' tblBudget.Konto holds a source ID here, the same match that Get_Izvori_Plan uses.
        SQL = SQL & " dbo.tblIzvori ON dbo.tblBudget.Konto = dbo.tblIzvori.IzvorID "
        SQL = SQL & " GROUP BY dbo.tblIzvori.IzvorNazivLoc, dbo.tblIzvori.IzvorID, dbo.tblBudget.ProjectID "

        If cboProject.SelectedIndex <> 0 Then
            ' HAVING filters on a grouped column, so it drops whole groups. Without it, one source
            ' yields one row for each project that has budget rows.
            SQL = SQL & " HAVING dbo.tblBudget.ProjectID = @ProjectID "
        End If

        cmdSQL = New SqlCommand(SQL, AppGetDB)
        cmdSQL.CommandType = CommandType.Text

        If cboProject.SelectedIndex <> 0 Then
            cmdSQL.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
        End If

        da = New SqlDataAdapter(cmdSQL)

        da.Fill(tmpDataSet)
        da.Dispose()
        cmdSQL.Dispose()

        ' There is no ORDER BY, so F01 numbers the rows 1..n in the order the server returned
        ' them.
        For Counter = 0 To (tmpDataSet.Tables(0).Rows.Count - 1)
            tmpDataSet.Tables(0).Rows(Counter)("F01") = Counter + 1
            ' F04 is derived from the F03 just written, not from the source name, so these two
            ' lines must stay in this order.
            tmpDataSet.Tables(0).Rows(Counter)("F03") = Get_NacinFinansiranja(tmpDataSet.Tables(0).Rows(Counter)("F02"))
            tmpDataSet.Tables(0).Rows(Counter)("F04") = Get_KrajnjiDuznik(tmpDataSet.Tables(0).Rows(Counter)("F03"))

            ' F06 and F08 are divided by 1000 and then by 1.95583, while F07 and F09 are divided
            ' by 1000 only. For a sum of 1,955,830, F07 is 1955.83 and F06 is 1000.
            tmpDataSet.Tables(0).Rows(Counter)("F06") = (tmpDataSet.Tables(0).Rows(Counter)("F06") / 1000) / 1.95583
            tmpDataSet.Tables(0).Rows(Counter)("F07") = tmpDataSet.Tables(0).Rows(Counter)("F07") / 1000
            tmpDataSet.Tables(0).Rows(Counter)("F08") = (tmpDataSet.Tables(0).Rows(Counter)("F08") / 1000) / 1.95583
            tmpDataSet.Tables(0).Rows(Counter)("F09") = tmpDataSet.Tables(0).Rows(Counter)("F09") / 1000

            ' Realised amounts are cumulative up to the day before OdDat. For an OdDat on the 1st
            ' of a month, that is everything through the last day of the previous month.
            tmpDataSet.Tables(0).Rows(Counter)("F11") = Get_Izvori_Real(tmpDataSet.Tables(0).Rows(Counter)("IzvorID"), tmpDataSet.Tables(0).Rows(Counter)("ProjectID"), DateAdd(DateInterval.Day, -1, CDate(txtOdDat.Text))) / 1000
            ' Each even column is the odd column after it divided by 1.95583, so the odd column
            ' must be assigned first.
            tmpDataSet.Tables(0).Rows(Counter)("F10") = tmpDataSet.Tables(0).Rows(Counter)("F11") / 1.95583

            ' The plan year is the year of DoDat. The realised amount in F15 runs cumulatively
            ' through DoDat itself.
            tmpDataSet.Tables(0).Rows(Counter)("F13") = Get_Izvori_Plan(tmpDataSet.Tables(0).Rows(Counter)("IzvorID"), tmpDataSet.Tables(0).Rows(Counter)("ProjectID"), Year(CDate(txtDoDat.Text))) / 1000
            tmpDataSet.Tables(0).Rows(Counter)("F12") = tmpDataSet.Tables(0).Rows(Counter)("F13") / 1.95583

            tmpDataSet.Tables(0).Rows(Counter)("F15") = Get_Izvori_Real(tmpDataSet.Tables(0).Rows(Counter)("IzvorID"), tmpDataSet.Tables(0).Rows(Counter)("ProjectID"), CDate(txtDoDat.Text)) / 1000
            tmpDataSet.Tables(0).Rows(Counter)("F14") = tmpDataSet.Tables(0).Rows(Counter)("F15") / 1.95583

            ' F17, F19 and F21 take the plans for the three years after the DoDat year: if DoDat
            ' falls in year Y, they read Y+1, Y+2 and Y+3.
            tmpDataSet.Tables(0).Rows(Counter)("F17") = Get_Izvori_Plan(tmpDataSet.Tables(0).Rows(Counter)("IzvorID"), tmpDataSet.Tables(0).Rows(Counter)("ProjectID"), Year(CDate(txtDoDat.Text)) + 1) / 1000
            tmpDataSet.Tables(0).Rows(Counter)("F16") = tmpDataSet.Tables(0).Rows(Counter)("F17") / 1.95583

            tmpDataSet.Tables(0).Rows(Counter)("F19") = Get_Izvori_Plan(tmpDataSet.Tables(0).Rows(Counter)("IzvorID"), tmpDataSet.Tables(0).Rows(Counter)("ProjectID"), Year(CDate(txtDoDat.Text)) + 2) / 1000
            tmpDataSet.Tables(0).Rows(Counter)("F18") = tmpDataSet.Tables(0).Rows(Counter)("F19") / 1.95583

            tmpDataSet.Tables(0).Rows(Counter)("F21") = Get_Izvori_Plan(tmpDataSet.Tables(0).Rows(Counter)("IzvorID"), tmpDataSet.Tables(0).Rows(Counter)("ProjectID"), Year(CDate(txtDoDat.Text)) + 3) / 1000
            tmpDataSet.Tables(0).Rows(Counter)("F20") = tmpDataSet.Tables(0).Rows(Counter)("F21") / 1.95583

            ' Each column is shifted one place right: F04 takes the financing type and F03 takes
            ' the source name. Every assignment reads its value before that value is overwritten,
            ' so the order F04, F03, F02 must be kept.
            If VRSTA = "B" Then
                tmpDataSet.Tables(0).Rows(Counter)("F04") = tmpDataSet.Tables(0).Rows(Counter)("F03")
                tmpDataSet.Tables(0).Rows(Counter)("F03") = tmpDataSet.Tables(0).Rows(Counter)("F02")

                ' Lokalizacija 3 gives "RS", and any other value gives "FBIH".
                If SinglesStuff.MojaFirma.Lokalizacija = 3 Then
                    tmpDataSet.Tables(0).Rows(Counter)("F02") = "RS"
                Else
                    tmpDataSet.Tables(0).Rows(Counter)("F02") = "FBIH"
                End If
            End If
        Next

        ' VRSTA is passed to OpenReport along with the data, so the report receives the same
        ' variant that shaped the rows.
        OpenReport("DPObrasci2", tmpDataSet, cboProject.SelectedItem.Naziv2, txtOdDat.Text, txtDoDat.Text, cboIzvor.Text, VRSTA, "", "", "", "", "", "")

        tmpDataSet.Dispose()

    End Sub
    ''' <summary>
    ''' Same column layout and arithmetic as DPObrasci2, but grouped by cost group from
    ''' tblBudgetKategorije, filled through the Kategorije lookups and without a "B" variant.
    ''' </summary>
    Private Sub DPObrasci2C()
        Dim SQL As String = ""
        Dim cmdSQL As SqlCommand
        Dim da As SqlDataAdapter
        Dim tmpDataSet As DataSet = New DataSet
        Dim Counter As Integer = 0

        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        SQL = "SELECT 0 AS F01, dbo.tblTroskoviGrupe.TrosakGrupaLoc AS F02, N'-' AS F03, N'-' AS F04, N'EUR' AS F05, "
        SQL = SQL & " SUM(dbo.tblBudgetKategorije.Q1 + dbo.tblBudgetKategorije.Q2 + dbo.tblBudgetKategorije.Q3 + dbo.tblBudgetKategorije.Q4) AS F06,  "
        SQL = SQL & " SUM(dbo.tblBudgetKategorije.Q1 + dbo.tblBudgetKategorije.Q2 + dbo.tblBudgetKategorije.Q3 + dbo.tblBudgetKategorije.Q4) AS F07,  "
        SQL = SQL & " SUM(dbo.tblBudgetKategorije.Q1 + dbo.tblBudgetKategorije.Q2 + dbo.tblBudgetKategorije.Q3 + dbo.tblBudgetKategorije.Q4) AS F08,  "
        SQL = SQL & " SUM(dbo.tblBudgetKategorije.Q1 + dbo.tblBudgetKategorije.Q2 + dbo.tblBudgetKategorije.Q3 + dbo.tblBudgetKategorije.Q4) AS F09, 0.00 AS F10, 0.00 AS F11, 0.00 AS F12, 0.00 AS F13,  "
        SQL = SQL & " 0.00 AS F14, 0.00 AS F15, 0.00 AS F16, 0.00 AS F17, 0.00 AS F18, 0.00 AS F19, 0.00 AS F20, 0.00 AS F21, dbo.tblBudgetKategorije.KategorijaID,  "
        SQL = SQL & " dbo.tblBudgetKategorije.ProjectID "
        SQL = SQL & " FROM dbo.tblBudgetKategorije INNER JOIN "
        ' KategorijaID in the budget table is matched to TrosakGrupaID, the same key that
        ' Get_Kategorije_Real filters tblTroskovi on.
        SQL = SQL & " dbo.tblTroskoviGrupe ON dbo.tblBudgetKategorije.KategorijaID = dbo.tblTroskoviGrupe.TrosakGrupaID "
        SQL = SQL & " GROUP BY dbo.tblTroskoviGrupe.TrosakGrupaLoc,dbo.tblBudgetKategorije.KategorijaID, dbo.tblBudgetKategorije.ProjectID "

        If cboProject.SelectedIndex <> 0 Then
            SQL = SQL & " HAVING dbo.tblBudgetKategorije.ProjectID = @ProjectID "
        End If

        cmdSQL = New SqlCommand(SQL, AppGetDB)
        cmdSQL.CommandType = CommandType.Text

        If cboProject.SelectedIndex <> 0 Then
            cmdSQL.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
        End If

        da = New SqlDataAdapter(cmdSQL)

        da.Fill(tmpDataSet)
        da.Dispose()
        cmdSQL.Dispose()

        For Counter = 0 To (tmpDataSet.Tables(0).Rows.Count - 1)
            tmpDataSet.Tables(0).Rows(Counter)("F01") = Counter + 1
            ' Cost groups get no financing type, so F03 and F04 stay "-" for every row.
            tmpDataSet.Tables(0).Rows(Counter)("F03") = "-"
            tmpDataSet.Tables(0).Rows(Counter)("F04") = "-"

            tmpDataSet.Tables(0).Rows(Counter)("F06") = (tmpDataSet.Tables(0).Rows(Counter)("F06") / 1000) / 1.95583
            tmpDataSet.Tables(0).Rows(Counter)("F07") = tmpDataSet.Tables(0).Rows(Counter)("F07") / 1000
            tmpDataSet.Tables(0).Rows(Counter)("F08") = (tmpDataSet.Tables(0).Rows(Counter)("F08") / 1000) / 1.95583
            tmpDataSet.Tables(0).Rows(Counter)("F09") = tmpDataSet.Tables(0).Rows(Counter)("F09") / 1000

            ' Realised amounts are cumulative to the day before OdDat and are taken from all
            ' sources in the group.
            tmpDataSet.Tables(0).Rows(Counter)("F11") = Get_Kategorije_Real(tmpDataSet.Tables(0).Rows(Counter)("KategorijaID"), tmpDataSet.Tables(0).Rows(Counter)("ProjectID"), DateAdd(DateInterval.Day, -1, CDate(txtOdDat.Text))) / 1000
            tmpDataSet.Tables(0).Rows(Counter)("F10") = tmpDataSet.Tables(0).Rows(Counter)("F11") / 1.95583

            tmpDataSet.Tables(0).Rows(Counter)("F13") = Get_Kategorije_Plan(tmpDataSet.Tables(0).Rows(Counter)("KategorijaID"), tmpDataSet.Tables(0).Rows(Counter)("ProjectID"), Year(CDate(txtDoDat.Text))) / 1000
            tmpDataSet.Tables(0).Rows(Counter)("F12") = tmpDataSet.Tables(0).Rows(Counter)("F13") / 1.95583

            tmpDataSet.Tables(0).Rows(Counter)("F15") = Get_Kategorije_Real(tmpDataSet.Tables(0).Rows(Counter)("KategorijaID"), tmpDataSet.Tables(0).Rows(Counter)("ProjectID"), CDate(txtDoDat.Text)) / 1000
            tmpDataSet.Tables(0).Rows(Counter)("F14") = tmpDataSet.Tables(0).Rows(Counter)("F15") / 1.95583

            tmpDataSet.Tables(0).Rows(Counter)("F17") = Get_Kategorije_Plan(tmpDataSet.Tables(0).Rows(Counter)("KategorijaID"), tmpDataSet.Tables(0).Rows(Counter)("ProjectID"), Year(CDate(txtDoDat.Text)) + 1) / 1000
            tmpDataSet.Tables(0).Rows(Counter)("F16") = tmpDataSet.Tables(0).Rows(Counter)("F17") / 1.95583

            tmpDataSet.Tables(0).Rows(Counter)("F19") = Get_Kategorije_Plan(tmpDataSet.Tables(0).Rows(Counter)("KategorijaID"), tmpDataSet.Tables(0).Rows(Counter)("ProjectID"), Year(CDate(txtDoDat.Text)) + 2) / 1000
            tmpDataSet.Tables(0).Rows(Counter)("F18") = tmpDataSet.Tables(0).Rows(Counter)("F19") / 1.95583

            tmpDataSet.Tables(0).Rows(Counter)("F21") = Get_Kategorije_Plan(tmpDataSet.Tables(0).Rows(Counter)("KategorijaID"), tmpDataSet.Tables(0).Rows(Counter)("ProjectID"), Year(CDate(txtDoDat.Text)) + 3) / 1000
            tmpDataSet.Tables(0).Rows(Counter)("F20") = tmpDataSet.Tables(0).Rows(Counter)("F21") / 1.95583
        Next

        ' cboIzvor.Text is passed even though this query never reads cboIzvor.
        OpenReport("DPObrasci2C", tmpDataSet, cboProject.SelectedItem.Naziv2, txtOdDat.Text, txtDoDat.Text, cboIzvor.Text, "", "", "", "", "", "", "")

        tmpDataSet.Dispose()

    End Sub
    ''' <summary>
    ''' Maps a source name to a financing type by ordinary, case-sensitive substring tests. The
    ''' first test that matches wins, and a name that matches none of them gives "Kredit".
    ''' </summary>
    Private Function Get_NacinFinansiranja(ByVal Ulaz As String) As String
        Dim ReturnValue As String = ""

        ReturnValue = "Kredit"

        ' The order of the tests decides mixed names: "Grant Vlada" gives "Sufinansiranje" because
        ' "Vlada" is tested before "Grant".
        If Ulaz.Contains("Vlada") Then
            ReturnValue = "Sufinansiranje"
        ElseIf Ulaz.Contains("Kamat") Then
            ReturnValue = "Kamate"
        ElseIf Ulaz.Contains("Općina") Then
            ReturnValue = "Sufinansiranje"
        ElseIf Ulaz.Contains("Opština") Then
            ReturnValue = "Sufinansiranje"
        ElseIf Ulaz.Contains("Korisnici") Then
            ReturnValue = "Sufinansiranje"
        ElseIf Ulaz.Contains("Grant") Then
            ReturnValue = "Grant"
        ElseIf Ulaz.Contains("Ministarstvo") Then
            ReturnValue = "Sufinansiranje"
        End If

        Return ReturnValue

    End Function
    ''' <summary>
    ''' Receives the output of Get_NacinFinansiranja, so "Država" comes back only when that output
    ''' contained "Kredit". Every other value gives "-".
    ''' </summary>
    Private Function Get_KrajnjiDuznik(ByVal Ulaz As String) As String
        Dim ReturnValue As String = ""

        ReturnValue = "-"

        If Ulaz.Contains("Kredit") Then
            ReturnValue = "Država"
        End If

        Return ReturnValue

    End Function
    ''' <summary>
    ''' Returns the cumulative POTRAZUJE for one source and project up to Datum, with no lower date
    ''' bound. It uses the same account-type filter and the GetDDDN column as DPObrasci1.
    ''' </summary>
    Private Function Get_Izvori_Real(ByVal IzvorID As Integer, ByVal ProjectID As Integer, ByVal Datum As Date) As Double
        Dim ReturnValue As Double
        Dim SQL As String = ""
        Dim cmdSQL As SqlCommand

        SQL = "SELECT SUM(dbo.tblGkMaster.POTRAZUJE) AS IZNOS "
        SQL = SQL & " FROM dbo.tblGkMaster INNER JOIN "
        SQL = SQL & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        ' TRANS 55 is accepted here as well as 5, whereas DPObrasci1 counts TRANS 5 only.
        SQL = SQL & " WHERE (dbo.tblGkMaster.IzvorID = @IzvorID) AND (dbo.tblGkMaster.ProjectID = @ProjectID) AND (dbo.tblGkMaster.TRANS = 5 OR "
        SQL = SQL & " dbo.tblGkMaster.TRANS = 55) AND (dbo.tblKonta.KontoTypeID = 3 OR "
        SQL = SQL & " dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster." & GetDDDN() & " <= @Datum) "

        cmdSQL = New SqlCommand(SQL, AppGetDB)
        cmdSQL.CommandType = CommandType.Text

        Dim prmPar As SqlParameter = New SqlParameter("@IzvorID", SqlDbType.Int)
        prmPar.Value = IzvorID
        cmdSQL.Parameters.Add(prmPar)

        prmPar = New SqlParameter("@ProjectID", SqlDbType.Int)
        prmPar.Value = ProjectID
        cmdSQL.Parameters.Add(prmPar)

        prmPar = New SqlParameter("@Datum", SqlDbType.SmallDateTime)
        prmPar.Value = Datum
        cmdSQL.Parameters.Add(prmPar)

        ' Unlike Fill, ExecuteScalar does not open the connection itself, so AppGetDB must hand
        ' back a connection that is already open. The scalar goes through NullToNula before it is
        ' stored as a Double.
        ReturnValue = NullToNula(cmdSQL.ExecuteScalar)

        cmdSQL.Dispose()

        Return ReturnValue

    End Function
    ''' <summary>
    ''' Sums one year of quarters for a source and project. Konto is compared with the source ID,
    ''' matching the join in DPObrasci2.
    ''' </summary>
    Private Function Get_Izvori_Plan(ByVal IzvorID As Integer, ByVal ProjectID As Integer, ByVal Godina As Integer) As Double
        Dim ReturnValue As Double
        Dim SQL As String = ""
        Dim cmdSQL As SqlCommand

        ' All matching rows of the project are summed. When no row matches, the sum is NULL. A
        ' row with any NULL quarter is left out of the sum.
        SQL = "SELECT SUM(Q1 + Q2 + Q3 + Q4) AS IZNOS "
        SQL = SQL & "FROM dbo.tblBudget "
        SQL = SQL & "WHERE (Konto = @IzvorID) AND (ProjectID = @ProjectID) AND (Godina = @Godina) "

        cmdSQL = New SqlCommand(SQL, AppGetDB)
        cmdSQL.CommandType = CommandType.Text

        Dim prmPar As SqlParameter = New SqlParameter("@IzvorID", SqlDbType.Int)
        prmPar.Value = IzvorID
        cmdSQL.Parameters.Add(prmPar)

        prmPar = New SqlParameter("@ProjectID", SqlDbType.Int)
        prmPar.Value = ProjectID
        cmdSQL.Parameters.Add(prmPar)

        prmPar = New SqlParameter("@Godina", SqlDbType.Int)
        prmPar.Value = Godina
        cmdSQL.Parameters.Add(prmPar)

        ReturnValue = NullToNula(cmdSQL.ExecuteScalar)
        cmdSQL.Dispose()

        Return ReturnValue

    End Function
    ''' <summary>
    ''' Filters by cost group through the join to tblTroskovi. There is no source filter, so every
    ''' source of the project within the group is summed.
    ''' </summary>
    Private Function Get_Kategorije_Real(ByVal KategorijaID As Integer, ByVal ProjectID As Integer, ByVal Datum As Date) As Double
        Dim ReturnValue As Double
        Dim SQL As String = ""
        Dim cmdSQL As SqlCommand

        SQL = "SELECT SUM(dbo.tblGkMaster.POTRAZUJE) AS IZNOS "
        SQL = SQL & " FROM dbo.tblGkMaster INNER JOIN "
        SQL = SQL & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto INNER JOIN "
        SQL = SQL & " dbo.tblTroskovi ON dbo.tblGkMaster.TrosakID = dbo.tblTroskovi.TrosakID "
        SQL = SQL & " WHERE (dbo.tblGkMaster.ProjectID = @ProjectID) AND (dbo.tblGkMaster.TRANS = 5 OR "
        SQL = SQL & " dbo.tblGkMaster.TRANS = 55) AND (dbo.tblKonta.KontoTypeID = 3 OR "
        SQL = SQL & " dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster." & GetDDDN() & " <= @Datum) AND (dbo.tblTroskovi.TrosakGrupaID = @KategorijaID) "

        cmdSQL = New SqlCommand(SQL, AppGetDB)
        cmdSQL.CommandType = CommandType.Text

        Dim prmPar As SqlParameter = New SqlParameter("@KategorijaID", SqlDbType.Int)
        prmPar.Value = KategorijaID
        cmdSQL.Parameters.Add(prmPar)

        prmPar = New SqlParameter("@ProjectID", SqlDbType.Int)
        prmPar.Value = ProjectID
        cmdSQL.Parameters.Add(prmPar)

        prmPar = New SqlParameter("@Datum", SqlDbType.SmallDateTime)
        prmPar.Value = Datum
        cmdSQL.Parameters.Add(prmPar)

        ReturnValue = NullToNula(cmdSQL.ExecuteScalar)

        cmdSQL.Dispose()

        Return ReturnValue

    End Function
    ''' <summary>
    ''' Reads one year of quarters for a cost group and project, as Get_Izvori_Plan does for a
    ''' source.
    ''' </summary>
    Private Function Get_Kategorije_Plan(ByVal KategorijaID As Integer, ByVal ProjectID As Integer, ByVal Godina As Integer) As Double
        Dim ReturnValue As Double
        Dim SQL As String = ""
        Dim cmdSQL As SqlCommand

        ' As with the source plan, all matching rows of the project are summed.
        SQL = "SELECT SUM(Q1 + Q2 + Q3 + Q4) AS IZNOS "
        SQL = SQL & "FROM dbo.tblBudgetKategorije  "
        SQL = SQL & "WHERE (KategorijaID = @KategorijaID) AND (ProjectID = @ProjectID) AND (Godina = @Godina) "

        cmdSQL = New SqlCommand(SQL, AppGetDB)
        cmdSQL.CommandType = CommandType.Text

        Dim prmPar As SqlParameter = New SqlParameter("@KategorijaID", SqlDbType.Int)
        prmPar.Value = KategorijaID
        cmdSQL.Parameters.Add(prmPar)

        prmPar = New SqlParameter("@ProjectID", SqlDbType.Int)
        prmPar.Value = ProjectID
        cmdSQL.Parameters.Add(prmPar)

        prmPar = New SqlParameter("@Godina", SqlDbType.Int)
        prmPar.Value = Godina
        cmdSQL.Parameters.Add(prmPar)

        ReturnValue = NullToNula(cmdSQL.ExecuteScalar)
        cmdSQL.Dispose()

        Return ReturnValue

    End Function

End Class
