' Builds a withdrawal statement for one project and one funding source and shows it as a print
' preview. On load, the form fills the project, currency and source combo boxes and sets default
' dates. Changing the project refills the source list. Print gathers ledger totals through several
' parameterised queries into one DataTable, telling rows apart by the MARKER column. It then
' derives the remaining-funds rows from those totals and passes the table, dates and captions to
' the report.
Imports System.Data.SqlClient
Public Class StatementOfWithdrawal

#Region "FORM EVENTS"

    ''' <summary>
    ''' The order matters: the project list must be filled before the source list, because
    ''' PopulateCBOIzvor reads the selected project's ID.
    ''' </summary>
    Private Sub StatementOfWithdrawal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateCBOProject()
        PopulateCBOValuta()
        ' Selecting index 0 in PopulateCBOProject already raises SelectedIndexChanged and fills
        ' the source list. This call builds it again, and the Clear at its start keeps entries
        ' from doubling.
        If cboProject.SelectedItem IsNot Nothing Then PopulateCBOIzvor()

        DefaultDates()
        ' The loan amount starts at zero with two decimals, so CDec in Print can parse it if the
        ' user leaves it unchanged.
        txtAmountLoan.Text = FormatNumber(0, 2)


    End Sub

#End Region
#Region "POPULATE INPUT"

    Private Sub DefaultDates()
        ' The start date is January 1 of the current year and the end date is today, both as
        ' short-date text that Print later sends as Date parameters.
        txtOdDat.Text = FormatDateTime(CDate("1/1/" & CStr(DateAndTime.Year(Now))), DateFormat.ShortDate)
        txtDoDat.Text = FormatDateTime(Now, DateFormat.ShortDate)
    End Sub
    ''' <summary>
    ''' Loads every project into the combo, sorted by short name. Each holder keeps ProjectID as ID
    ''' and the short name as display text.
    ''' </summary>
    Private Sub PopulateCBOProject()
        Dim holder As clsComboHolder
        Dim dbConnection As SqlConnection
        Dim objCommand As SqlCommand
        Dim objDataReader As SqlDataReader

        Cursor.Current = Cursors.WaitCursor

        ' The list is cleared first, so reloading never leaves stale projects behind.
        cboProject.Items.Clear()

        dbConnection = AppGetDB()
        objCommand = New SqlCommand("SELECT * FROM dbo.tblProjects ORDER BY ProjectShortName", dbConnection)
        objCommand.CommandType = CommandType.Text
        objDataReader = objCommand.ExecuteReader
        objCommand.Dispose()


        Do While objDataReader.Read
            holder = New clsComboHolder
            holder.ID = CStr(objDataReader.Item("ProjectID"))
            holder.Naziv = NullToPrazno(objDataReader.Item("ProjectShortName"))
            cboProject.Items.Add(holder)
        Loop
        objDataReader.Close()

        ' Selecting the first project triggers cboProject_SelectedIndexChanged. An empty table
        ' leaves no selection, and the source list stays unloaded.
        If cboProject.Items.Count > 0 Then cboProject.SelectedIndex = 0
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' The first entry is the company's own currency, shown in angle brackets. The currencies from
    ''' GetValute follow, each using its ValutaID as both ID and caption.
    ''' </summary>
    Private Sub PopulateCBOValuta()
        Dim holder As clsComboHolder
        Dim dt As DataTable
        Dim r As Int16

        Cursor.Current = Cursors.WaitCursor

        cboValuta.Items.Clear()

        dt = New DataTable
        dt = modPomocneFunkcije.GetValute()

        holder = New clsComboHolder
        holder.ID = SinglesStuff.MojaFirma.Currency
        holder.Naziv = "<" & SinglesStuff.MojaFirma.Currency & ">"
        cboValuta.Items.Add(holder)

        For r = 0 To dt.Rows.Count - 1
            holder = New clsComboHolder

            holder.ID = CStr(dt.Rows(r)("ValutaID"))
            holder.Naziv = CStr(dt.Rows(r)("ValutaID"))

            cboValuta.Items.Add(holder)
        Next r

        dt.Dispose()

        If cboValuta.Items.Count > 0 Then
            Try
                ' The third entry is preferred. With fewer than three items, setting index 2
                ' throws ArgumentOutOfRangeException, and the fallback selects the first entry,
                ' the company currency.
                cboValuta.SelectedIndex = 2
            Catch ex As Exception
                cboValuta.SelectedIndex = 0
            End Try

        End If
        Cursor.Current = Cursors.Default


    End Sub

    ''' <summary>
    ''' Lists the funding sources of the selected project. It needs cboProject.SelectedItem to be
    ''' set, or the ID lookup below fails.
    ''' </summary>
    Private Sub PopulateCBOIzvor()
        Dim holder As clsComboHolder
        Dim strSQLCboPart As String = ""
        Dim dbConnection As SqlConnection
        Dim objCommand As SqlCommand
        Dim objDataReader As SqlDataReader

        cboIzvor.Items.Clear()

        strSQLCboPart = "SELECT * FROM dbo.tblIzvori WHERE ProjectID=@PROJECTID"
        dbConnection = AppGetDB()
        objCommand = New SqlCommand(strSQLCboPart, dbConnection)
        objCommand.CommandType = CommandType.Text
        objCommand.Parameters.AddWithValue("@PROJECTID", CStr(cboProject.SelectedItem.ID))
        objDataReader = objCommand.ExecuteReader
        objCommand.Dispose()

        Do While objDataReader.Read
            holder = New clsComboHolder
            holder.ID = CStr(objDataReader.Item("IzvorID"))
            ' The owning ProjectID is kept in Naziv2 alongside the source ID.
            holder.Naziv2 = CStr(objDataReader.Item("ProjectID"))

            ' Both branches read the English name column, so the caption is the same whatever the
            ' user's language.
            Select Case UserStuff.CurrentUser.Language
                Case "Engish"
                    holder.Naziv = NullToPrazno(objDataReader.Item("IzvorNazivEng"))
                Case Else
                    holder.Naziv = NullToPrazno(objDataReader.Item("IzvorNazivEng"))
            End Select

            cboIzvor.Items.Add(holder)
        Loop
        objDataReader.Close()

        ' Without sources the combo stays unselected, and Print would then fail when it reads
        ' cboIzvor.SelectedItem.ID.
        If cboIzvor.Items.Count > 0 Then cboIzvor.SelectedIndex = 0

    End Sub
