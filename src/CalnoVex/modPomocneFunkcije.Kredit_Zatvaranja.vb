' Reconciles a contract's repayment-plan rows in tblTenderiOtplatni with general-ledger postings
' in tblGkMaster, and records how much of each plan row is settled. It first stamps ledger
' document identifiers onto payout rows that have none. It then spreads the summed ledger credits
' over the contract's payout rows, and the summed ledger debits over its installment rows, each in
' date order. Both spreads fill rows oldest first, so a row is fully covered before any amount
' reaches a later one. Every statement runs on the connection from AppGetDB, and each UPDATE is
' sent immediately, one row at a time.
Partial Module modPomocneFunkcije


    Friend Sub Kredit_Zatvaranja(ByVal TenderID As Integer)
        Dim SQL1 As String = ""
        Dim cmd As SqlClient.SqlCommand
        Dim param As SqlClient.SqlParameter
        Dim daTen As DataTable
        Dim daOtp As DataTable
        Dim Izvrseno As Double = 0
        Dim ZadnjiI As Double = 0
        Dim i As Integer = 0

        ' Matches payout rows that still have no VN to TRANS 5 ledger lines of the same contract,
        ' on account types 3 or 4, whose credit equals the payout amount. The WHERE clause has no
        ' TenderID filter, so this pass covers every contract, not only the one passed in. If one
        ' plan row matches several ledger lines, it comes back several times and the last UPDATE
        ' for it wins.
        SQL1 = "SELECT dbo.tblTenderiOtplatni.ID, dbo.tblTenderiOtplatni.TenderID, dbo.tblGkMaster.VNID, dbo.tblGkMaster.NALOG, dbo.tblGkMaster.POTRAZUJE,  " & _
                " dbo.tblTenderiOtplatni.Isplata, dbo.tblTenderiOtplatni.VN AS VN_OTP, dbo.tblTenderiOtplatni.Nalog AS NALOG_OTP " & _
                " FROM dbo.tblGkMaster INNER JOIN " & _
                " dbo.tblTenderiOtplatni ON dbo.tblGkMaster.UgovorID = dbo.tblTenderiOtplatni.TenderID AND  " & _
                " dbo.tblGkMaster.POTRAZUJE = dbo.tblTenderiOtplatni.Isplata INNER JOIN " & _
                " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto " & _
                " WHERE (dbo.tblTenderiOtplatni.Isplata <> 0) AND (dbo.tblKonta.KontoTypeID = 3 OR " & _
                " dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.TRANS = 5) AND (ISNULL(dbo.tblTenderiOtplatni.VN, N'') = N'') "
        cmd = New SqlClient.SqlCommand(SQL1, AppGetDB)
        cmd.CommandType = CommandType.Text
        daTen = New DataTable
        Dim dtATen As New SqlClient.SqlDataAdapter(cmd)
        dtATen.Fill(daTen)
        cmd.Dispose()
        dtATen.Dispose()
        ' Copies the matched ledger VNID and NALOG onto the plan row by its ID, so the ISNULL test
        ' on VN excludes that row on later calls.
        For i = 0 To daTen.Rows.Count - 1
            SQL1 = "UPDATE dbo.tblTenderiOtplatni "
            SQL1 += "SET VN = @VN, Nalog = @NALOG "
            SQL1 += "WHERE (ID = @ID) "
            cmd = New SqlClient.SqlCommand(SQL1, AppGetDB)
            cmd.CommandType = CommandType.Text

            param = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
            param.Value = daTen.Rows(i)("ID")
            cmd.Parameters.Add(param)

            param = New SqlClient.SqlParameter("@VN", SqlDbType.NVarChar, 4)
            param.Value = daTen.Rows(i)("VNID")
            cmd.Parameters.Add(param)

            param = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
            param.Value = daTen.Rows(i)("NALOG")
            cmd.Parameters.Add(param)

            cmd.ExecuteNonQuery()
            cmd.Dispose()
        Next
        daTen.Dispose()

        ' Payout rows of this contract, oldest first; the DATUM order decides which rows are
        ' settled before others.
        SQL1 = "SELECT * FROM dbo.tblTenderiOtplatni WHERE Isplata<>0 AND TenderID=" & TenderID & " ORDER BY DATUM"
        cmd = New SqlClient.SqlCommand(SQL1, AppGetDB)
        cmd.CommandType = CommandType.Text
        daOtp = New DataTable
        Dim dtAOtp As New SqlClient.SqlDataAdapter(cmd)
        dtAOtp.Fill(daOtp)
        cmd.Dispose()
        dtAOtp.Dispose()

        ' Total credit posted against this contract on TRANS 5 lines of account types 3 or 4; this
        ' is the pool spread over the payout rows below.
        SQL1 = "SELECT SUM(dbo.tblGkMaster.POTRAZUJE) AS Iznos "
        SQL1 += " FROM dbo.tblGkMaster INNER JOIN "
        SQL1 += " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        SQL1 += " WHERE (dbo.tblKonta.KontoTypeID = 3 OR "
        SQL1 += " dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.UgovorID = " & TenderID & ") AND (dbo.tblGkMaster.TRANS = 5) "
        cmd = New SqlClient.SqlCommand(SQL1, AppGetDB)
        cmd.CommandType = CommandType.Text
        Izvrseno = NullToNula(cmd.ExecuteScalar)
        cmd.Dispose()
        Izvrseno = FMDec(Izvrseno, 2)
        For i = 0 To daOtp.Rows.Count - 1
            ' When a row's payout is at least the remaining pool, the row takes the whole pool and
            ' later rows get nothing; otherwise the row is fully covered and the pool shrinks by
            ' its amount. Example: a pool of 150 over payouts of 100, 80 and 50 gives Zatvoreno
            ' values of 100, 50 and 0. Equal amounts take the first branch.
            If FMDec(daOtp.Rows(i)("Isplata"), 2) >= FMDec(Izvrseno, 2) Then
                daOtp.Rows(i)("Zatvoreno") = FMDec(Izvrseno, 2)
                Izvrseno = 0
            ElseIf FMDec(daOtp.Rows(i)("Isplata"), 2) < FMDec(Izvrseno, 2) Then
                daOtp.Rows(i)("Zatvoreno") = FMDec(daOtp.Rows(i)("Isplata"), 2)
                Izvrseno = FMDec(Izvrseno, 2) - FMDec(daOtp.Rows(i)("Isplata"), 2)
                Izvrseno = FMDec(Izvrseno, 2)
            End If
            ' Zatvoreno is set on the in-memory row first and then read back for the parameter;
            ' the row ID is concatenated straight from the loaded table.
            SQL1 = "UPDATE dbo.tblTenderiOtplatni SET " & _
                    " Zatvoreno = @Zatvoreno" & _
                    " WHERE ID=" & daOtp.Rows(i)("ID")
            cmd = New SqlClient.SqlCommand(SQL1, AppGetDB)
            cmd.CommandType = CommandType.Text
            param = New SqlClient.SqlParameter("@Zatvoreno", SqlDbType.Float)
            param.Value = FMDec(daOtp.Rows(i)("Zatvoreno"), 2)
            cmd.Parameters.Add(param)
            cmd.ExecuteNonQuery()
            cmd.Dispose()
        Next i

        ' Installment rows (Isplata = 0) of the same contract, oldest first; these are settled
        ' against debits instead of credits.
        SQL1 = "SELECT * FROM dbo.tblTenderiOtplatni WHERE Isplata=0 AND TenderID=" & TenderID & " ORDER BY DATUM"
        cmd = New SqlClient.SqlCommand(SQL1, AppGetDB)
        cmd.CommandType = CommandType.Text
        Dim daOtpktv As DataTable = New DataTable
        Dim dtAOtpKtv As New SqlClient.SqlDataAdapter(cmd)
        dtAOtpKtv.Fill(daOtpktv)
        cmd.Dispose()
        dtAOtpKtv.Dispose()

        ' Total debit on TRANS 1 or 111 lines of account types 3 or 4 for this contract; this is
        ' the pool for the installments.
        SQL1 = "SELECT SUM(dbo.tblGkMaster.DUGUJE) AS Iznos "
        SQL1 += " FROM dbo.tblGkMaster INNER JOIN "
        SQL1 += " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto "
        SQL1 += " WHERE (dbo.tblKonta.KontoTypeID = 3 OR "
        SQL1 += " dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.UgovorID = " & TenderID & ") AND (dbo.tblGkMaster.TRANS = 1 OR dbo.tblGkMaster.TRANS = 111) "
        cmd = New SqlClient.SqlCommand(SQL1, AppGetDB)
        cmd.CommandType = CommandType.Text
        ZadnjiI = NullToNula(cmd.ExecuteScalar)
        cmd.Dispose()
        ZadnjiI = FMDec(ZadnjiI, 2)
        For i = 0 To daOtpktv.Rows.Count - 1
            ' Uses the same spreading as for payouts, but a row's amount is Glavnica plus Kamata
            ' plus KNS; only KNS goes through NullToNula before the sum. Example: a pool of 500
            ' over installments of 300 and 300 gives Zatvoreno values of 300 and 200.
            If FMDec(daOtpktv.Rows(i)("Glavnica"), 2) + FMDec(daOtpktv.Rows(i)("Kamata"), 2) + FMDec(NullToNula(daOtpktv.Rows(i)("KNS")), 2) >= FMDec(ZadnjiI, 2) Then
                daOtpktv.Rows(i)("Zatvoreno") = FMDec(ZadnjiI, 2)
                ZadnjiI = 0
            ElseIf FMDec(daOtpktv.Rows(i)("Glavnica"), 2) + FMDec(daOtpktv.Rows(i)("Kamata"), 2) + FMDec(NullToNula(daOtpktv.Rows(i)("KNS")), 2) < FMDec(ZadnjiI, 2) Then
                daOtpktv.Rows(i)("Zatvoreno") = FMDec(daOtpktv.Rows(i)("Glavnica"), 2) + FMDec(daOtpktv.Rows(i)("Kamata"), 2) + FMDec(NullToNula(daOtpktv.Rows(i)("KNS")), 2)
                ZadnjiI = FMDec(ZadnjiI, 2) - (FMDec(daOtpktv.Rows(i)("Glavnica"), 2) + FMDec(daOtpktv.Rows(i)("Kamata"), 2) + FMDec(NullToNula(daOtpktv.Rows(i)("KNS")), 2))
                ZadnjiI = FMDec(ZadnjiI, 2)
            End If
            SQL1 = "UPDATE dbo.tblTenderiOtplatni SET " & _
                    " Zatvoreno = @Zatvoreno" & _
                    " WHERE ID=" & daOtpktv.Rows(i)("ID")
            cmd = New SqlClient.SqlCommand(SQL1, AppGetDB)
            cmd.CommandType = CommandType.Text
            param = New SqlClient.SqlParameter("@Zatvoreno", SqlDbType.Float)
            param.Value = FMDec(daOtpktv.Rows(i)("Zatvoreno"), 2)
            cmd.Parameters.Add(param)
            cmd.ExecuteNonQuery()
            cmd.Dispose()
        Next i


        daOtp.Dispose()
        daOtpktv.Dispose()
    End Sub


End Module
