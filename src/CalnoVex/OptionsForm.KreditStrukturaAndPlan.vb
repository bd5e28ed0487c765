' These routines load data for reports and hand a DataSet to OpenReport, each over a connection
' from AppGetDB and with the wait cursor shown. TenderiSingleKreditStruktura runs three queries
' for the tender in MyID into one DataSet: repayment schedule rows, ledger payments placed in
' Rata, and ledger closings placed in Zatvoreno. It then reformats codes and, for a selected
' project, passes amounts through GetKurs. Plan and PLMN_Obracun pass a stored procedure's result
' straight to a report. Dinamicki turns each row of PLAN_Dinamicki into two text bar charts scaled
' from values found across all rows.
Imports System.Data.SqlClient
Partial Public Class OptionsForm
    Inherits System.Windows.Forms.Form

    Private Sub TenderiSingleKreditStruktura()

        Dim DB As SqlConnection
        Dim sql As String
        Dim SqlCMD As SqlCommand
        Dim prm As SqlParameter
        Dim ds As New DataSet
        Dim da As SqlDataAdapter
        Dim i As Integer = 0

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' Called with the same tender ID before any of the three queries below is run.
        Kredit_Zatvaranja(MyID)
        ' The first query reads schedule rows with their project and partner. Zatvoreno and Rata
        ' are zero here so that its columns match, by name and order, the two ledger queries that
        ' follow.
        sql = "SELECT dbo.tblTenderi.TenderID, dbo.tblProjects.ProjectShortName, dbo.tblTenderi.WBCode, dbo.tblTenderi.NazivEng, dbo.tblTenderi.NazivLoc,  " & vbNewLine
        sql = sql & " dbo.tblPartners.PartnerName, dbo.tblTenderi.SignedOn, dbo.tblTenderi.Ugovoreno, dbo.tblTenderi.Aneks, CAST(dbo.tblTenderi.KR_Metod AS NVARCHAR) AS KR_METOD,  " & vbNewLine
        sql = sql & " CAST(dbo.tblTenderi.KR_VrstaObracuna AS nvarchar) AS KR_VrstaObracuna, dbo.tblTenderi.KR_Kamata, dbo.tblTenderi.KR_EurBor,  " & vbNewLine
        sql = sql & " dbo.tblTenderi.KR_NoPayments, dbo.tblTenderi.KR_PrvaGlavnica, dbo.tblTenderi.KR_PrvaKamata, CAST(dbo.tblTenderiOtplatni.RBr as nvarchar) AS RBR, dbo.tblTenderiOtplatni.Datum, dbo.tblTenderiOtplatni.Isplata,  " & vbNewLine
        sql = sql & " dbo.tblTenderiOtplatni.Glavnica, dbo.tblTenderiOtplatni.Kamata, dbo.tblTenderiOtplatni.KNS,dbo.tblTenderiOtplatni.VN, dbo.tblTenderiOtplatni.Nalog,  " & vbNewLine
        sql = sql & " 0.00 AS Zatvoreno, dbo.tblTenderiOtplatni.Balance, 0.00 AS Rata " & vbNewLine
        sql = sql & " FROM dbo.tblTenderi INNER JOIN " & vbNewLine
        sql = sql & " dbo.tblTenderiOtplatni ON dbo.tblTenderi.TenderID = dbo.tblTenderiOtplatni.TenderID INNER JOIN " & vbNewLine
        sql = sql & " dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID INNER JOIN " & vbNewLine
        sql = sql & " dbo.tblPartners ON dbo.tblTenderi.PartnerID = dbo.tblPartners.PartnerID " & vbNewLine
        ' Rows whose VN is NULL or empty are left out.
        sql = sql & " WHERE dbo.tblTenderi.TenderID = @TenderID AND ISNULL(dbo.tblTenderiOtplatni.VN,N'')<>N''  " & vbNewLine
        sql = sql & " ORDER BY dbo.tblTenderiOtplatni.Datum, dbo.tblTenderiOtplatni.ISPLATA " & vbNewLine

        DB = AppGetDB()
        SqlCMD = New SqlCommand(sql, DB)
        SqlCMD.CommandType = CommandType.Text

        prm = New SqlParameter("@TenderID", SqlDbType.Int)
        prm.Value = MyID
        SqlCMD.Parameters.Add(prm)

        da = New SqlDataAdapter(SqlCMD)

        ' Fill with no table name writes into the DataSet's default table, so the next two fills
        ' add their rows to the same ds.Tables(0). Rows stay grouped by query, each group sorted
        ' only within itself.
        da.Fill(ds)
        da.Dispose()



        ' The second query reads ledger entries tied to the tender through UgovorID, on accounts
        ' of type 3 or 4 with TRANS 5. POTRAZUJE goes into Rata, and every schedule amount is
        ' zero.
        sql = "SELECT     dbo.tblTenderi.TenderID, dbo.tblProjects.ProjectShortName, dbo.tblTenderi.WBCode, dbo.tblTenderi.NazivEng, dbo.tblTenderi.NazivLoc, "
        sql = sql & "                      dbo.tblPartners.PartnerName, dbo.tblTenderi.SignedOn, dbo.tblTenderi.Ugovoreno, dbo.tblTenderi.Aneks, "
        sql = sql & "                     CAST(dbo.tblTenderi.KR_Metod AS NVARCHAR) AS KR_METOD, CAST(dbo.tblTenderi.KR_VrstaObracuna AS nvarchar) AS KR_VrstaObracuna, "
        sql = sql & "                      dbo.tblTenderi.KR_Kamata, dbo.tblTenderi.KR_EurBor, dbo.tblTenderi.KR_NoPayments, dbo.tblTenderi.KR_PrvaGlavnica, "
        sql = sql & "                      dbo.tblTenderi.KR_PrvaKamata, 0 AS RBR, dbo.tblGkMaster.DATDOK AS Datum, 0.00 AS Isplata, 0.00 AS Glavnica, 0.00 AS Kamata,0.00 AS KNS, "
        sql = sql & "                      dbo.tblGkMaster.VNID AS VN, dbo.tblGkMaster.NALOG, 0.00 AS Zatvoreno, 0.00 AS Balance, dbo.tblGkMaster.POTRAZUJE AS Rata "
        sql = sql & "FROM         dbo.tblTenderi INNER JOIN "
        sql = sql & "                      dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID INNER JOIN "
        sql = sql & "                      dbo.tblPartners ON dbo.tblTenderi.PartnerID = dbo.tblPartners.PartnerID INNER JOIN "
        sql = sql & "                      dbo.tblGkMaster ON dbo.tblTenderi.TenderID = dbo.tblGkMaster.UgovorID INNER JOIN "
        sql = sql & "                      dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        sql = sql & "WHERE     (dbo.tblTenderi.TenderID = @TenderID) AND (dbo.tblKonta.KontoTypeID = 3 OR "
        sql = sql & "                      dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.TRANS = 5) "
        sql = sql & "ORDER BY dbo.tblGkMaster.DATDOK "



        ' A new command is built on the same connection, so the parameter has to be added again to
        ' its own collection.
        SqlCMD = New SqlCommand(sql, DB)
        SqlCMD.CommandType = CommandType.Text

        prm = New SqlParameter("@TenderID", SqlDbType.Int)
        prm.Value = MyID
        SqlCMD.Parameters.Add(prm)

        da = New SqlDataAdapter(SqlCMD)

        da.Fill(ds)
        da.Dispose()

        ' The third query is the same as the second except that it takes TRANS 1 or 11 and puts
        ' DUGUJE into Zatvoreno.
        sql = "SELECT     dbo.tblTenderi.TenderID, dbo.tblProjects.ProjectShortName, dbo.tblTenderi.WBCode, dbo.tblTenderi.NazivEng, dbo.tblTenderi.NazivLoc, "
        sql = sql & "                      dbo.tblPartners.PartnerName, dbo.tblTenderi.SignedOn, dbo.tblTenderi.Ugovoreno, dbo.tblTenderi.Aneks, "
        sql = sql & "                      CAST(dbo.tblTenderi.KR_Metod AS NVARCHAR) AS KR_METOD, CAST(dbo.tblTenderi.KR_VrstaObracuna AS nvarchar) AS KR_VrstaObracuna, "
        sql = sql & "                      dbo.tblTenderi.KR_Kamata, dbo.tblTenderi.KR_EurBor, dbo.tblTenderi.KR_NoPayments, dbo.tblTenderi.KR_PrvaGlavnica, "
        sql = sql & "                      dbo.tblTenderi.KR_PrvaKamata, 0 AS RBR, dbo.tblGkMaster.DATDOK AS Datum, 0.00 AS Isplata, 0.00 AS Glavnica, 0.00 AS Kamata,0.00 AS KNS, "
        sql = sql & "                      dbo.tblGkMaster.VNID AS VN, dbo.tblGkMaster.NALOG, dbo.tblGkMaster.DUGUJE AS Zatvoreno, 0.00 AS Balance, 0.00 AS Rata "
        sql = sql & "FROM         dbo.tblTenderi INNER JOIN "
        sql = sql & "                      dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID INNER JOIN "
        sql = sql & "                      dbo.tblPartners ON dbo.tblTenderi.PartnerID = dbo.tblPartners.PartnerID INNER JOIN "
        sql = sql & "                      dbo.tblGkMaster ON dbo.tblTenderi.TenderID = dbo.tblGkMaster.UgovorID INNER JOIN "
        sql = sql & "                      dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        sql = sql & "WHERE     (dbo.tblTenderi.TenderID = @TenderID) AND (dbo.tblKonta.KontoTypeID = 3 OR "
        sql = sql & "                      dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.TRANS = 1 OR "
        sql = sql & "                      dbo.tblGkMaster.TRANS = 11) "
        sql = sql & "ORDER BY dbo.tblGkMaster.DATDOK"
        SqlCMD = New SqlCommand(sql, DB)
        SqlCMD.CommandType = CommandType.Text

        prm = New SqlParameter("@TenderID", SqlDbType.Int)
        prm.Value = MyID
        SqlCMD.Parameters.Add(prm)

        da = New SqlDataAdapter(SqlCMD)
        da.Fill(ds)
        da.Dispose()

        ' Runs over the merged rows from all three queries. The two numeric codes, cast to text in
        ' SQL, are replaced by what VratiVrstuObracuna and VratiMetod return for them.
        Dim rc As Integer = ds.Tables(0).Rows.Count - 1
        For i = 0 To rc
            ds.Tables(0).Rows(i).Item("KR_VrstaObracuna") = VratiVrstuObracuna(ds.Tables(0).Rows(i).Item("KR_VrstaObracuna"))
            ds.Tables(0).Rows(i).Item("KR_METOD") = VratiMetod(ds.Tables(0).Rows(i).Item("KR_METOD"))
            ' VN is joined with NALOG, so VN "A" with NALOG 7 becomes "A-7". This must happen
            ' before the next line overwrites NALOG.
            ds.Tables(0).Rows(i).Item("VN") = ds.Tables(0).Rows(i).Item("VN") & "-" & ds.Tables(0).Rows(i).Item("NALOG")
            ' NALOG now holds the balance. On ledger rows the balance is 0.00.
            ds.Tables(0).Rows(i).Item("NALOG") = ds.Tables(0).Rows(i).Item("BALANCE")
        Next i


        ' Amounts are converted only when the combo's first entry is not selected. Contract
        ' amounts use SignedOn as their date, and row amounts use Datum.
        If cboProject.SelectedIndex <> 0 Then

            With ds.Tables(0)
                For i = 0 To .Rows.Count - 1
                    .Rows(i).Item("Ugovoreno") = GetKurs(cboProject.SelectedItem.ID, .Rows(i).Item("SignedOn"), .Rows(i).Item("Ugovoreno"))
                    .Rows(i).Item("Aneks") = GetKurs(cboProject.SelectedItem.ID, .Rows(i).Item("SignedOn"), .Rows(i).Item("Aneks"))
                    .Rows(i).Item("Isplata") = GetKurs(cboProject.SelectedItem.ID, .Rows(i).Item("Datum"), .Rows(i).Item("Isplata"))
                    .Rows(i).Item("Glavnica") = GetKurs(cboProject.SelectedItem.ID, .Rows(i).Item("Datum"), .Rows(i).Item("Glavnica"))
                    .Rows(i).Item("Kamata") = GetKurs(cboProject.SelectedItem.ID, .Rows(i).Item("Datum"), .Rows(i).Item("Kamata"))
                    .Rows(i).Item("KNS") = GetKurs(cboProject.SelectedItem.ID, .Rows(i).Item("Datum"), .Rows(i).Item("KNS"))
                    .Rows(i).Item("Zatvoreno") = GetKurs(cboProject.SelectedItem.ID, .Rows(i).Item("Datum"), .Rows(i).Item("Zatvoreno"))
                    .Rows(i).Item("Rata") = GetKurs(cboProject.SelectedItem.ID, .Rows(i).Item("Datum"), .Rows(i).Item("Rata"))
                Next i

            End With

        End If

        ' The combo text is passed as a report argument together with the "Struktura" label.
        OpenReport("TenderiSingleKredit", ds, "Struktura", cboProject.Text, "", "", "", "", "", "", "", "", "")

        ' The DataSet is disposed only after OpenReport has returned.
        ds.Dispose()

    End Sub
    ''' <summary>
    ''' Runs PLAN_Korisnici with no parameters and reports its rows unchanged.
    ''' </summary>
    Private Sub Plan()

        Dim db As SqlConnection
        Dim sql As String
        Dim SqlCMD As SqlCommand
        Dim ds As New DataSet
        Dim da As SqlDataAdapter

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        sql = "PLAN_Korisnici"
        db = AppGetDB()
        SqlCMD = New SqlCommand(sql, db)
        SqlCMD.CommandType = CommandType.StoredProcedure

        da = New SqlDataAdapter(SqlCMD)

        da.Fill(ds)
        da.Dispose()

        OpenReport("PLAN_Korisnici", ds, "", "", "", "", "", "", "", "", "", "", "")

        ds.Dispose()

    End Sub
    ''' <summary>
    ''' Builds two 102-character bar strings per row, AC from the DS_ columns and PL from the DP_
    ''' columns, using one shared scale so the bars can be compared row by row and with each other.
    ''' </summary>
    Private Sub Dinamicki()

        Dim db As SqlConnection
        Dim sql As String
        Dim SqlCMD As SqlCommand
        Dim ds As New DataSet
        Dim da As SqlDataAdapter
        ' Running minimum of DS_Assigned. Because it starts at 100, it never rises above 100.
        Dim srm As Integer = 100
        ' Running maximum of DS_WIP. Because it starts at 0, it never drops below 0.
        Dim srmIsc As Integer = 0
        Dim SrmAll As Integer = 0
        Dim mnd As Integer = 0
        ' Starting value for the earliest Received date. Any earlier real date replaces it, and
        ' with no dated rows it stays as it is.
        Dim mindate As Date = CDate("01/01/2090")
        ' Starting value for the latest Archive date, replaced by any later date.
        Dim MaxArchive As Date = CDate("01/01/2000")
        Dim NovoIsc, NovoDS, NovoAr As Date
        Dim ph As String = ""
        Dim Sign As String = Chr(219)

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        sql = "PLAN_Dinamicki"
        db = AppGetDB()
        SqlCMD = New SqlCommand(sql, db)
        SqlCMD.CommandType = CommandType.StoredProcedure

        da = New SqlDataAdapter(SqlCMD)

        da.Fill(ds)
        SqlCMD.Dispose()
        da.Dispose()

        ' A single pass collects the four extremes. NULL dates are skipped by comparing
        ' NullToPrazno against an empty string.
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            If ds.Tables(0).Rows(i).Item("DS_Assigned") < srm Then srm = ds.Tables(0).Rows(i).Item("DS_Assigned")
            If ds.Tables(0).Rows(i).Item("DS_WIP") > srmIsc Then srmIsc = ds.Tables(0).Rows(i).Item("DS_WIP")
            If NullToPrazno(ds.Tables(0).Rows(i).Item("Received")) <> "" Then If ds.Tables(0).Rows(i).Item("Received") < mindate Then mindate = ds.Tables(0).Rows(i).Item("Received")
            If NullToPrazno(ds.Tables(0).Rows(i).Item("Archive")) <> "" Then If ds.Tables(0).Rows(i).Item("Archive") > MaxArchive Then MaxArchive = ds.Tables(0).Rows(i).Item("Archive")
        Next i

        ' Span of the scale. For example, a minimum assigned of 20 and a maximum WIP of 220 give
        ' 200. With no rows it is 0 − 100 = −100.
        SrmAll = srmIsc - srm

        ' Marker dates fall at half, a quarter and three quarters of the span, counted in days
        ' after the earliest Received. A span of 200 gives 100, 50 and 150 days.
        NovoIsc = DateAdd(DateInterval.Day, CDbl(SrmAll * 0.5), CDate(mindate))
        NovoDS = DateAdd(DateInterval.Day, CDbl(SrmAll * 0.25), CDate(mindate))
        NovoAr = DateAdd(DateInterval.Day, CDbl(SrmAll * 0.75), CDate(mindate))

        ' The span becomes units per block, so 200 gives 2. CInt rounds a span of 50 or less down
        ' to 0, which is forced to 1 so the divisions below always have a nonzero divisor.
        SrmAll = CInt(SrmAll / 100) : If SrmAll = 0 Then SrmAll = 1

        ' Each bar is made of lead blocks for the start date, then ▓ for assigned, ░ for the NO
        ' value and spaces for WIP, then █ padding.
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1

            ph = ""

            ' Lead blocks count days from the earliest Received, one block per 10 days. For 35
            ' days, CInt(3.5) gives 4 blocks, and a missing Received gives none.
            If NullToPrazno(ds.Tables(0).Rows(i).Item("Received")) = "" Then mnd = 0 Else mnd = CInt(DateDiff(DateInterval.Day, mindate, ds.Tables(0).Rows(i).Item("Received")))
            mnd = CInt(mnd / 10)
            For ix As Integer = 1 To mnd
                ph = ph & "█"
            Next

            ' With a scale of 2, a DS_Assigned of 40 adds 20 ▓ characters.
            mnd = CInt(ds.Tables(0).Rows(i).Item("DS_Assigned") / SrmAll)
            For ix As Integer = 1 To mnd
                ph = ph & "▓"
            Next

            mnd = CInt(ds.Tables(0).Rows(i).Item("DS_NO") / SrmAll)
            For ix As Integer = 1 To mnd
                ph = ph & "░"
            Next

            mnd = CInt(ds.Tables(0).Rows(i).Item("DS_WIP") / SrmAll)
            For ix As Integer = 1 To mnd
                ph = ph & " "
            Next

            ' Pads to 102 characters, so a 60-character bar gets 42 blocks. A bar already at 102
            ' or longer gets no padding and is not cut short.
            For ix As Integer = 1 To 100 - ph.Length + 2
                ph = ph & "█"
            Next

            ' AC and PL have to be columns in the procedure's result, since they are written by
            ' name.
            ds.Tables(0).Rows(i).Item("AC") = ph


            ph = ""
            If NullToPrazno(ds.Tables(0).Rows(i).Item("ReceivedPlan")) = "" Then mnd = 0 Else mnd = CInt(DateDiff(DateInterval.Day, mindate, ds.Tables(0).Rows(i).Item("ReceivedPlan")))
            ' Each block in the planned bar stands for 10 days, as in the actual bar. A missing ReceivedPlan
            ' gives no lead blocks.
            mnd = CInt(mnd / 10)
            For ix As Integer = 1 To mnd
                ph = ph & "█"
            Next

            ' The plan bar divides by the scale taken from the DS_ columns and not from the DP_
            ' values.
            mnd = CInt(ds.Tables(0).Rows(i).Item("DP_Assigned") / SrmAll)
            For ix As Integer = 1 To mnd
                ph = ph & "▓"
            Next

            mnd = CInt(ds.Tables(0).Rows(i).Item("DP_NO") / SrmAll)
            For ix As Integer = 1 To mnd
                ph = ph & "░"
            Next

            mnd = CInt(ds.Tables(0).Rows(i).Item("DP_WIP") / SrmAll)
            For ix As Integer = 1 To mnd
                ph = ph & " "
            Next

            For ix As Integer = 1 To 100 - ph.Length + 2
                ph = ph & "█"
            Next

            ds.Tables(0).Rows(i).Item("PL") = ph

        Next i


        ' Dates and the scale go to the report as strings from CStr, so their format follows the
        ' current culture.
        OpenReport("PLAN_Dinamicki", ds, CStr(mindate), CStr(MaxArchive), CStr(NovoIsc), CStr(NovoDS), CStr(NovoAr), CStr(SrmAll), "", "", "", "", "")

        ds.Dispose()

    End Sub
    ''' <summary>
    ''' The ID is the text of the first selected item in UgovoriODjelu_MN.LV. At least one item must
    ''' be selected, or SelectedItems(0) throws, and the text must convert to an integer when the
    ''' command runs.
    ''' </summary>
    Private Sub PLMN_Obracun()

        Dim db As SqlConnection
        Dim sql As String
        Dim SqlCMD As SqlCommand
        Dim prm As SqlParameter
        Dim ds As New DataSet
        Dim da As SqlDataAdapter

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        sql = "UgovoriODjeluReport_MN"
        db = AppGetDB()
        SqlCMD = New SqlCommand(sql, db)
        SqlCMD.CommandType = CommandType.StoredProcedure
        prm = New SqlParameter("@ID", SqlDbType.Int)
        prm.Value = UgovoriODjelu_MN.LV.SelectedItems(0).Text
        SqlCMD.Parameters.Add(prm)


        da = New SqlDataAdapter(SqlCMD)

        da.Fill(ds)
        da.Dispose()

        ' The result goes to the report under the procedure's own name, with every extra argument
        ' empty.
        OpenReport("UgovoriODjeluReport_MN", ds, "", "", "", "", "", "", "", "", "", "", "")

        ds.Dispose()

    End Sub

End Class
