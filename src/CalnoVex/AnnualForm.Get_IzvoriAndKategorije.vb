' Computes amounts for the annual report form: ledger totals per funding source or expense
' category, and budget totals from the budget tables, all converted into the currency chosen in
' cboValuta. Every function reads the project from cboProject and the end date from txtDoDat. Each
' builds a SUM query over dbo.tblGkMaster or a budget table and runs it as a scalar on the
' connection from AppGetDB. Vrsta chooses the ledger period: from the start of the end date's year
' up to the end date, or everything up to the end date, optionally moved back a year. Budget sums
' cover every year up to the end date's year, with each quarter converted at that year's
' quarter-end rate. Get_KategorijeIzvorBudget chains four of these queries to split a category
' budget by one source's share of the whole project budget.
Partial Public Class AnnualForm
    Inherits System.Windows.Forms.Form

#Region " Get_ Functions "

    ' --------------------------------------------------------------
    ' Function: Get_Izvori
    ' Purpose: Vraca iznos za odredjeni izvor
    ' --------------------------------------------------------------
    Private Function Get_Izvori(ByVal Vrsta As Integer, ByVal IzvorID As Integer, Optional ByVal InitialDeposit As Boolean = False) As Double

        'tblGkMaster: TRANS
        '1 - Priliv  tblGkMaster:POTRAZUJE
        '2 - Odliv   tblGkMaster:DUGUJE
        '3 - Placena sreds.krajem 
        '4 - Placena sreds.pocetkom
        '5 - Rashod tblGkMaste:DUGUJE

        Dim Sql As String = ""
        Dim sqlCmd As SqlClient.SqlCommand
        Dim sqlParam As SqlClient.SqlParameter
        ' First day of the year taken from txtDoDat, built as year-01-01 text and converted
        ' implicitly to DateTime; txtDoDat must hold a date CDate can parse, or this line throws
        ' before any query runs.
        Dim OdDat As DateTime = Year(CDate(txtDoDat.Text)).ToString & "-01-01"
        Dim DoDat As DateTime = CDate(txtDoDat.Text)
        Dim Iznos As Double
        Dim VA As String

        ' Index 0 maps to a fixed currency code; any other entry passes its ID, and that code
        ' becomes @VA for the conversion function.
        If cboValuta.SelectedIndex = 0 Then 'ako je u dinarima
            VA = "XXX"
        Else
            VA = cboValuta.SelectedItem.ID
        End If

        ' Each DUGUJE amount is divided by what VratiKursStvarno_fn returns for @VA and that
        ' posting's own DATDOK, so every posting is converted at its own date rather than at one
        ' rate for the whole period.
        Sql = "SELECT SUM(dbo.tblGkMaster.DUGUJE/dbo.VratiKursStvarno_fn(@VA, dbo.tblGkMaster.DATDOK)) AS IZNOS "
        Sql = Sql & " FROM dbo.tblGkMaster INNER JOIN "
        Sql = Sql & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "

        ' Only TRANS 1 postings on KontoTypeID 3 accounts of the selected project and this source
        ' are summed; IzvorID is an Integer and goes into the text as digits.
        Sql = Sql & " WHERE (dbo.tblKonta.KontoTypeID = 3) AND (dbo.tblGkMaster.TRANS = 1) AND (dbo.tblGkMaster.ProjectID = @ProjectID) AND (dbo.tblGkMaster.IzvorID = " & IzvorID & ") AND  "

        ' With InitialDeposit set, the sum is limited to postings whose OPISENG contains the
        ' phrase Initial Deposit.
        If InitialDeposit Then
            Sql = Sql & " (CHARINDEX('Initial Deposit',dbo.tblGkMaster.OPISENG)>0) AND "
        End If

        ' Vrsta 2 covers the current year from OdDat through DoDat; Vrsta 3 and 4 are cumulative
        ' up to DoDat. The WHERE text so far ends in AND, so the query is only complete for Vrsta
        ' 2, 3 or 4.
        If Vrsta = 2 Then
            Sql = Sql & " (dbo.tblGkMaster.DATDOK BETWEEN @OdDat AND @DoDat) "
        ElseIf Vrsta = 3 Or Vrsta = 4 Then
            Sql = Sql & " (dbo.tblGkMaster.DATDOK <= @DoDat) "
        End If

        sqlCmd = New SqlClient.SqlCommand(Sql, AppGetDB)
        sqlCmd.CommandType = CommandType.Text
        sqlCmd.Parameters.AddWithValue("@VA", VA)
        sqlCmd.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
        ' @OdDat is bound only for Vrsta 2, the one branch whose clause refers to it.
        If Vrsta = 2 Then
            sqlParam = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            sqlParam.Value = OdDat
            sqlCmd.Parameters.Add(sqlParam)
        End If

        ' Vrsta 4 moves the cutoff back one year, so a cutoff in year Y becomes the same day in
        ' year Y-1 and the cumulative sum stops there.
        If Vrsta = 4 Then
            DoDat = DateAdd(DateInterval.Year, -1, DoDat)
        End If

        ' @DoDat is bound for every Vrsta, after the Vrsta 4 shift, because each period clause
        ' uses it.
        sqlParam = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        sqlParam.Value = DoDat
        sqlCmd.Parameters.Add(sqlParam)

        ' SUM yields NULL when no posting matches; the scalar goes through NullToNula before it is
        ' returned as a Double.
        Iznos = NullToNula(sqlCmd.ExecuteScalar())
        sqlCmd.Dispose()

        Return Iznos

    End Function

    ' --------------------------------------------------------------
    ' Function: Get_IzvoriBudget
    ' Purpose: Vraca iznos izvora iz budgeta
    ' --------------------------------------------------------------
    Private Function Get_IzvoriBudget(ByVal IzvorID As Integer) As Double

        Dim Rez As Double = 0

        Dim Sql As String = ""

        Dim sqlCmd As SqlClient.SqlCommand
        Dim sqlParam As SqlClient.SqlParameter
        Dim VA As String

        If cboValuta.SelectedIndex = 0 Then 'ako je u dinarima
            VA = "XXX"
        Else
            VA = cboValuta.SelectedItem.ID
        End If

        ' Each budget row holds four quarterly amounts. Each quarter is divided by the conversion
        ' value at its quarter-end in the report year, the four are added, and the result is
        ' summed over all matching rows.
        Sql = "SELECT  SUM(Q1/dbo.VratiKursStvarno_fn(@VA, @Datum1) "
        Sql = Sql & "    + Q2/dbo.VratiKursStvarno_fn(@VA, @Datum2) "
        Sql = Sql & "    + Q3/dbo.VratiKursStvarno_fn(@VA, @Datum3) "
        Sql = Sql & "    + Q4/dbo.VratiKursStvarno_fn(@VA, @Datum4)) AS IZNOS "

        Sql = Sql & "FROM dbo.tblBudget "
        ' Rows are matched by Konto against IzvorID. Godina <= @Godina includes every earlier
        ' year, and those years are also converted at the report year's quarter-end rates.
        Sql = Sql & "WHERE (ProjectID = @ProjectID) AND (Konto = " & IzvorID & ") AND (Godina <= @Godina) "

        sqlCmd = New SqlClient.SqlCommand(Sql, AppGetDB)
        sqlCmd.CommandType = CommandType.Text
        sqlCmd.Parameters.AddWithValue("@VA", VA)
        sqlCmd.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
        sqlParam = New SqlClient.SqlParameter("@Godina", SqlDbType.Int)
        sqlParam.Value = Year(CDate(txtDoDat.Text))
        sqlCmd.Parameters.Add(sqlParam)

        ' The quarter-end dates are built as day-month-year text and converted to SmallDateTime
        ' when the command runs, so they depend on that conversion reading the day first.
        sqlParam = New SqlClient.SqlParameter("@Datum1", SqlDbType.SmallDateTime)
        sqlParam.Value = "31-03-" & Year(CDate(txtDoDat.Text))
        sqlCmd.Parameters.Add(sqlParam)

        sqlParam = New SqlClient.SqlParameter("@Datum2", SqlDbType.SmallDateTime)
        sqlParam.Value = "30-06-" & Year(CDate(txtDoDat.Text))
        sqlCmd.Parameters.Add(sqlParam)

        sqlParam = New SqlClient.SqlParameter("@Datum3", SqlDbType.SmallDateTime)
        sqlParam.Value = "30-09-" & Year(CDate(txtDoDat.Text))
        sqlCmd.Parameters.Add(sqlParam)

        sqlParam = New SqlClient.SqlParameter("@Datum4", SqlDbType.SmallDateTime)
        sqlParam.Value = "31-12-" & Year(CDate(txtDoDat.Text))
        sqlCmd.Parameters.Add(sqlParam)
        Rez = NullToNula(sqlCmd.ExecuteScalar())
        sqlCmd.Dispose()
        Return Rez
    End Function




    ' --------------------------------------------------------------
    ' Function: Get_Kategorije
    ' Purpose: Vraca iznos za odredjenu kategoriju
    ' --------------------------------------------------------------
    Private Function Get_Kategorije(ByVal Vrsta As Integer, ByVal KatID As Integer, Optional ByVal IzvorID As Integer = -1, Optional ByVal NizIzvora As String = "") As Double

        'tblGkMaster: TRANS
        '1 - Priliv  tblGkMaster:POTRAZUJE
        '2 - Odliv   tblGkMaster:DUGUJE
        '3 - Placena sreds.krajem 
        '4 - Placena sreds.pocetkom
        '5 - Rashod tblGkMaste:DUGUJE

        Dim Sql As String = ""
        Dim sqlCmd As SqlClient.SqlCommand
        Dim sqlParam As SqlClient.SqlParameter
        ' Same period bounds as Get_Izvori, the start of txtDoDat's year and txtDoDat itself; here
        ' the year start is written day-first.
        Dim OdDat As DateTime = "01-01-" & Year(CDate(txtDoDat.Text))
        Dim DoDat As DateTime = CDate(txtDoDat.Text)
        Dim Iznos As Double
        Dim VA As String
        ' Starts empty so the parameter loop further down adds nothing when no source list is
        ' given.
        Dim Izvori() As String = New String() {}

        If cboValuta.SelectedIndex = 0 Then 'ako je u dinarima
            VA = "XXX"
        Else
            VA = cboValuta.SelectedItem.ID
        End If

        ' Sums POTRAZUJE, converted per posting date as in Get_Izvori. The extra join to
        ' tblTroskovi gives each posting's TrosakID a group, and that group is matched against
        ' KatID.
        Sql = "SELECT SUM(dbo.tblGkMaster.POTRAZUJE / dbo.VratiKursStvarno_fn(@VA, dbo.tblGkMaster.DATDOK)) AS IZNOS "
        Sql = Sql & " FROM dbo.tblGkMaster INNER JOIN "
        Sql = Sql & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto INNER JOIN "
        Sql = Sql & " dbo.tblTroskovi ON dbo.tblGkMaster.TrosakID = dbo.tblTroskovi.TrosakID "

        ' Postings with TRANS 5 and TRANS 55 are both included.
        Sql = Sql & " WHERE (dbo.tblKonta.KontoTypeID = 3) AND (dbo.tblGkMaster.TRANS = 5 OR dbo.tblGkMaster.TRANS = 55) AND (dbo.tblGkMaster.ProjectID = @ProjectID) AND (dbo.tblTroskovi.TrosakGrupaID = " & KatID & ") AND "

        ' IzvorID -1 means no single-source filter. Any other value narrows the sum to that
        ' source, and it can be combined with NizIzvora.
        If IzvorID <> -1 Then
            Sql = Sql & " dbo.tblGkMaster.IzvorID=" & IzvorID & " AND "
        End If

        ' The period choice matches Get_Izvori, and so does the rule that Vrsta must be 2, 3 or 4
        ' to close the trailing AND.
        If Vrsta = 2 Then
            Sql = Sql & " (dbo.tblGkMaster.DATDOK BETWEEN @OdDat AND @DoDat) "
        ElseIf Vrsta = 3 Or Vrsta = 4 Then
            Sql = Sql & " (dbo.tblGkMaster.DATDOK <= @DoDat) "
        End If

        ' A comma-separated source list becomes an IN clause with one named parameter per entry.
        ' For the list 3, 7 the text reads IN (@Izvor0,@Izvor1), and the loop below binds the
        ' trimmed strings 3 and 7. The clause starts with AND, so it has to follow the period
        ' condition.
        If NizIzvora <> "" Then
            Izvori = NizIzvora.Split(","c)
            Dim Imena As New List(Of String)
            For n As Integer = 0 To Izvori.Length - 1
                Imena.Add("@Izvor" & n)
            Next
            Sql = Sql & " AND dbo.tblGkMaster.IzvorID IN (" & String.Join(",", Imena) & ") "
        End If

        sqlCmd = New SqlClient.SqlCommand(Sql, AppGetDB)
        sqlCmd.CommandType = CommandType.Text
        sqlCmd.Parameters.AddWithValue("@VA", VA)
        sqlCmd.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
        ' The names bound here must match the @Izvor indexes generated above; both loops run over
        ' the same array length.
        For n As Integer = 0 To Izvori.Length - 1
            sqlCmd.Parameters.AddWithValue("@Izvor" & n, Izvori(n).Trim())
        Next
        If Vrsta = 2 Then
            sqlParam = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            sqlParam.Value = OdDat
            sqlCmd.Parameters.Add(sqlParam)
        End If

        ' Same one-year shift for Vrsta 4 as in Get_Izvori.
        If Vrsta = 4 Then
            DoDat = DateAdd(DateInterval.Year, -1, DoDat)
        End If
        sqlParam = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        sqlParam.Value = DoDat
        sqlCmd.Parameters.Add(sqlParam)

        Iznos = NullToNula(sqlCmd.ExecuteScalar())
        sqlCmd.Dispose()

        Return Iznos

    End Function

    ' --------------------------------------------------------------
    ' Function: Get_KategorijeBudget
    ' Purpose: Vraca iznos kategorije iz budgeta
    ' --------------------------------------------------------------
    Private Function Get_KategorijeBudget(ByVal KatID As Integer, Optional ByVal NizIzvora As String = "") As Double

        Dim Rez As Double = 0

        Dim Sql As String = ""

        Dim sqlCmd As SqlClient.SqlCommand
        Dim sqlParam As SqlClient.SqlParameter
        Dim VA As String

        If cboValuta.SelectedIndex = 0 Then 'ako je u dinarima
            VA = "XXX"
        Else
            VA = cboValuta.SelectedItem.ID
        End If

        ' Same quarter-end conversion as Get_IzvoriBudget, but over tblBudgetKategorije rows
        ' matched on KategorijaID.
        Sql = "SELECT  SUM(Q1/dbo.VratiKursStvarno_fn(@VA, @Datum1) "
        Sql = Sql & "    + Q2/dbo.VratiKursStvarno_fn(@VA, @Datum2) "
        Sql = Sql & "    + Q3/dbo.VratiKursStvarno_fn(@VA, @Datum3) "
        Sql = Sql & "    + Q4/dbo.VratiKursStvarno_fn(@VA, @Datum4)) AS IZNOS "

        Sql = Sql & "FROM dbo.tblBudgetKategorije "
        ' Every year up to the report year is included, all at the report year's quarter-end
        ' rates.
        Sql = Sql & "WHERE (ProjectID = @ProjectID) AND (KategorijaID = " & KatID & ") AND (Godina <= @Godina) "

        sqlCmd = New SqlClient.SqlCommand(Sql, AppGetDB())
        sqlCmd.CommandType = CommandType.Text
        sqlCmd.Parameters.AddWithValue("@VA", VA)
        sqlCmd.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
        sqlParam = New SqlClient.SqlParameter("@Godina", SqlDbType.Int)
        sqlParam.Value = Year(CDate(txtDoDat.Text))
        sqlCmd.Parameters.Add(sqlParam)

        sqlParam = New SqlClient.SqlParameter("@Datum1", SqlDbType.SmallDateTime)
        sqlParam.Value = "31-03-" & Year(CDate(txtDoDat.Text))
        sqlCmd.Parameters.Add(sqlParam)

        sqlParam = New SqlClient.SqlParameter("@Datum2", SqlDbType.SmallDateTime)
        sqlParam.Value = "30-06-" & Year(CDate(txtDoDat.Text))
        sqlCmd.Parameters.Add(sqlParam)

        sqlParam = New SqlClient.SqlParameter("@Datum3", SqlDbType.SmallDateTime)
        sqlParam.Value = "30-09-" & Year(CDate(txtDoDat.Text))
        sqlCmd.Parameters.Add(sqlParam)

        sqlParam = New SqlClient.SqlParameter("@Datum4", SqlDbType.SmallDateTime)
        sqlParam.Value = "31-12-" & Year(CDate(txtDoDat.Text))
        sqlCmd.Parameters.Add(sqlParam)
        Rez = NullToNula(sqlCmd.ExecuteScalar())
        sqlCmd.Dispose()
        Return Rez
    End Function


    ' --------------------------------------------------------------
    ' Function: Get_KategorijeIzvorBudget
    ' Purpose: Vraca iznos iz budgeta za konkretnu kategoriju i izvor
    ' --------------------------------------------------------------
    Private Function Get_KategorijeIzvorBudget(ByVal KatID As Integer, ByVal IzvorID As Integer) As Double

        Dim Rez As Double = 0

        Dim Sql As String = ""
        Dim Iznos As Double = 0
        Dim Sveukupno As Double = 0
        Dim Udeo As Double = 0
        Dim sqlCmd As SqlClient.SqlCommand
        Dim sqlParam As SqlClient.SqlParameter
        Dim VA As String

        If cboValuta.SelectedIndex = 0 Then 'ako je u dinarima
            VA = "XXX"
        Else
            VA = cboValuta.SelectedItem.ID
        End If

        ' Sums this category's TRANS 5 and 55 postings for the one source up to txtDoDat,
        ' converted per posting date.
        Sql = "SELECT SUM(dbo.tblGkMaster.POTRAZUJE / dbo.VratiKursStvarno_fn(@VA, dbo.tblGkMaster.DATDOK)) AS IZNOS "
        Sql = Sql & " FROM dbo.tblGkMaster INNER JOIN "
        Sql = Sql & " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto INNER JOIN "
        Sql = Sql & " dbo.tblTroskovi ON dbo.tblGkMaster.TrosakID = dbo.tblTroskovi.TrosakID "

        Sql = Sql & " WHERE (dbo.tblKonta.KontoTypeID = 3) AND (dbo.tblGkMaster.TRANS = 5 or dbo.tblGkMaster.TRANS = 55) AND (dbo.tblGkMaster.ProjectID = @ProjectID) AND (dbo.tblTroskovi.TrosakGrupaID = " & KatID & ") AND "

        Sql = Sql & " dbo.tblGkMaster.IzvorID=" & IzvorID & " AND "
        Sql = Sql & " (dbo.tblGkMaster.DATDOK <= @DoDat) "

        sqlCmd = New SqlClient.SqlCommand(Sql, AppGetDB)
        sqlCmd.CommandType = CommandType.Text
        sqlCmd.Parameters.AddWithValue("@VA", VA)
        sqlCmd.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)

        sqlParam = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        sqlParam.Value = txtDoDat.Text
        sqlCmd.Parameters.Add(sqlParam)

        Iznos = NullToNula(sqlCmd.ExecuteScalar())
        sqlCmd.Dispose()

        ' sad ukupno

        Sql = "SELECT  SUM(Q1/dbo.VratiKursStvarno_fn(@VA, @Datum1) "
        Sql = Sql & "    + Q2/dbo.VratiKursStvarno_fn(@VA, @Datum2) "
        Sql = Sql & "    + Q3/dbo.VratiKursStvarno_fn(@VA, @Datum3) "
        Sql = Sql & "    + Q4/dbo.VratiKursStvarno_fn(@VA, @Datum4)) AS IZNOS "

        Sql = Sql & "FROM dbo.tblBudget "
        ' The source's budget across all years up to the report year. This result becomes Iznos,
        ' the numerator of the share.
        Sql = Sql & "WHERE (ProjectID = @ProjectID) AND (Konto = " & IzvorID & ") AND (Godina <= @Godina) "

        sqlCmd = New SqlClient.SqlCommand(Sql, AppGetDB)
        sqlCmd.CommandType = CommandType.Text
        sqlCmd.Parameters.AddWithValue("@VA", VA)
        sqlCmd.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
        sqlParam = New SqlClient.SqlParameter("@Godina", SqlDbType.Int)
        sqlParam.Value = Year(CDate(txtDoDat.Text))
        sqlCmd.Parameters.Add(sqlParam)

        sqlParam = New SqlClient.SqlParameter("@Datum1", SqlDbType.SmallDateTime)
        sqlParam.Value = "31-03-" & Year(CDate(txtDoDat.Text))
        sqlCmd.Parameters.Add(sqlParam)

        sqlParam = New SqlClient.SqlParameter("@Datum2", SqlDbType.SmallDateTime)
        sqlParam.Value = "30-06-" & Year(CDate(txtDoDat.Text))
        sqlCmd.Parameters.Add(sqlParam)

        sqlParam = New SqlClient.SqlParameter("@Datum3", SqlDbType.SmallDateTime)
        sqlParam.Value = "30-09-" & Year(CDate(txtDoDat.Text))
        sqlCmd.Parameters.Add(sqlParam)

        sqlParam = New SqlClient.SqlParameter("@Datum4", SqlDbType.SmallDateTime)
        sqlParam.Value = "31-12-" & Year(CDate(txtDoDat.Text))
        sqlCmd.Parameters.Add(sqlParam)
        Iznos = NullToNula(sqlCmd.ExecuteScalar())
        sqlCmd.Dispose()

        ' sad procenat

        Sql = "SELECT  SUM(Q1/dbo.VratiKursStvarno_fn(@VA, @Datum1) "
        Sql = Sql & "    + Q2/dbo.VratiKursStvarno_fn(@VA, @Datum2) "
        Sql = Sql & "    + Q3/dbo.VratiKursStvarno_fn(@VA, @Datum3) "
        Sql = Sql & "    + Q4/dbo.VratiKursStvarno_fn(@VA, @Datum4)) AS IZNOS "

        Sql = Sql & "FROM dbo.tblBudget "
        ' There is no Konto filter here, so this is the whole project budget, stored as the
        ' denominator Sveukupno.
        Sql = Sql & "WHERE (ProjectID = @ProjectID) AND (Godina <= @Godina) "

        sqlCmd = New SqlClient.SqlCommand(Sql, AppGetDB)
        sqlCmd.CommandType = CommandType.Text
        sqlCmd.Parameters.AddWithValue("@VA", VA)
        sqlCmd.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
        sqlParam = New SqlClient.SqlParameter("@Godina", SqlDbType.Int)
        sqlParam.Value = Year(CDate(txtDoDat.Text))
        sqlCmd.Parameters.Add(sqlParam)

        sqlParam = New SqlClient.SqlParameter("@Datum1", SqlDbType.SmallDateTime)
        sqlParam.Value = "31-03-" & Year(CDate(txtDoDat.Text))
        sqlCmd.Parameters.Add(sqlParam)

        sqlParam = New SqlClient.SqlParameter("@Datum2", SqlDbType.SmallDateTime)
        sqlParam.Value = "30-06-" & Year(CDate(txtDoDat.Text))
        sqlCmd.Parameters.Add(sqlParam)

        sqlParam = New SqlClient.SqlParameter("@Datum3", SqlDbType.SmallDateTime)
        sqlParam.Value = "30-09-" & Year(CDate(txtDoDat.Text))
        sqlCmd.Parameters.Add(sqlParam)

        sqlParam = New SqlClient.SqlParameter("@Datum4", SqlDbType.SmallDateTime)
        sqlParam.Value = "31-12-" & Year(CDate(txtDoDat.Text))
        sqlCmd.Parameters.Add(sqlParam)
        Sveukupno = NullToNula(sqlCmd.ExecuteScalar())
        sqlCmd.Dispose()


        ' When the project has no budget, Sveukupno is 0; the share is then set to 0 instead of
        ' dividing, and the function returns 0.
        If Sveukupno = 0 Then
            Udeo = 0
        Else
            ' Example: a source budget of 300 and a project budget of 1200 give Udeo 0.25.
            Udeo = Iznos / Sveukupno
        End If

        Sql = "SELECT  SUM(Q1/dbo.VratiKursStvarno_fn(@VA, @Datum1) "
        Sql = Sql & "    + Q2/dbo.VratiKursStvarno_fn(@VA, @Datum2) "
        Sql = Sql & "    + Q3/dbo.VratiKursStvarno_fn(@VA, @Datum3) "
        Sql = Sql & "    + Q4/dbo.VratiKursStvarno_fn(@VA, @Datum4)) AS IZNOS "

        Sql = Sql & "FROM dbo.tblBudgetKategorije "
        ' The category's full budget across all sources, before it is split by the source's share.
        Sql = Sql & "WHERE (ProjectID = @ProjectID) AND (KategorijaID = " & KatID & ") AND (Godina <= @Godina) "

        sqlCmd = New SqlClient.SqlCommand(Sql, AppGetDB)
        sqlCmd.CommandType = CommandType.Text
        sqlCmd.Parameters.AddWithValue("@VA", VA)
        sqlCmd.Parameters.AddWithValue("@ProjectID", cboProject.SelectedItem.ID)
        sqlParam = New SqlClient.SqlParameter("@Godina", SqlDbType.Int)
        sqlParam.Value = Year(CDate(txtDoDat.Text))
        sqlCmd.Parameters.Add(sqlParam)

        sqlParam = New SqlClient.SqlParameter("@Datum1", SqlDbType.SmallDateTime)
        sqlParam.Value = "31-03-" & Year(CDate(txtDoDat.Text))
        sqlCmd.Parameters.Add(sqlParam)

        sqlParam = New SqlClient.SqlParameter("@Datum2", SqlDbType.SmallDateTime)
        sqlParam.Value = "30-06-" & Year(CDate(txtDoDat.Text))
        sqlCmd.Parameters.Add(sqlParam)

        sqlParam = New SqlClient.SqlParameter("@Datum3", SqlDbType.SmallDateTime)
        sqlParam.Value = "30-09-" & Year(CDate(txtDoDat.Text))
        sqlCmd.Parameters.Add(sqlParam)

        sqlParam = New SqlClient.SqlParameter("@Datum4", SqlDbType.SmallDateTime)
        sqlParam.Value = "31-12-" & Year(CDate(txtDoDat.Text))
        sqlCmd.Parameters.Add(sqlParam)
        Rez = NullToNula(sqlCmd.ExecuteScalar())
        sqlCmd.Dispose()

        ' sad mora i ovamo, da bi se osavremenio budget
        Rez = Rez * Udeo

        ' Continuing the example, a category budget of 400 times Udeo 0.25 returns 100: the
        ' category budget apportioned by this source's share of the project budget.
        Return Rez
    End Function
#End Region


End Class