#End Region
#Region "FORM CONTROLS"

    Private Sub cboProject_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProject.SelectedIndexChanged
        PopulateCBOIzvor()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Print()
    End Sub


#End Region
#Region "PRINT"
    ''' <summary>
    ''' Builds the report table in fixed groups 1 to 5, using MARKER codes 01, 02, 021, 031, 03,
    ''' 032, 04 and 05. The report receives the rows in the order they are added here.
    ''' </summary>
    Private Sub Print()
        Try
            ' Every query below selects columns with these exact names, so da.Fill appends its
            ' rows to this same table.
            Dim dt As New DataTable("DTX_StatementOfWithdrawal")
            dt.Columns.Add("GRUPA", GetType(String))
            dt.Columns.Add("NAZIV", GetType(String))
            dt.Columns.Add("IZNOS", GetType(Decimal))
            dt.Columns.Add("MARKER", GetType(String))

            Dim dr As DataRow

            dr = dt.NewRow()
            dr("GRUPA") = "1. Amount of Loan/Grant"
            dr("NAZIV") = cboValuta.Text
            ' The text is converted to Decimal by the column type. Non-numeric input throws here
            ' and is reported by the Catch below.
            dr("IZNOS") = txtAmountLoan.Text
            dr("MARKER") = "01"
            dt.Rows.Add(dr)

            Dim curr As String
            ' The first currency entry, the company currency, is sent as the literal "XXX". Any
            ' other entry sends its ID.
            If cboValuta.SelectedIndex = 0 Then
                curr = "XXX"
            Else
                curr = CStr(cboValuta.SelectedItem.ID)
            End If

            Dim strSQL As String = ""
            Dim cmd As SqlCommand
            Dim dbParameter As SqlParameter

            Dim r As Integer = 0
            Dim da As SqlDataAdapter

            Dim tamRataOli As Decimal = 0
            Dim iznosOli As Decimal = 0
            Dim iznosOli1 As Decimal = 0

            ' Group 2 returns one row per document date with transaction type 1, for account types
            ' 3 and 4 of the chosen project and source, up to the end date only.
            strSQL = "SELECT '2. Amount of received loan funds' AS GRUPA, "
            strSQL &= " tblGkMaster.DATDOK AS NAZIV, " & vbNewLine
            ' Each DUGUJE amount is divided by the result of dbo.VratiKursStvarno_fn for @CURR and
            ' that row's document date before summing.
            strSQL &= " SUM(tblGkMaster.DUGUJE/dbo.VratiKursStvarno_fn(@CURR, tblGkMaster.DATDOK)) AS IZNOS, "
            strSQL &= " '02' AS MARKER"
            strSQL &= " FROM tblGkMaster INNER JOIN " & vbNewLine
            strSQL &= " tblKonta ON tblGkMaster.KONTO = tblKonta.Konto INNER JOIN " & vbNewLine
            strSQL &= " tblIzvori ON tblGkMaster.IzvorID = tblIzvori.IzvorID " & vbNewLine
            strSQL &= " WHERE (tblGkMaster.ProjectID = @PROJECTID) "
            strSQL &= " AND (tblKonta.KontoTypeID IN (3, 4)) AND (tblGkMaster.TRANS = 1)  " & vbNewLine
            strSQL &= " AND (tblGkMaster.IzvorID = @IZVORID) "
            strSQL &= " AND (tblGkMaster.DATDOK <= @DODAT) " & vbNewLine
            ' Because of GROUP BY, no matching entries means no 02 rows at all, and the total
            ' below stays 0.
            strSQL &= " GROUP BY tblGkMaster.DATDOK " & vbNewLine
            strSQL &= " ORDER BY tblGkMaster.DATDOK  " & vbNewLine

            cmd = New SqlCommand(strSQL, AppGetDB())
            cmd.CommandType = CommandType.Text

            dbParameter = New SqlParameter("@DODAT", SqlDbType.Date)
            ' The date text is converted when the command runs, so unparseable text raises an
            ' error that the Catch shows.
            dbParameter.Value = txtDoDat.Text
            cmd.Parameters.Add(dbParameter)
            cmd.Parameters.AddWithValue("@CURR", curr)
            cmd.Parameters.AddWithValue("@PROJECTID", CStr(cboProject.SelectedItem.ID))
            cmd.Parameters.AddWithValue("@IZVORID", CStr(cboIzvor.SelectedItem.ID))

            da = New SqlDataAdapter(cmd)
            da.Fill(dt)
            da.Dispose()

            cmd.Dispose()

            tamRataOli = 0
            For r = 0 To dt.Rows.Count - 1
                ' Only the 02 rows count toward the received total. Example: rows of 10000.00 and
                ' 25000.00 give tamRataOli = 35000.00.
                If dt.Rows(r)("MARKER") = "02" Then
                    tamRataOli += modPomocneFunkcije.NullToNula(dt.Rows(r)("IZNOS"))
                    ' NAZIV is a string column, so the document date comes back as text. It is
                    ' re-parsed and rewritten in short-date form for display.
                    dt.Rows(r)("NAZIV") = FormatDateTime(CDate(dt.Rows(r)("NAZIV")), DateFormat.ShortDate)
                End If
            Next

            dr = dt.NewRow()
            dr("GRUPA") = "2. Amount of received loan funds"
            dr("NAZIV") = "Total: " & cboValuta.Text
            ' The formatted string is converted back to Decimal by the IZNOS column.
            dr("IZNOS") = FormatNumber(tamRataOli, 2)
            dr("MARKER") = "021"
            dt.Rows.Add(dr)


            'PREVIOUS PERIOD
            strSQL = "SELECT '3. Amount of Jusitfied Expenses' AS GRUPA, "
            ' Prior-period justified expenses use POTRAZUJE with transaction type 5, dated
            ' strictly before the start date. There is no GROUP BY, so the query always yields
            ' exactly one row.
            strSQL &= " @NAZIV AS NAZIV, " & vbNewLine
            ' ISNULL turns an empty sum into 0.00, so this row shows zero rather than a blank.
            strSQL &= " ISNULL(SUM(tblGkMaster.POTRAZUJE/dbo.VratiKursStvarno_fn(@CURR, tblGkMaster.DATDOK)),0.00) AS IZNOS, "
            strSQL &= " '031' AS MARKER"
            strSQL &= " FROM tblGkMaster INNER JOIN " & vbNewLine
            strSQL &= " tblKonta ON tblGkMaster.KONTO = tblKonta.Konto INNER JOIN " & vbNewLine
            strSQL &= " tblIzvori ON tblGkMaster.IzvorID = tblIzvori.IzvorID " & vbNewLine
            strSQL &= " WHERE (tblGkMaster.ProjectID = @PROJECTID) "
            strSQL &= " AND (tblGkMaster.IzvorID = @IZVORID) "
            strSQL &= " AND (tblKonta.KontoTypeID IN (3, 4)) AND (tblGkMaster.TRANS  IN (5))  " & vbNewLine
            strSQL &= " AND (tblGkMaster.DATDOK < @ODDAT) " & vbNewLine

            cmd = New SqlCommand(strSQL, AppGetDB())
            cmd.CommandType = CommandType.Text

            dbParameter = New SqlParameter("@ODDAT", SqlDbType.Date)
            dbParameter.Value = txtOdDat.Text
            cmd.Parameters.Add(dbParameter)
            dbParameter = New SqlParameter("@DODAT", SqlDbType.Date)
            dbParameter.Value = txtDoDat.Text
            cmd.Parameters.Add(dbParameter)
            cmd.Parameters.AddWithValue("@NAZIV", "3.1. up to " & txtOdDat.Text & " (previous period)")
            cmd.Parameters.AddWithValue("@CURR", curr)
            cmd.Parameters.AddWithValue("@PROJECTID", CStr(cboProject.SelectedItem.ID))
            cmd.Parameters.AddWithValue("@IZVORID", CStr(cboIzvor.SelectedItem.ID))

            da = New SqlDataAdapter(cmd)
            da.Fill(dt)
            da.Dispose()

            cmd.Dispose()

            ' iznosOli holds the 031 total. It is not used further in this method.
            iznosOli = 0
            For r = 0 To dt.Rows.Count - 1
                If dt.Rows(r)("MARKER") = "031" Then
                    iznosOli += modPomocneFunkcije.NullToNula(dt.Rows(r)("IZNOS"))
                End If
            Next

            'THIS PERIOD
            strSQL = "SELECT '3. Amount of Jusitfied Expenses' AS GRUPA, "
            strSQL &= " @NAZIV AS NAZIV, " & vbNewLine
            ' The current-period sum has no ISNULL, so with no matching entries the single 03 row
            ' carries a NULL amount.
            strSQL &= " SUM(tblGkMaster.POTRAZUJE/dbo.VratiKursStvarno_fn(@CURR, tblGkMaster.DATDOK)) AS IZNOS, "
            strSQL &= " '03' AS MARKER"
            strSQL &= " FROM tblGkMaster INNER JOIN " & vbNewLine
            strSQL &= " tblKonta ON tblGkMaster.KONTO = tblKonta.Konto INNER JOIN " & vbNewLine
            strSQL &= " tblIzvori ON tblGkMaster.IzvorID = tblIzvori.IzvorID " & vbNewLine
            strSQL &= " WHERE (tblGkMaster.ProjectID = @PROJECTID) "
            strSQL &= " AND (tblGkMaster.IzvorID = @IZVORID) "
            strSQL &= " AND (tblKonta.KontoTypeID IN (3, 4)) AND (tblGkMaster.TRANS  IN (5))  " & vbNewLine
            ' BETWEEN includes both dates, so together with the strict "<" of the previous-period
            ' query, every entry up to the end date is counted exactly once.
            strSQL &= " AND (tblGkMaster.DATDOK BETWEEN @ODDAT AND @DODAT) " & vbNewLine

            cmd = New SqlCommand(strSQL, AppGetDB())
            cmd.CommandType = CommandType.Text

            dbParameter = New SqlParameter("@ODDAT", SqlDbType.Date)
            dbParameter.Value = txtOdDat.Text
            cmd.Parameters.Add(dbParameter)
            dbParameter = New SqlParameter("@DODAT", SqlDbType.Date)
            dbParameter.Value = txtDoDat.Text
            cmd.Parameters.Add(dbParameter)
            ' The row caption is built on the client from the two date texts and passed in as a
            ' parameter.
            cmd.Parameters.AddWithValue("@NAZIV", "3.2. from " & txtOdDat.Text & " to " & txtDoDat.Text & " (this period)")
            cmd.Parameters.AddWithValue("@CURR", curr)
            cmd.Parameters.AddWithValue("@PROJECTID", CStr(cboProject.SelectedItem.ID))
            cmd.Parameters.AddWithValue("@IZVORID", CStr(cboIzvor.SelectedItem.ID))

            da = New SqlDataAdapter(cmd)
            da.Fill(dt)
            da.Dispose()

            cmd.Dispose()

            iznosOli1 = 0
            For r = 0 To dt.Rows.Count - 1
                If dt.Rows(r)("MARKER") = "03" Then
                    ' NULL amounts go through NullToNula before being added.
                    iznosOli1 += modPomocneFunkcije.NullToNula(dt.Rows(r)("IZNOS"))
                End If
            Next

            'TOTAL
            strSQL = "SELECT '3. Amount of Jusitfied Expenses' AS GRUPA, "
            strSQL &= " @NAZIV AS NAZIV, " & vbNewLine
            strSQL &= " SUM(tblGkMaster.POTRAZUJE/dbo.VratiKursStvarno_fn(@CURR, tblGkMaster.DATDOK)) AS IZNOS, "
            strSQL &= " '032' AS MARKER"
            strSQL &= " FROM tblGkMaster INNER JOIN " & vbNewLine
            strSQL &= " tblKonta ON tblGkMaster.KONTO = tblKonta.Konto INNER JOIN " & vbNewLine
            strSQL &= " tblIzvori ON tblGkMaster.IzvorID = tblIzvori.IzvorID " & vbNewLine
            strSQL &= " WHERE (tblGkMaster.ProjectID = @PROJECTID) "
            strSQL &= " AND (tblGkMaster.IzvorID = @IZVORID) "
            strSQL &= " AND (tblKonta.KontoTypeID IN (3, 4)) AND (tblGkMaster.TRANS  IN (5))  " & vbNewLine
            ' The cumulative total covers everything up to and including the end date. With a
            ' start date before the end date, it equals the previous-period amount plus the
            ' current-period amount.
            strSQL &= " AND (tblGkMaster.DATDOK <= @DODAT) " & vbNewLine

            cmd = New SqlCommand(strSQL, AppGetDB())
            cmd.CommandType = CommandType.Text

            dbParameter = New SqlParameter("@ODDAT", SqlDbType.Date)
            dbParameter.Value = txtOdDat.Text
            cmd.Parameters.Add(dbParameter)
            dbParameter = New SqlParameter("@DODAT", SqlDbType.Date)
            dbParameter.Value = txtDoDat.Text
            cmd.Parameters.Add(dbParameter)
            cmd.Parameters.AddWithValue("@NAZIV", "3.3. as of " & txtDoDat.Text & " (total)")
            cmd.Parameters.AddWithValue("@CURR", curr)
            cmd.Parameters.AddWithValue("@PROJECTID", CStr(cboProject.SelectedItem.ID))
            cmd.Parameters.AddWithValue("@IZVORID", CStr(cboIzvor.SelectedItem.ID))

            da = New SqlDataAdapter(cmd)
            da.Fill(dt)
            da.Dispose()

            cmd.Dispose()

            ' The 032 total is the only justified-expense figure used in the group 5 calculation.
            Dim iznosOliTotals As Decimal = 0
            For r = 0 To dt.Rows.Count - 1
                If dt.Rows(r)("MARKER") = "032" Then
                    iznosOliTotals += modPomocneFunkcije.NullToNula(dt.Rows(r)("IZNOS"))
                End If
            Next


            dr = dt.NewRow()
            dr("GRUPA") = "4. Amount of Remaining funds for Withdrawal"
            dr("NAZIV") = "Total: " & cboValuta.Text
            ' The remaining amount to withdraw is the loan minus the received total. Example: a
            ' loan of 100000.00 with 60000.00 received gives 40000.00.
            dr("IZNOS") = FormatNumber(CDec(txtAmountLoan.Text) - tamRataOli, 2)
            dr("MARKER") = "04"
            dt.Rows.Add(dr)

            dr = dt.NewRow()
            dr("GRUPA") = "5. Amount of Remaining funds for Justification"
            dr("NAZIV") = "Total: " & cboValuta.Text
            ' The remaining amount to justify is the loan minus the cumulative justified total.
            ' Example: 100000.00 − 45000.00 = 55000.00.
            dr("IZNOS") = FormatNumber(CDec(txtAmountLoan.Text) - iznosOliTotals, 2)
            dr("MARKER") = "05"
            dt.Rows.Add(dr)

            Dim ds As New DataSet("DS")
            ' The report is built from a DataSet named "DS" holding the table
            ' "DTX_StatementOfWithdrawal".
            ds.Tables.Add(dt)

            Dim ODDAT As String = txtOdDat.Text
            Dim DODAT As String = txtDoDat.Text

            Dim SelectedProject As String = cboProject.Text
            Dim SelectedIzvor As String = cboIzvor.Text

            Dim Report As DevExpress.XtraReports.UI.XtraReport
            ' The report also takes the raw date texts and the project and source captions for its
            ' header.
            Report = New CalnoVex.rptx_StatementOfWithdrawal(ds, ODDAT, DODAT, SelectedProject, SelectedIzvor)
            Dim printTool As DevExpress.XtraReports.UI.ReportPrintTool = New DevExpress.XtraReports.UI.ReportPrintTool(Report, False)
            ' The preview opens in a ribbon window.
            printTool.ShowRibbonPreview()

            ds.Dispose()

        Catch ex As Exception
            ' Any failure, whether in parsing, a query or the report, ends the print, and the full
            ' exception text is shown in a message box.
            MsgBox(ex.ToString)
        End Try
    End Sub
#End Region
End Class
