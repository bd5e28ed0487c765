' Posts the payment order selected in LVZag to the general ledger. Knjizi asks the user to
' confirm. It reads the order's header row from tblPaymentOrdersZag_MN and its DC=0 item rows from
' tblPaymentOrdersSta_MN, and takes the next order number from PredloziSljedeciBrojNaloga. Then,
' inside one transaction, it calls the GKMasterNew stored procedure for each nonzero amount on
' each item row and sets knjizeno=1 on the header. All commands run on the shared AppGetDB
' connection, so the reads and the number lookup finish before the transaction opens. On success
' the form closes and a message is shown; on any error the transaction is rolled back and the
' exception goes up to the caller.
Imports System.Data.SqlClient.SqlDbType
Imports System.Data
Imports System.Data.SqlClient
Partial Public Class PaymentOrders_MN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns one order into ledger entries. Each item row can produce up to three GKMasterNew
    ''' calls, and every entry shares the header's VNID, DATUM, ProjectID, PartnerID and UgovorID,
    ''' plus one order number for the whole run.
    ''' </summary>
    Private Sub Knjizi()
        ' Without a selection there is nothing to post, and every later step reads the first
        ' selected item, so the method stops here.
        If Me.LVZag.SelectedItems.Count = 0 Then Exit Sub
        ' Column 5 of the selected row decides the prompt. When it equals the text from
        ' LoadRes(56, -1), a fixed prompt is shown. Otherwise the prompt names the order by its
        ' first column and column 1, joined with a dash.
        If Me.LVZag.SelectedItems(0).SubItems(5).Text = LoadRes(56, -1) Then
            Call ShowYesNo(LoadRes(660, -1), LoadRes(527, -1), LoadRes(17, -1))
        Else
            Call ShowYesNo(LoadRes(661, -1), Me.LVZag.SelectedItems(0).Text + "-" + Me.LVZag.SelectedItems(0).SubItems(1).Text, LoadRes(17, -1))
        End If

        ' The answer from ShowYesNo is read from gYesNo; zero ends the method before any database
        ' work.
        If gYesNo = 0 Then Exit Sub

        Dim dt As DataTable
        Dim dt2 As DataTable
        Dim cmd As SqlClient.SqlCommand
        Dim da As SqlClient.SqlDataAdapter
        Dim strSQL As String
        Dim sParam As SqlParameter
        Dim cntStavke As Int32 = 0
        Dim BrojNaloga As Integer
        ' Starts as Nothing and is only assigned at BeginTransaction, so the Catch block can only
        ' run after tran exists.
        Dim tran As SqlClient.SqlTransaction = Nothing

        dt = New DataTable
        dt2 = New DataTable

        strSQL = "SELECT * FROM dbo.tblPaymentOrdersZag_MN WHERE " + _
                 "ZagID=@ZagID"
        cmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        ' The first column text of the selected item is used as the ZagID. The same text keys the
        ' item query and the final UPDATE, so all three statements refer to the same order.
        cmd.Parameters.AddWithValue("@ZagID", Me.LVZag.SelectedItems(0).Text)
        da = New SqlClient.SqlDataAdapter(cmd)
        da.Fill(dt)
        ' The adapter has finished its read, so the command is disposed before the next query
        ' reuses the variable.
        cmd.Dispose() : cmd = Nothing : da.Dispose()


        ' Details is overwritten only in the in-memory row and is never saved back; its new value
        ' later decides @SOE for the IDA and VLADA entries. Row 0 is read without checking the row
        ' count, so the selected ZagID must exist in the header table. The order number below is
        ' fetched at this point, before the transaction opens.
        dt.Rows(0).Item("Details") = CheckDefaultSOE(dt.Rows(0).Item("UgovorID"))

        'odredi novi broj naloga
        BrojNaloga = Me.PredloziSljedeciBrojNaloga(dt.Rows(0).Item("VNID"))

        'dt ima zaglavlje, sad treba dohvatiti stavke.
        strSQL = "SELECT * FROM dbo.tblPaymentOrdersSta_MN WHERE ZagID=@ZagID AND DC=0"
        ' Only item rows with DC=0 are loaded, so rows with any other DC value get no ledger
        ' entries.
        cmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@ZagID", Me.LVZag.SelectedItems(0).Text)
        da = New SqlClient.SqlDataAdapter(cmd)
        da.Fill(dt2)
        cmd.Dispose() : cmd = Nothing : da.Dispose() : da = Nothing


        ' The transaction opens only after both reads and the number lookup, because those
        ' commands are not given tran. SqlClient refuses to run a command that has no Transaction
        ' set while a local transaction is pending on its connection. For the same reason, each
        ' command below assigns cmd.Transaction before it executes.
        tran = AppGetDB.BeginTransaction()
        Try
        ' Example: a row with IDA 100, VLADA 50 and UKUPNO 150 writes three entries. Two go to
        ' KONTO with 100 and 50 in @POTRAZUJE, and one goes to PROTUKONTO with 150 in @DUGUJE. A
        ' row whose three amounts are all zero writes nothing.
        For cntStavke = 0 To dt2.Rows.Count - 1
            ' The IDA entry takes its source from the header's IzvorID1, uses TRANS 5, and carries
            ' the row's TrosakID and AktivnostID.
            If NullToNula(dt2.Rows(cntStavke).Item("IDA")) <> 0 Then
                strSQL = "GKMasterNew"
                cmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
                cmd.Transaction = tran
                cmd.CommandType = CommandType.StoredProcedure
                sParam = New SqlParameter("@ID", SqlDbType.Int)
                sParam.Direction = ParameterDirection.Output
                cmd.Parameters.Add(sParam)
                'sad dodajem zaglavlje od naloga.
                sParam = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
                sParam.Value = dt.Rows(0).Item("VNID")
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@NALOG", SqlDbType.Int)
                sParam.Value = BrojNaloga
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
                sParam.Value = dt.Rows(0).Item("DATUM")
                cmd.Parameters.Add(sParam)
                'sada dodajem stavke od naloga
                sParam = New SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
                sParam.Value = dt2.Rows(cntStavke).Item("KONTO")
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@ProjectID", SqlDbType.Int)
                sParam.Value = dt.Rows(0).Item("ProjectID")
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@PartnerID", SqlDbType.Int)
                sParam.Value = dt.Rows(0).Item("PartnerID")
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@DOK", SqlDbType.NVarChar, 32)
                sParam.Value = dt.Rows(0).Item("ZagID")
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
                sParam.Value = dt.Rows(0).Item("Datum")
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@DUGUJE", SqlDbType.Float)
                sParam.Value = FormatNumber(0, 2)
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@POTRAZUJE", SqlDbType.Float)
                ' FormatNumber rounds the amount to two decimals and returns it as text, so
                ' 123.456 becomes "123.46". The parameter is typed Float, so the text is converted
                ' when the command runs.
                sParam.Value = FormatNumber(dt2.Rows(cntStavke).Item("IDA"), 2)
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@PDVDa", SqlDbType.Float)
                sParam.Value = 0
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@PDVNe", SqlDbType.Float)
                sParam.Value = 0
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
                ' OPISLOC joins the text from LoadRes(328, -1), a space and the ZagID; OPISENG
                ' further down carries the same ZagID after fixed English text.
                sParam.Value = LoadRes(328, -1) + " " & dt.Rows(0).Item("ZagID")
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
                sParam.Value = ""
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@TRANS", SqlDbType.Int)
                sParam.Value = 5
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@IzvorID", SqlDbType.Int)
                sParam.Value = dt.Rows(0).Item("IzvorID1")
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@UgovorID", SqlDbType.Int)
                sParam.Value = dt.Rows(0).Item("UgovorID")
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
                sParam.Value = "Payment Order " & dt.Rows(0).Item("ZagID")
                cmd.Parameters.Add(sParam)
                '****EXTRA VODJENJE TROSKOVE PO IZVORIMA i AKTIVNOSTIMA*****
                sParam = New SqlParameter("@TrosakID", SqlDbType.Int)
                sParam.Value = dt2.Rows(cntStavke).Item("TrosakID")
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@AktivnostID", SqlDbType.Int)
                sParam.Value = dt2.Rows(cntStavke).Item("AktivnostID")
                cmd.Parameters.Add(sParam)
                '****EXTRA VODJENJE TROSKOVE PO IZVORIMA i AKTIVNOSTIMA*****

                sParam = New SqlParameter("@Knjizeno", SqlDbType.Bit)
                sParam.Value = 0 'Knjizeno-nema uplate
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@SOE", SqlDbType.Bit)
                ' Details holds whatever CheckDefaultSOE returned. Only a value equal to "0" gives
                ' @SOE 0; any other value gives 1.
                If dt.Rows(0).Item("Details") = "0" Then
                    sParam.Value = 0
                Else
                    sParam.Value = 1
                End If
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@ObrJedID", SqlDbType.Bit)
                sParam.Value = 1
                cmd.Parameters.Add(sParam)
                ' These commands share one transaction with the header update. If any call
                ' throws, the method stops before the header is marked posted, and entries
                ' already written are rolled back.
                cmd.ExecuteNonQuery() : cmd.Dispose() : cmd = Nothing
            End If

            ' This block has the same call shape as the IDA block. Only the amount column (VLADA)
            ' and the source (the header's IzvorID2) differ, and KONTO, TrosakID and AktivnostID
            ' again come from the item row.
            If NullToNula(dt2.Rows(cntStavke).Item("VLADA")) <> 0 Then
                strSQL = "GKMasterNew"
                cmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
                cmd.Transaction = tran
                cmd.CommandType = CommandType.StoredProcedure
                sParam = New SqlParameter("@ID", SqlDbType.Int)
                sParam.Direction = ParameterDirection.Output
                cmd.Parameters.Add(sParam)
                'sad dodajem zaglavlje od naloga.
                sParam = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
                sParam.Value = dt.Rows(0).Item("VNID")
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@NALOG", SqlDbType.Int)
                sParam.Value = BrojNaloga
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
                sParam.Value = dt.Rows(0).Item("DATUM")
                cmd.Parameters.Add(sParam)
                'sada dodajem stavke od naloga
                sParam = New SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
                sParam.Value = dt2.Rows(cntStavke).Item("KONTO")
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@ProjectID", SqlDbType.Int)
                sParam.Value = dt.Rows(0).Item("ProjectID")
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@PartnerID", SqlDbType.Int)
                sParam.Value = dt.Rows(0).Item("PartnerID")
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@DOK", SqlDbType.NVarChar, 32)
                sParam.Value = dt.Rows(0).Item("ZagID")
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
                sParam.Value = dt.Rows(0).Item("Datum")
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@DUGUJE", SqlDbType.Float)
                sParam.Value = FormatNumber(0, 2)
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@POTRAZUJE", SqlDbType.Float)
                sParam.Value = FormatNumber(dt2.Rows(cntStavke).Item("VLADA"), 2)
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@PDVDa", SqlDbType.Float)
                sParam.Value = 0
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@PDVNe", SqlDbType.Float)
                sParam.Value = 0
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
                sParam.Value = LoadRes(328, -1) + " " & dt.Rows(0).Item("ZagID")
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
                sParam.Value = ""
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@TRANS", SqlDbType.Int)
                sParam.Value = 5
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@IzvorID", SqlDbType.Int)
                sParam.Value = dt.Rows(0).Item("IzvorID2")
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@UgovorID", SqlDbType.Int)
                sParam.Value = dt.Rows(0).Item("UgovorID")
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
                sParam.Value = "Payment Order " & dt.Rows(0).Item("ZagID")
                cmd.Parameters.Add(sParam)
                '****EXTRA VODJENJE TROSKOVE PO IZVORIMA i AKTIVNOSTIMA*****
                sParam = New SqlParameter("@TrosakID", SqlDbType.Int)
                sParam.Value = dt2.Rows(cntStavke).Item("TrosakID")
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@AktivnostID", SqlDbType.Int)
                sParam.Value = dt2.Rows(cntStavke).Item("AktivnostID")
                cmd.Parameters.Add(sParam)
                '****EXTRA VODJENJE TROSKOVE PO IZVORIMA i AKTIVNOSTIMA*****

                sParam = New SqlParameter("@Knjizeno", SqlDbType.Bit)
                sParam.Value = 0 'Knjizeno-nema uplate
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@SOE", SqlDbType.Bit)
                If dt.Rows(0).Item("Details") = "0" Then
                    sParam.Value = 0
                Else
                    sParam.Value = 1
                End If
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@ObrJedID", SqlDbType.Bit)
                sParam.Value = 1
                cmd.Parameters.Add(sParam)
                cmd.ExecuteNonQuery() : cmd.Dispose() : cmd = Nothing
            End If

            ' This third entry is built differently from the two above. The UKUPNO amount goes
            ' into @DUGUJE with @POTRAZUJE at zero, and TRANS, IzvorID, TrosakID, AktivnostID and
            ' SOE are all 0 regardless of the header or Details.
            If NullToNula(dt2.Rows(cntStavke).Item("UKUPNO")) <> 0 Then
                strSQL = "GKMasterNew"
                cmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
                cmd.Transaction = tran
                cmd.CommandType = CommandType.StoredProcedure
                sParam = New SqlParameter("@ID", SqlDbType.Int)
                sParam.Direction = ParameterDirection.Output
                cmd.Parameters.Add(sParam)
                'sad dodajem zaglavlje od naloga.
                sParam = New SqlParameter("@VNID", SqlDbType.NVarChar, 4)
                sParam.Value = dt.Rows(0).Item("VNID")
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@NALOG", SqlDbType.Int)
                sParam.Value = BrojNaloga
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
                sParam.Value = dt.Rows(0).Item("DATUM")
                cmd.Parameters.Add(sParam)
                'sada dodajem stavke od naloga
                sParam = New SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
                ' KONTO for this entry comes from the item row's PROTUKONTO column, while the
                ' @PROTUKONTO parameter itself stays empty, as in the other two blocks.
                sParam.Value = dt2.Rows(cntStavke).Item("PROTUKONTO")
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@ProjectID", SqlDbType.Int)
                sParam.Value = dt.Rows(0).Item("ProjectID")
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@PartnerID", SqlDbType.Int)
                sParam.Value = dt.Rows(0).Item("PartnerID")
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@DOK", SqlDbType.NVarChar, 32)
                sParam.Value = dt.Rows(0).Item("ZagID")
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
                sParam.Value = dt.Rows(0).Item("Datum")
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@DUGUJE", SqlDbType.Float)
                sParam.Value = FormatNumber(dt2.Rows(cntStavke).Item("UKUPNO"), 2)
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@POTRAZUJE", SqlDbType.Float)
                sParam.Value = FormatNumber(0, 2)
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@PDVDa", SqlDbType.Float)
                sParam.Value = 0
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@PDVNe", SqlDbType.Float)
                sParam.Value = 0
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
                sParam.Value = LoadRes(328, -1) + " " & dt.Rows(0).Item("ZagID")
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
                sParam.Value = ""
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@TRANS", SqlDbType.Int)
                sParam.Value = 0
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@IzvorID", SqlDbType.Int)
                sParam.Value = 0
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@UgovorID", SqlDbType.Int)
                sParam.Value = dt.Rows(0).Item("UgovorID")
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
                sParam.Value = "Payment Order " & dt.Rows(0).Item("ZagID")
                cmd.Parameters.Add(sParam)
                '****EXTRA VODJENJE TROSKOVE PO IZVORIMA i AKTIVNOSTIMA*****
                sParam = New SqlParameter("@TrosakID", SqlDbType.Int)
                sParam.Value = 0
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@AktivnostID", SqlDbType.Int)
                sParam.Value = 0
                cmd.Parameters.Add(sParam)
                '****EXTRA VODJENJE TROSKOVE PO IZVORIMA i AKTIVNOSTIMA*****

                sParam = New SqlParameter("@Knjizeno", SqlDbType.Bit)
                sParam.Value = 0 'Knjizeno-nema uplate
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@SOE", SqlDbType.Bit)
                sParam.Value = 0
                cmd.Parameters.Add(sParam)
                sParam = New SqlParameter("@ObrJedID", SqlDbType.Bit)
                sParam.Value = 1
                cmd.Parameters.Add(sParam)
                cmd.ExecuteNonQuery() : cmd.Dispose() : cmd = Nothing
            End If

        Next
        ' The header is flagged only after every item row has been written, and inside the same
        ' transaction, so the flag and the entries commit or roll back together.
        strSQL = "UPDATE dbo.tblPaymentOrdersZag_MN SET knjizeno=1 WHERE " + _
         "ZagID=@ZagID"
        cmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        cmd.Transaction = tran
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@ZagID", Me.LVZag.SelectedItems(0).Text)
        cmd.ExecuteNonQuery()
        cmd.Dispose() : cmd = Nothing
        ' Commit is the last database step; the tables are disposed and the form closed only after
        ' it succeeds.
        tran.Commit()
        Catch ex As Exception
            ' Rollback undoes every GKMasterNew call and the flag. Throw then rethrows the same
            ' exception, so the data tables are not disposed, the form stays open and no message
            ' is shown.
            tran.Rollback()
            Throw
        End Try

        dt.Dispose() : dt = Nothing
        dt2.Dispose() : dt2 = Nothing

        ' Called only on the success path, after the commit.
        Sviraj("STAVKA")

        ' The form is closed first, and the message box from LoadRes(457, -1) appears afterwards.
        Me.Close()
        MsgBox(LoadRes(457, -1))

    End Sub

    ''' <summary>
    ''' Proposes the next order number for a VNID: the highest NALOG already in tblGKMaster for that
    ''' VNID, plus one. It runs on AppGetDB without a transaction, which is why Knjizi calls it
    ''' before opening one.
    ''' </summary>
    Private Function PredloziSljedeciBrojNaloga(ByVal VN As String) As Integer
        Dim MAX As Integer = 0
        Dim strSQL As String = ""
        Dim cmd As SqlClient.SqlCommand
        Dim rec As SqlClient.SqlDataReader
        strSQL = "SELECT MAX(NALOG) AS MMAX FROM dbo.tblGKMaster WHERE VNID=@VNID"
        cmd = New SqlClient.SqlCommand(strSQL, AppGetDB)
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@VNID", VN)
        ' The reader must be closed before another command can run on AppGetDB, so it is closed
        ' right after reading; disposing the command first leaves the reader still readable.
        rec = cmd.ExecuteReader
        cmd.Dispose() : cmd = Nothing
        ' The MAX aggregate returns a single row, so the loop body runs once. When the VNID has no
        ' rows yet, that row holds NULL, which is passed through NullToNula.
        While rec.Read
            MAX = NullToNula(rec.Item(0))
        End While
        rec.Close() : rec = Nothing

        ' Example: a stored maximum of 41 gives 42; a maximum that comes back as 0 gives 1 for the
        ' first order.
        MAX = MAX + 1
        Return MAX


    End Function


End Class
