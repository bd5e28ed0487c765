' Posts a payroll period's totals as general ledger entries for the row selected on either the
' PlaceFBIH or the PlaceRS list form. Each entry procedure takes the selected row's ID and fetches
' summed amounts from the PlaceFBIHFinNalog stored procedure. It also reads the account codes from
' the first row of dbo.tblSingles. It then writes debit/credit pairs through SnimiStavku under one
' order number. The shared MyPeriod field must be built before any entry is saved, because every
' ledger row copies it into both descriptions. After the last row the form closes and a
' confirmation message is shown.
Partial Public Class PlaceFBIHServisi
    Inherits System.Windows.Forms.Form

#Region "Finansijski nalog"
    Private Sub FinNalogFBIH()
        ' The first column of the selected row holds the payroll ID. The row must exist and be
        ' selected, and its text must be numeric, or this line throws before anything is written.
        Dim PLZID As Integer = CInt(PlaceFBIH.LB.SelectedItems(0).Text)
        ' Taken once, before any entry is posted, so every row written below carries the same
        ' order number. It uses the same "PLAC" code that SnimiStavku sends as @VNID.
        Dim NALOG As Integer = PredloziSljedeciBrojNaloga("PLAC")
        ' Builds the period label from columns 1, 3 and 4. For example, the values X, Y and Z give
        ' "X Y (Z)", which SnimiStavku appends to both descriptions.
        MyPeriod = PlaceFBIH.LB.SelectedItems(0).SubItems(1).Text
        MyPeriod = MyPeriod & " " & PlaceFBIH.LB.SelectedItems(0).SubItems(3).Text
        MyPeriod = MyPeriod & " (" & PlaceFBIH.LB.SelectedItems(0).SubItems(4).Text & ")"

        'MAIN COMMAND & PARAMETER VAR
        Dim SQLcmd As System.Data.SqlClient.SqlCommand
        Dim SQLParam As System.Data.SqlClient.SqlParameter
        'SUMM DATATABLE
        Dim DT1 As New DataTable
        'NETO DATATABLE
        Dim DT2 As New DataTable
        'BRINC
        Dim BRIN As Integer = 0
        'STR VAR
        Dim SQLs As String = ""

        'SUMME
        SQLs = "PlaceFBIHFinNalog"
        ' Per-payroll totals are returned as a single row with columns NETO, OBUSTAVE, PIO, ZDR,
        ' NEZ, POR, PORN and PORV.
        SQLcmd = New SqlClient.SqlCommand(SQLs, AppGetDB)
        SQLcmd.CommandType = CommandType.StoredProcedure
        SQLParam = New SqlClient.SqlParameter("@PLZID", SqlDbType.Int)
        SQLParam.Value = PLZID
        SQLcmd.Parameters.Add(SQLParam)
        Dim DA1 As New SqlClient.SqlDataAdapter(SQLcmd)
        DA1.Fill(DT1)
        SQLcmd.Dispose()
        DA1.Dispose()

        ' Only the first row is read. Its columns supply an account code for each side of every
        ' pair below.
        SQLs = "SELECT * FROM dbo.tblSingles"
        SQLcmd = New SqlClient.SqlCommand(SQLs, AppGetDB)
        SQLcmd.CommandType = CommandType.Text
        Dim DA2 As New SqlClient.SqlDataAdapter(SQLcmd)
        DA2.Fill(DT2)
        SQLcmd.Dispose()
        DA2.Dispose()

        ' BRIN stays 0, so both tables must have at least one row or an index error is raised
        ' partway through. Each amount is an Object converted to Double, so a DBNull total throws
        ' at this call. Rows already saved by earlier calls stay saved.
        SnimiStavku(NALOG, NullToPrazno(DT2.Rows(BRIN).Item("NetoOB")), 0, DT1.Rows(BRIN).Item("NETO"))
        ' Each pair moves one amount: the OB account is credited and the TR account is debited
        ' with the same value, so every pair balances.
        SnimiStavku(NALOG, NullToPrazno(DT2.Rows(BRIN).Item("NetoTR")), DT1.Rows(BRIN).Item("NETO"), 0)

        ' Deductions are debited back to the net account and credited to ObustaveOB. For example,
        ' NETO 1000 and OBUSTAVE 150 leave 850 net on NetoOB.
        SnimiStavku(NALOG, NullToPrazno(DT2.Rows(BRIN).Item("NetoOB")), DT1.Rows(BRIN).Item("OBUSTAVE"), 0)
        SnimiStavku(NALOG, NullToPrazno(DT2.Rows(BRIN).Item("ObustaveOB")), 0, DT1.Rows(BRIN).Item("OBUSTAVE"))

        ' The contribution and tax pairs follow the same pattern. If a total is zero, SnimiStavku
        ' skips both of its rows.
        SnimiStavku(NALOG, NullToPrazno(DT2.Rows(BRIN).Item("PioOB")), 0, DT1.Rows(BRIN).Item("PIO"))
        SnimiStavku(NALOG, NullToPrazno(DT2.Rows(BRIN).Item("PioTR")), DT1.Rows(BRIN).Item("PIO"), 0)

        SnimiStavku(NALOG, NullToPrazno(DT2.Rows(BRIN).Item("ZdrOB")), 0, DT1.Rows(BRIN).Item("ZDR"))
        SnimiStavku(NALOG, NullToPrazno(DT2.Rows(BRIN).Item("ZdrTR")), DT1.Rows(BRIN).Item("ZDR"), 0)

        SnimiStavku(NALOG, NullToPrazno(DT2.Rows(BRIN).Item("NezOB")), 0, DT1.Rows(BRIN).Item("NEZ"))
        SnimiStavku(NALOG, NullToPrazno(DT2.Rows(BRIN).Item("NezTR")), DT1.Rows(BRIN).Item("NEZ"), 0)

        SnimiStavku(NALOG, NullToPrazno(DT2.Rows(BRIN).Item("PorOB")), 0, DT1.Rows(BRIN).Item("POR"))
        SnimiStavku(NALOG, NullToPrazno(DT2.Rows(BRIN).Item("PorTR")), DT1.Rows(BRIN).Item("POR"), 0)

        SnimiStavku(NALOG, NullToPrazno(DT2.Rows(BRIN).Item("PorNOB")), 0, DT1.Rows(BRIN).Item("PORN"))
        SnimiStavku(NALOG, NullToPrazno(DT2.Rows(BRIN).Item("PorNTR")), DT1.Rows(BRIN).Item("PORN"), 0)

        SnimiStavku(NALOG, NullToPrazno(DT2.Rows(BRIN).Item("PorVOB")), 0, DT1.Rows(BRIN).Item("PORV"))
        SnimiStavku(NALOG, NullToPrazno(DT2.Rows(BRIN).Item("PorVTR")), DT1.Rows(BRIN).Item("PORV"), 0)

        DT1.Dispose() : DT2.Dispose()

        ' Closing comes before the message, so the confirmation appears after the form is gone.
        Me.Close()
        MsgBox(LoadRes(457, -1))

    End Sub


    Private Sub FinNalogRS()
        ' The payroll ID is read from PlaceRS's list instead of PlaceFBIH's. The steps below use
        ' the same stored procedure, column names and SnimiStavku.
        Dim PLZID As Integer = CInt(PlaceRS.LB.SelectedItems(0).Text)
        Dim NALOG As Integer = PredloziSljedeciBrojNaloga("PLAC")
        MyPeriod = PlaceRS.LB.SelectedItems(0).SubItems(1).Text
        MyPeriod = MyPeriod & " " & PlaceRS.LB.SelectedItems(0).SubItems(3).Text
        MyPeriod = MyPeriod & " (" & PlaceRS.LB.SelectedItems(0).SubItems(4).Text & ")"

        'MAIN COMMAND & PARAMETER VAR
        Dim SQLcmd As System.Data.SqlClient.SqlCommand
        Dim SQLParam As System.Data.SqlClient.SqlParameter
        'SUMM DATATABLE
        Dim DT1 As New DataTable
        'NETO DATATABLE
        Dim DT2 As New DataTable
        'BRINC
        Dim BRIN As Integer = 0
        'STR VAR
        Dim SQLs As String = ""

        'SUMME
        SQLs = "PlaceFBIHFinNalog"
        SQLcmd = New SqlClient.SqlCommand(SQLs, AppGetDB)
        SQLcmd.CommandType = CommandType.StoredProcedure
        SQLParam = New SqlClient.SqlParameter("@PLZID", SqlDbType.Int)
        SQLParam.Value = PLZID
        SQLcmd.Parameters.Add(SQLParam)
        Dim DA1 As New SqlClient.SqlDataAdapter(SQLcmd)
        DA1.Fill(DT1)
        SQLcmd.Dispose()
        DA1.Dispose()

        SQLs = "SELECT * FROM dbo.tblSingles"
        SQLcmd = New SqlClient.SqlCommand(SQLs, AppGetDB)
        SQLcmd.CommandType = CommandType.Text
        Dim DA2 As New SqlClient.SqlDataAdapter(SQLcmd)
        DA2.Fill(DT2)
        SQLcmd.Dispose()
        DA2.Dispose()

        ' SnimiStavku is called here, so these rows are written with ObrJedID 1, ProjectID 0 and
        ' the company-dependent PartnerID.
        SnimiStavku(NALOG, NullToPrazno(DT2.Rows(BRIN).Item("NetoOB")), 0, DT1.Rows(BRIN).Item("NETO"))
        SnimiStavku(NALOG, NullToPrazno(DT2.Rows(BRIN).Item("NetoTR")), DT1.Rows(BRIN).Item("NETO"), 0)

        SnimiStavku(NALOG, NullToPrazno(DT2.Rows(BRIN).Item("NetoOB")), DT1.Rows(BRIN).Item("OBUSTAVE"), 0)
        SnimiStavku(NALOG, NullToPrazno(DT2.Rows(BRIN).Item("ObustaveOB")), 0, DT1.Rows(BRIN).Item("OBUSTAVE"))

        SnimiStavku(NALOG, NullToPrazno(DT2.Rows(BRIN).Item("PioOB")), 0, DT1.Rows(BRIN).Item("PIO"))
        SnimiStavku(NALOG, NullToPrazno(DT2.Rows(BRIN).Item("PioTR")), DT1.Rows(BRIN).Item("PIO"), 0)

        SnimiStavku(NALOG, NullToPrazno(DT2.Rows(BRIN).Item("ZdrOB")), 0, DT1.Rows(BRIN).Item("ZDR"))
        SnimiStavku(NALOG, NullToPrazno(DT2.Rows(BRIN).Item("ZdrTR")), DT1.Rows(BRIN).Item("ZDR"), 0)

        SnimiStavku(NALOG, NullToPrazno(DT2.Rows(BRIN).Item("NezOB")), 0, DT1.Rows(BRIN).Item("NEZ"))
        SnimiStavku(NALOG, NullToPrazno(DT2.Rows(BRIN).Item("NezTR")), DT1.Rows(BRIN).Item("NEZ"), 0)


        SnimiStavku(NALOG, NullToPrazno(DT2.Rows(BRIN).Item("PorOB")), 0, DT1.Rows(BRIN).Item("POR"))
        SnimiStavku(NALOG, NullToPrazno(DT2.Rows(BRIN).Item("PorTR")), DT1.Rows(BRIN).Item("POR"), 0)

        ' The PORN pair posts to PorOB and PorTR, the same accounts as the POR pair, so those
        ' accounts receive both amounts.
        SnimiStavku(NALOG, NullToPrazno(DT2.Rows(BRIN).Item("PorOB")), 0, DT1.Rows(BRIN).Item("PORN"))
        SnimiStavku(NALOG, NullToPrazno(DT2.Rows(BRIN).Item("PorTR")), DT1.Rows(BRIN).Item("PORN"), 0)

        SnimiStavku(NALOG, NullToPrazno(DT2.Rows(BRIN).Item("PorVOB")), 0, DT1.Rows(BRIN).Item("PORV"))
        SnimiStavku(NALOG, NullToPrazno(DT2.Rows(BRIN).Item("PorVTR")), DT1.Rows(BRIN).Item("PORV"), 0)

        DT1.Dispose() : DT2.Dispose()

        Me.Close()
        MsgBox(LoadRes(457, -1))

    End Sub


    ''' <summary>
    ''' Inserts one ledger row through GKMasterNew. Rows with both sides zero are skipped, so empty
    ''' totals add no lines. Negative amounts are still written.
    ''' </summary>
    Private Sub SnimiStavku(ByVal NALOG As Integer, ByVal KONTO As String, ByVal DUGUJE As Double, ByVal POTRAZUJE As Double)
        If DUGUJE = 0 And POTRAZUJE = 0 Then Exit Sub
        'MAIN COMMAND & PARAMETER VAR
        Dim SQLcmd As System.Data.SqlClient.SqlCommand
        Dim SQLParam As System.Data.SqlClient.SqlParameter
        'STR VAR
        Dim SQLs As String = ""
        ' Formatting and parsing today's date drops the time of day. Every row in one run
        ' therefore gets the same date, provided the run stays within one day. The round trip
        ' relies on the current culture both writing and reading the short date format.
        Dim DatNalog As Date = CDate(FormatDateTime(Now, DateFormat.ShortDate))

        SQLs = "GKMasterNew"
        SQLcmd = New SqlClient.SqlCommand(SQLs, modDatabase.AppGetDB)
        SQLcmd.CommandType = CommandType.StoredProcedure

        SQLParam = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
        SQLParam.Direction = ParameterDirection.Output
        SQLcmd.Parameters.Add(SQLParam)

        ' This is the same document code used for order numbering, so all rows are tied to that
        ' numbering sequence.
        SQLParam = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
        SQLParam.Value = "PLAC"
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
        SQLParam.Value = NALOG
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
        SQLParam.Value = DatNalog
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
        SQLParam.Value = KONTO
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
        SQLParam.Value = 0
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
        ' PartnerID is 0 for one particular company short name and 1 for every other company.
        If MojaFirma.ShortName = "DRAVELIA" Then
            SQLParam.Value = 0
        Else
            SQLParam.Value = 1
        End If
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
        ' The integer order number is stored as the document reference text, so @DOK matches
        ' @NALOG.
        SQLParam.Value = NALOG
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
        ' The document date is the same as the order date.
        SQLParam.Value = DatNalog
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
        ' FormatNumber rounds to two decimals but returns text with culture-specific grouping. For
        ' example, 1234.567 becomes "1,234.57" under comma grouping. The Float parameter converts
        ' that text when the command runs, so the result depends on the current culture.
        SQLParam.Value = FormatNumber(DUGUJE, 2)
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
        SQLParam.Value = FormatNumber(POTRAZUJE, 2)
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
        SQLParam.Value = 0
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
        SQLParam.Value = 0
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
        ' The description is a resource text plus MyPeriod, truncated to the 64 characters the
        ' parameter allows. The caller must set MyPeriod beforehand.
        SQLParam.Value = LoadRes(372, -1) & " " & MyPeriod
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
        SQLParam.Value = ""
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
        SQLParam.Value = 0
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
        SQLParam.Value = 0
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
        SQLParam.Value = 0
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
        ' The English description uses the same period label. The parameter also caps it at 64
        ' characters.
        SQLParam.Value = "Salaries " & MyPeriod
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
        SQLParam.Value = 0
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
        SQLParam.Value = 0
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
        SQLParam.Value = 0
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@SOE", SqlDbType.Bit)
        SQLParam.Value = 0
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Int)
        ' ObrJedID 1 marks rows written by this method. SnimiStavkuRS sends 2 instead.
        SQLParam.Value = 1
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@PDVPovrat", SqlDbType.Bit)
        SQLParam.Value = 0
        SQLcmd.Parameters.Add(SQLParam)

        ' Each row is a separate round trip with no transaction started here. If a call fails,
        ' rows already written for the same order number remain.
        SQLcmd.ExecuteNonQuery()
        SQLcmd.Dispose()
    End Sub

    ''' <summary>
    ''' Writes the same ledger row as SnimiStavku with three differences: ProjectID is 1, PartnerID
    ''' is always 0 and ObrJedID is 2. The zero check, date, descriptions and amount formatting are
    ''' the same.
    ''' </summary>
    Private Sub SnimiStavkuRS(ByVal NALOG As Integer, ByVal KONTO As String, ByVal DUGUJE As Double, ByVal POTRAZUJE As Double)
        If DUGUJE = 0 And POTRAZUJE = 0 Then Exit Sub
        'MAIN COMMAND & PARAMETER VAR
        Dim SQLcmd As System.Data.SqlClient.SqlCommand
        Dim SQLParam As System.Data.SqlClient.SqlParameter
        'STR VAR
        Dim SQLs As String = ""
        Dim DatNalog As Date = CDate(FormatDateTime(Now, DateFormat.ShortDate))

        SQLs = "GKMasterNew"
        SQLcmd = New SqlClient.SqlCommand(SQLs, modDatabase.AppGetDB)
        SQLcmd.CommandType = CommandType.StoredProcedure

        SQLParam = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
        SQLParam.Direction = ParameterDirection.Output
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
        SQLParam.Value = "PLAC"
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
        SQLParam.Value = NALOG
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
        SQLParam.Value = DatNalog
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
        SQLParam.Value = KONTO
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
        ' Fixed at 1 here, while SnimiStavku sends 0.
        SQLParam.Value = 1
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
        ' No company check is made here, unlike SnimiStavku.
        SQLParam.Value = 0
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
        SQLParam.Value = NALOG
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
        SQLParam.Value = DatNalog
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
        SQLParam.Value = FormatNumber(DUGUJE, 2)
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
        SQLParam.Value = FormatNumber(POTRAZUJE, 2)
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
        SQLParam.Value = 0
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
        SQLParam.Value = 0
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
        SQLParam.Value = LoadRes(372, -1) & " " & MyPeriod
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
        SQLParam.Value = ""
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
        SQLParam.Value = 0
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
        SQLParam.Value = 0
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
        SQLParam.Value = 0
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
        SQLParam.Value = "Salaries " & MyPeriod
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
        SQLParam.Value = 0
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
        SQLParam.Value = 0
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
        SQLParam.Value = 0
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@SOE", SqlDbType.Bit)
        SQLParam.Value = 0
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Int)
        ' The value 2 separates these rows from the ones SnimiStavku writes with 1.
        SQLParam.Value = 2
        SQLcmd.Parameters.Add(SQLParam)

        SQLParam = New SqlClient.SqlParameter("@PDVPovrat", SqlDbType.Bit)
        SQLParam.Value = 0
        SQLcmd.Parameters.Add(SQLParam)

        SQLcmd.ExecuteNonQuery()
        SQLcmd.Dispose()
    End Sub


#End Region


End Class
