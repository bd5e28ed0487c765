Partial Public Class UgovoriODjelu_MN
    Inherits Form

    ''' <summary>
    ''' Posts the contract selected in LV as one journal order of type "PLAC". For each of PIO,
    ''' POREZ, PRIREZ and NETO, the two shares first go on the POTRAZUJE side of the PL_MN_OB_
    ''' account and the full amount on the DUGUJE side of the PL_MN_TR_ account. Then the full
    ''' amount goes on the DUGUJE side of the PL_MN_OB_ account, and the same two shares go on the
    ''' POTRAZUJE side of KontoNaloga. That is 8 GKMasterNew calls that always run and 16 that run
    ''' only for a nonzero share, so between 8 and 24 lines, plus the update that flags the
    ''' contract, all in one transaction.
    ''' </summary>
    Private Sub Knjizi()
        ' Sat holds the text of each SELECT and of the UPDATE, and it holds the procedure name
        ' GKMasterNew for every journal line. It is reassigned before each command is built.
        Dim Sat As String
        ' SqlCmd is replaced by a new command for every query and journal line, and each command
        ' is disposed before the next one is created.
        Dim SqlCmd As SqlClient.SqlCommand
        ' prm is reassigned to a new SqlParameter for every parameter. A new object is needed each
        ' time because a parameter can belong to only one command's collection.
        Dim prm As SqlClient.SqlParameter

        ' Everything below reads LV.SelectedItems(0), so with no selection the posting stops
        ' before any prompt.
        If LV.SelectedItems.Count = 0 Then Exit Sub

        ' This branch applies when column 6 shows the text of resource 56. The test therefore
        ' depends on that column having been filled from the same resource string in the current
        ' language. That case gets a different confirmation text; otherwise the prompt names the
        ' LB and LV selections.
        If LV.SelectedItems(0).SubItems(6).Text = JeziciStuff.LoadRes(56) Then
            ' This prompt uses only resource texts and reads no selection.
            modPomocneFunkcije.ShowYesNo(JeziciStuff.LoadRes(660), JeziciStuff.LoadRes(527), JeziciStuff.LoadRes(17))
            ' ShowYesNo leaves the answer in modKonstante.gYesNo. A value of 0 ends the posting
            ' before any database access.
            If modKonstante.gYesNo = 0 Then Exit Sub
        Else
            ' This prompt reads LB.SelectedItems(0), so LB must have a selected item as well. The
            ' guard above only checks LV.
            modPomocneFunkcije.ShowYesNo(JeziciStuff.LoadRes(661), LB.SelectedItems(0).SubItems(1).Text & " - " & LV.SelectedItems(0).SubItems(1).Text & "/" & LV.SelectedItems(0).SubItems(2).Text, JeziciStuff.LoadRes(17))
            ' A 0 answer here also stops the posting before any query runs.
            If modKonstante.gYesNo = 0 Then Exit Sub
        End If


        ' dtKorisnik receives the tblUsers rows that match the LB selection and is released
        ' together with dtUgovor after the transaction.
        Dim dtKorisnik As New DataTable
        ' dtUgovor holds the contract row as stored in the table. Every amount, date and ID posted
        ' below comes from it, so text in the edit panel never reaches the ledger.
        Dim dtUgovor As New DataTable

        ' Like the second prompt, this query reads the LB selection, and it does so in both
        ' branches.
        Sat = "SELECT * FROM dbo.tblUsers WHERE UserID=@UserID"
        ' The lookup queries run on the connection from AppGetDB with no transaction, because none
        ' has begun yet.
        SqlCmd = New SqlClient.SqlCommand(Sat, modDatabase.AppGetDB())
        SqlCmd.CommandType = CommandType.Text
        ' AddWithValue types this parameter from the String Text of the selected LB item, so it is
        ' sent as nvarchar.
        SqlCmd.Parameters.AddWithValue("@UserID", LB.SelectedItems(0).Text)
        Dim SqlAdapt As New SqlClient.SqlDataAdapter(SqlCmd)
        ' Fill leaves the connection in the state it found it: it opens and closes the connection
        ' only if it was closed. An already open shared connection therefore stays open for the
        ' transaction.
        Call SqlAdapt.Fill(dtKorisnik)
        ' Neither the command nor the adapter is used again, and the filled table keeps its rows
        ' after both are disposed.
        SqlCmd.Dispose()
        SqlAdapt.Dispose()

        ' One order number is proposed before the transaction and reused on every journal line.
        ' All lines of this posting therefore share the same NALOG and the "PLAC" type.
        Dim PromNalog As Integer = PredloziSljedeciBrojNaloga("PLAC")

        ' The contract is read again from the table here instead of being taken from the form's
        ' controls.
        Sat = "SELECT * FROM dbo.tblUgovori_O_Djelu_MN WHERE ID=@ID"
        SqlCmd = New SqlClient.SqlCommand(Sat, modDatabase.AppGetDB())
        SqlCmd.CommandType = CommandType.Text
        ' The contract ID is the Text of the selected LV item, sent as a string. Every later step
        ' reads dtUgovor.Rows(0), so if no row matches, the first such read throws before the
        ' transaction starts.
        SqlCmd.Parameters.AddWithValue("@ID", LV.SelectedItems(0).Text)
        ' Only Rows(0) is ever read, so any further rows that match would be ignored.
        Dim SqlAdapt_Ugovor As New SqlClient.SqlDataAdapter(SqlCmd)
        Call SqlAdapt_Ugovor.Fill(dtUgovor)
        SqlCmd.Dispose()
        SqlAdapt_Ugovor.Dispose()

        ' All four lookups key on the contract's UgovorID as text. CStr throws on a DBNull
        ' UgovorID, and CInt throws on a result that is not numeric, both before the transaction.
        Dim Part_ID As Integer = CInt(modPomocneFunkcije.CheckUgovor_Partner(CStr(dtUgovor.Rows(0).Item("UgovorID"))))
        ' SOE_SS is later bound to the bit parameter @SOE on every journal line.
        Dim SOE_SS As Integer = CInt(modPomocneFunkcije.CheckUgovor_SOE_SS(CStr(dtUgovor.Rows(0).Item("UgovorID"))))
        ' Trosak_ID feeds the percent lookup just below and is sent as @TrosakID on every journal
        ' line.
        Dim Trosak_ID As Integer = CInt(modPomocneFunkcije.CheckUgovor_Trosak(CStr(dtUgovor.Rows(0).Item("UgovorID"))))
        ' Aktivnost_ID is used only as @AktivnostID on the journal lines.
        Dim Aktivnost_ID As Integer = CInt(modPomocneFunkcije.CheckUgovor_Aktivnost(CStr(dtUgovor.Rows(0).Item("UgovorID"))))

        ' CInt turns the result of GetPostoDatum into a whole percent using banker's rounding, so
        ' 37.5 becomes 38 and 62.5 becomes 62. No fractional percent reaches the split below. The
        ' percent decides the IzvorID share, and whatever is left goes to IzvorID2.
        Dim Postotak As Integer = CInt(modPomocneFunkcije.GetPostoDatum(Trosak_ID, CInt(dtUgovor.Rows(0).Item("ProjekatID")), CDate(dtUgovor.Rows(0).Item("Datum"))))

        ' The IzvorID share is rounded to cents before anything else uses it. For example,
        ' PIO_IZNOS 1234.56 at 40 percent gives 493.824, which is kept as 493.82. FormatNumber
        ' produces culture-formatted text with group separators, and CDbl reads it back under the
        ' same culture.
        Dim PIO_Dug As Double = CDbl(FormatNumber((dtUgovor.Rows(0).Item("PIO_IZNOS") * Postotak) / 100, 2))
        ' The IzvorID2 share is the unrounded total minus the already rounded IzvorID share. For
        ' an amount held in whole cents, the two shares therefore add back to the full amount
        ' exactly: 1234.56 - 493.82 = 740.74. The full-amount lines further down use the contract
        ' column directly and rely on this to match the shares.
        Dim PIO_Pot As Double = CDbl(FormatNumber(dtUgovor.Rows(0).Item("PIO_IZNOS") - PIO_Dug, 2))

        ' Same split as for PIO: the IzvorID share is rounded to cents and the remainder goes to
        ' IzvorID2. For example, POREZ_IZNOS 100.00 at 33 percent gives 33.00 and 67.00.
        Dim POREZ_Dug As Double = CDbl(FormatNumber((dtUgovor.Rows(0).Item("POREZ_IZNOS") * Postotak) / 100, 2))
        ' Because this is the total minus the rounded share, the two POREZ shares add back to
        ' POREZ_IZNOS when it is held in cents.
        Dim POREZ_Pot As Double = CDbl(FormatNumber(dtUgovor.Rows(0).Item("POREZ_IZNOS") - POREZ_Dug, 2))

        ' The column is read here as Prirez_IZNOS and further down as PRIREZ_IZNOS. DataRow lookup
        ' by name falls back to a case-insensitive match when exactly one column matches, so both
        ' spellings reach the same column.
        Dim PRIREZ_Dug As Double = CDbl(FormatNumber((dtUgovor.Rows(0).Item("Prirez_IZNOS") * Postotak) / 100, 2))
        ' For example, Prirez_IZNOS 37.61 at 40 percent gives 15.044, which is kept as 15.04 and
        ' leaves 22.57.
        Dim PRIREZ_Pot As Double = CDbl(FormatNumber(dtUgovor.Rows(0).Item("Prirez_IZNOS") - PRIREZ_Dug, 2))

        ' For example, NETO 2500.35 at 25 percent gives 625.0875, kept as 625.09, which leaves
        ' 1875.26 for IzvorID2.
        Dim NETO_Dug As Double = CDbl(FormatNumber((dtUgovor.Rows(0).Item("NETO") * Postotak) / 100, 2))
        ' The comments below follow one example at Postotak 40: PIO_IZNOS 1234.56, POREZ_IZNOS
        ' 250.75, Prirez_IZNOS 37.61 and NETO 3000.10, which split into 493.82/740.74,
        ' 100.30/150.45, 15.04/22.57 and 1200.04/1800.06. A DBNull in any of these four columns
        ' makes the arithmetic above throw, still before the transaction.
        Dim NETO_Pot As Double = CDbl(FormatNumber(dtUgovor.Rows(0).Item("NETO") - NETO_Dug, 2))

        ' Every command below gets its connection from AppGetDB again and passes Trans. SqlCommand
        ' rejects a transaction that began on a different connection, so AppGetDB must return this
        ' same open connection for the whole posting. While the transaction is pending, any
        ' command on this connection that runs without Trans throws.
        Dim MyCon As SqlClient.SqlConnection = modDatabase.AppGetDB()
        ' Trans is assigned just below and used by every command in the Try, by the Catch and by
        ' the Finally.
        Dim Trans As SqlClient.SqlTransaction

        ' Everything read above happens outside the transaction: the user row, the contract row,
        ' the lookups, the percent and the order number. A failure up to this point throws before
        ' any ledger call or the flag update has run. BeginTransaction needs MyCon to be open.
        Trans = MyCon.BeginTransaction

        ' Everything from the first journal line to the commit sits in this Try, so an exception
        ' from any journal call or from the flag update goes to the Catch.
        Try
            ' 1. STAVKA

            Sat = "GKMasterNew"
            ' PL_MN_OB_PIO gets the IzvorID share of PIO on the POTRAZUJE side. The command is
            ' built even when the share is zero; only its execution is skipped.
            SqlCmd = New SqlClient.SqlCommand(Sat, modDatabase.AppGetDB(), Trans)
            ' For a stored procedure call, SqlClient sends the parameters by name, so their order
            ' in the collection does not matter to the procedure.
            SqlCmd.CommandType = CommandType.StoredProcedure

            ' @ID is an output parameter, so no value is set before the call.
            prm = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
            prm.Direction = ParameterDirection.Output
            SqlCmd.Parameters.Add(prm)

            ' "PLAC" fills the four characters this parameter allows. Longer text would be cut to
            ' the declared size when sent.
            prm = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            prm.Value = "PLAC"
            SqlCmd.Parameters.Add(prm)

            ' The same PromNalog goes on every line, whether or not that line's call runs.
            prm = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
            prm.Value = PromNalog
            SqlCmd.Parameters.Add(prm)

            ' smalldatetime keeps only minutes and has a narrower range than DateTime. A contract
            ' date it cannot hold makes the call fail and rolls back the whole order.
            prm = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            ' The column is read here as DATUM and in the percent lookup as Datum. As with the
            ' PRIREZ column, both names resolve to one column of the row.
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' The account code comes from the MojaFirma settings, and @KONTO carries at most 16
            ' characters of it.
            prm.Value = SinglesStuff.MojaFirma.PL_MN_OB_PIO
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            ' ProjekatID is the same project that GetPostoDatum used to pick the percent.
            prm.Value = dtUgovor.Rows(0).Item("ProjekatID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
            ' Part_ID is the partner found for the contract's UgovorID before the transaction.
            prm.Value = Part_ID
            SqlCmd.Parameters.Add(prm)

            ' The contract ID is the document reference on every line of the order.
            prm = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            ' The Int ID goes into a 32-character NVarChar parameter, so it reaches the procedure
            ' as text.
            prm.Value = dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            ' The document date and the order date are the same contract DATUM on every line.
            prm = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
            ' FormatNumber returns text, so DUGUJE receives the string "0.00", and the Float
            ' parameter converts it to a number when the command runs.
            prm.Value = FormatNumber(0, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' The share is already rounded to cents, so formatting it again to two decimals leaves
            ' the value unchanged.
            prm.Value = FormatNumber(PIO_Dug, 2)
            SqlCmd.Parameters.Add(prm)

            ' PDVDa and PDVNe are 0 on every line of this order.
            prm = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            ' Both parts of this description come from language resources, so the stored text
            ' follows the current language. Anything beyond 64 characters is cut when sent.
            prm = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            prm.Value = JeziciStuff.LoadRes(663) & " " & JeziciStuff.LoadRes(328) & ": " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            ' PROTUKONTO is an empty string on every line of this order.
            prm = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            prm.Value = ""
            SqlCmd.Parameters.Add(prm)

            ' TRANS is 0 on every line except those against KontoNaloga, which carry 5.
            prm = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            ' Each share line carries IzvorID, and each matching remainder line carries IzvorID2.
            prm = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
            ' In the example, this share line posts 493.82 under IzvorID.
            prm.Value = dtUgovor.Rows(0).Item("IzvorID")
            SqlCmd.Parameters.Add(prm)

            ' UgovorID is sent here as Int, whereas the lookups above received it as text.
            prm = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("UgovorID")
            SqlCmd.Parameters.Add(prm)

            ' The English description is fixed text and does not follow the language resources.
            prm = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            prm.Value = "Payment Order/Salary " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
            prm.Value = Trosak_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
            prm.Value = Aktivnost_ID
            SqlCmd.Parameters.Add(prm)

            ' Every journal line is written with Knjizeno 0; only the contract row is flagged at
            ' the end.
            prm = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@SOE", SqlDbType.Bit)
            prm.Value = SOE_SS
            SqlCmd.Parameters.Add(prm)

            ' @ObrJedID is the bit value 1 on every line of this order.
            prm = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Bit)
            prm.Value = 1
            SqlCmd.Parameters.Add(prm)

            ' A zero share writes no line, so with Postotak 0 no IzvorID line exists for PIO. For
            ' example, PIO_IZNOS 0.01 at 30 percent rounds this share to 0.00, and only the
            ' IzvorID2 line of 0.01 is written.
            If PIO_Dug <> 0 Then
                ' Only the execution depends on the share. If the procedure fails here, the
                ' exception leaves the Try, and no later line or the flag update runs.
                SqlCmd.ExecuteNonQuery()
            End If
            ' The command is disposed whether or not it ran.
            SqlCmd.Dispose()

            ' 1. STAVKA PROTU

            Sat = "GKMasterNew"
            ' This is the remainder of the same PIO split, on PL_MN_OB_PIO again, POTRAZUJE side,
            ' with IzvorID2. Together with the previous line, this account's POTRAZUJE total
            ' equals PIO_IZNOS.
            SqlCmd = New SqlClient.SqlCommand(Sat, modDatabase.AppGetDB(), Trans)
            ' This command carries the same parameter set as the share line; only the amount and
            ' the IzvorID value differ.
            SqlCmd.CommandType = CommandType.StoredProcedure

            prm = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
            prm.Direction = ParameterDirection.Output
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            prm.Value = "PLAC"
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
            prm.Value = PromNalog
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' The remainder goes to the same PL_MN_OB_PIO account as the share, so both parts of
            ' the split land on one account.
            prm.Value = SinglesStuff.MojaFirma.PL_MN_OB_PIO
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("ProjekatID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
            prm.Value = Part_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            prm.Value = dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
            prm.Value = FormatNumber(0, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' PIO_Pot was computed before the transaction, and in the example it is 740.74.
            prm.Value = FormatNumber(PIO_Pot, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            prm.Value = JeziciStuff.LoadRes(663) & " " & JeziciStuff.LoadRes(328) & ": " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            prm.Value = ""
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
            ' If the contract has no IzvorID2, DBNull is passed on as SQL NULL. With Postotak at
            ' 100 the remainder is zero and this line is not written at all, so IzvorID2 only
            ' reaches the ledger when some remainder share is nonzero.
            prm.Value = dtUgovor.Rows(0).Item("IzvorID2")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("UgovorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            prm.Value = "Payment Order/Salary " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
            prm.Value = Trosak_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
            prm.Value = Aktivnost_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@SOE", SqlDbType.Bit)
            prm.Value = SOE_SS
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Bit)
            prm.Value = 1
            SqlCmd.Parameters.Add(prm)

            ' This share is zero when Postotak is 100 or PIO_IZNOS is zero, and then no line is
            ' written.
            If PIO_Pot <> 0 Then
                SqlCmd.ExecuteNonQuery()
            End If
            SqlCmd.Dispose()

            ' 2. STAVKA

            Sat = "GKMasterNew"
            ' PL_MN_TR_PIO takes the full PIO_IZNOS on the DUGUJE side under IzvorID alone,
            ' matching the two POTRAZUJE shares above.
            SqlCmd = New SqlClient.SqlCommand(Sat, modDatabase.AppGetDB(), Trans)
            ' This third PIO line is built like the other two, but its call always runs.
            SqlCmd.CommandType = CommandType.StoredProcedure

            prm = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
            prm.Direction = ParameterDirection.Output
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            prm.Value = "PLAC"
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
            prm.Value = PromNalog
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' PL_MN_TR_PIO receives only this one line in the order.
            prm.Value = SinglesStuff.MojaFirma.PL_MN_TR_PIO
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("ProjekatID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
            prm.Value = Part_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            prm.Value = dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
            ' The full amount is formatted straight from the contract column, not summed from the
            ' rounded shares. The two agree because the remainder share was computed as the total
            ' minus the first share.
            prm.Value = FormatNumber(dtUgovor.Rows(0).Item("PIO_IZNOS"), 2)
            ' In the example the DUGUJE side gets 1234.56, with POTRAZUJE at 0.00.
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
            prm.Value = FormatNumber(0, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            prm.Value = JeziciStuff.LoadRes(663) & " " & JeziciStuff.LoadRes(328) & ": " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            prm.Value = ""
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("IzvorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("UgovorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            prm.Value = "Payment Order/Salary " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
            prm.Value = Trosak_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
            prm.Value = Aktivnost_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@SOE", SqlDbType.Bit)
            prm.Value = SOE_SS
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Bit)
            prm.Value = 1
            SqlCmd.Parameters.Add(prm)

            ' This call runs unconditionally, so a PIO_IZNOS of zero still writes a line of 0.00,
            ' unlike the share lines.
            SqlCmd.ExecuteNonQuery()
            ' After this call, in the example, PL_MN_OB_PIO holds credits of 493.82 and 740.74,
            ' and PL_MN_TR_PIO holds a debit of 1234.56.
            SqlCmd.Dispose()

            ' 3. STAVKA

            Sat = "GKMasterNew"
            ' This starts the POREZ split: PL_MN_OB_POREZ takes the IzvorID share on the POTRAZUJE
            ' side.
            SqlCmd = New SqlClient.SqlCommand(Sat, modDatabase.AppGetDB(), Trans)
            ' POREZ repeats the PIO pattern of share, remainder and full debit, with its own
            ' accounts and amounts.
            SqlCmd.CommandType = CommandType.StoredProcedure

            prm = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
            prm.Direction = ParameterDirection.Output
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            prm.Value = "PLAC"
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
            prm.Value = PromNalog
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' PL_MN_OB_POREZ takes both POREZ shares in this half.
            prm.Value = SinglesStuff.MojaFirma.PL_MN_OB_POREZ
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("ProjekatID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
            prm.Value = Part_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            prm.Value = dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
            prm.Value = FormatNumber(0, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' In the example this share is 250.75 at 40 percent, or 100.30.
            prm.Value = FormatNumber(POREZ_Dug, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            prm.Value = JeziciStuff.LoadRes(663) & " " & JeziciStuff.LoadRes(328) & ": " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            prm.Value = ""
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("IzvorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("UgovorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            prm.Value = "Payment Order/Salary " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
            prm.Value = Trosak_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
            prm.Value = Aktivnost_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@SOE", SqlDbType.Bit)
            prm.Value = SOE_SS
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Bit)
            prm.Value = 1
            SqlCmd.Parameters.Add(prm)

            ' As with PIO, a share that rounds to 0.00 writes no line.
            If POREZ_Dug <> 0 Then
                ' With Postotak 0 this share is 0.00, so the whole POREZ credit of 250.75 goes on
                ' the remainder line.
                SqlCmd.ExecuteNonQuery()
            End If
            SqlCmd.Dispose()

            ' 3. STAVKA PROTU

            Sat = "GKMasterNew"
            ' The POREZ remainder goes on PL_MN_OB_POREZ with IzvorID2, so this account's
            ' POTRAZUJE total equals POREZ_IZNOS.
            SqlCmd = New SqlClient.SqlCommand(Sat, modDatabase.AppGetDB(), Trans)
            SqlCmd.CommandType = CommandType.StoredProcedure

            prm = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
            prm.Direction = ParameterDirection.Output
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            prm.Value = "PLAC"
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
            prm.Value = PromNalog
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' This is the same account as the POREZ share line.
            prm.Value = SinglesStuff.MojaFirma.PL_MN_OB_POREZ
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("ProjekatID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
            prm.Value = Part_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            prm.Value = dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
            prm.Value = FormatNumber(0, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' In the example, 250.75 minus 100.30 leaves 150.45.
            prm.Value = FormatNumber(POREZ_Pot, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            prm.Value = JeziciStuff.LoadRes(663) & " " & JeziciStuff.LoadRes(328) & ": " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            prm.Value = ""
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
            ' IzvorID2 marks the POREZ remainder, as it does for PIO.
            prm.Value = dtUgovor.Rows(0).Item("IzvorID2")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("UgovorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            prm.Value = "Payment Order/Salary " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
            prm.Value = Trosak_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
            prm.Value = Aktivnost_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@SOE", SqlDbType.Bit)
            prm.Value = SOE_SS
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Bit)
            prm.Value = 1
            SqlCmd.Parameters.Add(prm)

            ' This share is zero when Postotak is 100, and then no line is written.
            If POREZ_Pot <> 0 Then
                SqlCmd.ExecuteNonQuery()
            End If
            SqlCmd.Dispose()

            ' PL_MN_TR_POREZ takes the full POREZ_IZNOS on the DUGUJE side under IzvorID. It is
            ' always written, even when the amount is zero.
            Sat = "GKMasterNew"
            SqlCmd = New SqlClient.SqlCommand(Sat, modDatabase.AppGetDB(), Trans)
            SqlCmd.CommandType = CommandType.StoredProcedure

            prm = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
            prm.Direction = ParameterDirection.Output
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            prm.Value = "PLAC"
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
            prm.Value = PromNalog
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' PL_MN_TR_POREZ receives only this one line in the order.
            prm.Value = SinglesStuff.MojaFirma.PL_MN_TR_POREZ
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("ProjekatID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
            prm.Value = Part_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            prm.Value = dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
            ' This amount comes straight from the contract column, not from the sum of the two
            ' rounded shares.
            prm.Value = FormatNumber(dtUgovor.Rows(0).Item("POREZ_IZNOS"), 2)
            ' In the example this debit is 250.75, equal to 100.30 plus 150.45.
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
            prm.Value = FormatNumber(0, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            prm.Value = JeziciStuff.LoadRes(663) & " " & JeziciStuff.LoadRes(328) & ": " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            prm.Value = ""
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("IzvorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("UgovorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            prm.Value = "Payment Order/Salary " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
            prm.Value = Trosak_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
            prm.Value = Aktivnost_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@SOE", SqlDbType.Bit)
            prm.Value = SOE_SS
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Bit)
            prm.Value = 1
            SqlCmd.Parameters.Add(prm)

            ' This call runs even when both POREZ share lines were skipped.
            SqlCmd.ExecuteNonQuery()
            SqlCmd.Dispose()

            ' 4. STAVKA

            Sat = "GKMasterNew"
            ' This starts the PRIREZ split: PL_MN_OB_PRIREZ takes the IzvorID share on the
            ' POTRAZUJE side.
            SqlCmd = New SqlClient.SqlCommand(Sat, modDatabase.AppGetDB(), Trans)
            ' PRIREZ follows the same share, remainder and full debit pattern.
            SqlCmd.CommandType = CommandType.StoredProcedure

            prm = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
            prm.Direction = ParameterDirection.Output
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            prm.Value = "PLAC"
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
            prm.Value = PromNalog
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' PL_MN_OB_PRIREZ takes both PRIREZ shares in this half.
            prm.Value = SinglesStuff.MojaFirma.PL_MN_OB_PRIREZ
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("ProjekatID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
            prm.Value = Part_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            prm.Value = dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
            prm.Value = FormatNumber(0, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' In the example this share is 15.04.
            prm.Value = FormatNumber(PRIREZ_Dug, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            prm.Value = JeziciStuff.LoadRes(663) & " " & JeziciStuff.LoadRes(328) & ": " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            prm.Value = ""
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("IzvorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("UgovorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            prm.Value = "Payment Order/Salary " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
            prm.Value = Trosak_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
            prm.Value = Aktivnost_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@SOE", SqlDbType.Bit)
            prm.Value = SOE_SS
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Bit)
            prm.Value = 1
            SqlCmd.Parameters.Add(prm)

            ' A share that rounds to 0.00 writes no line.
            If PRIREZ_Dug <> 0 Then
                ' For example, Prirez_IZNOS 0.02 at 20 percent gives 0.004, which is kept as 0.00,
                ' so only the remainder of 0.02 is posted.
                SqlCmd.ExecuteNonQuery()
            End If
            SqlCmd.Dispose()

            ' 4. STAVKA PROTU

            Sat = "GKMasterNew"
            ' The PRIREZ remainder goes on PL_MN_OB_PRIREZ with IzvorID2.
            SqlCmd = New SqlClient.SqlCommand(Sat, modDatabase.AppGetDB(), Trans)
            SqlCmd.CommandType = CommandType.StoredProcedure

            prm = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
            prm.Direction = ParameterDirection.Output
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            prm.Value = "PLAC"
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
            prm.Value = PromNalog
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' This is the same account as the PRIREZ share line.
            prm.Value = SinglesStuff.MojaFirma.PL_MN_OB_PRIREZ
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("ProjekatID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
            prm.Value = Part_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            prm.Value = dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
            prm.Value = FormatNumber(0, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' In the example, 37.61 minus 15.04 leaves 22.57.
            prm.Value = FormatNumber(PRIREZ_Pot, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            prm.Value = JeziciStuff.LoadRes(663) & " " & JeziciStuff.LoadRes(328) & ": " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            prm.Value = ""
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("IzvorID2")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("UgovorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            prm.Value = "Payment Order/Salary " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
            prm.Value = Trosak_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
            prm.Value = Aktivnost_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@SOE", SqlDbType.Bit)
            prm.Value = SOE_SS
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Bit)
            prm.Value = 1
            SqlCmd.Parameters.Add(prm)

            ' This share is zero when Postotak is 100, and then no line is written.
            If PRIREZ_Pot <> 0 Then
                SqlCmd.ExecuteNonQuery()
            End If
            SqlCmd.Dispose()

            ' PL_MN_TR_PRIREZ takes the full amount on the DUGUJE side and is always written.
            Sat = "GKMasterNew"
            SqlCmd = New SqlClient.SqlCommand(Sat, modDatabase.AppGetDB(), Trans)
            SqlCmd.CommandType = CommandType.StoredProcedure

            prm = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
            prm.Direction = ParameterDirection.Output
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            prm.Value = "PLAC"
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
            prm.Value = PromNalog
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' PL_MN_TR_PRIREZ receives only this one line in the order.
            prm.Value = SinglesStuff.MojaFirma.PL_MN_TR_PRIREZ
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("ProjekatID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
            prm.Value = Part_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            prm.Value = dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
            ' This reads PRIREZ_IZNOS, the same column split above under the spelling
            ' Prirez_IZNOS.
            prm.Value = FormatNumber(dtUgovor.Rows(0).Item("PRIREZ_IZNOS"), 2)
            ' In the example this debit is 37.61.
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
            prm.Value = FormatNumber(0, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            prm.Value = JeziciStuff.LoadRes(663) & " " & JeziciStuff.LoadRes(328) & ": " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            prm.Value = ""
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("IzvorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("UgovorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            prm.Value = "Payment Order/Salary " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
            prm.Value = Trosak_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
            prm.Value = Aktivnost_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@SOE", SqlDbType.Bit)
            prm.Value = SOE_SS
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Bit)
            prm.Value = 1
            SqlCmd.Parameters.Add(prm)

            ' This call runs unconditionally, so a Prirez_IZNOS of 0 still writes a line of 0.00
            ' here.
            SqlCmd.ExecuteNonQuery()
            SqlCmd.Dispose()

            ' 5. STAVKA

            Sat = "GKMasterNew"
            ' This starts the NETO split: PL_MN_OB_NETO takes the IzvorID share on the POTRAZUJE
            ' side.
            SqlCmd = New SqlClient.SqlCommand(Sat, modDatabase.AppGetDB(), Trans)
            ' NETO is the last of the four amounts in the first half.
            SqlCmd.CommandType = CommandType.StoredProcedure

            prm = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
            prm.Direction = ParameterDirection.Output
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            prm.Value = "PLAC"
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
            prm.Value = PromNalog
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' PL_MN_OB_NETO takes both NETO shares in this half.
            prm.Value = SinglesStuff.MojaFirma.PL_MN_OB_NETO
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("ProjekatID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
            prm.Value = Part_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            prm.Value = dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
            prm.Value = FormatNumber(0, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' In the example, 3000.10 at 40 percent gives 1200.04.
            prm.Value = FormatNumber(NETO_Dug, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            prm.Value = JeziciStuff.LoadRes(663) & " " & JeziciStuff.LoadRes(328) & ": " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            prm.Value = ""
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("IzvorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("UgovorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            prm.Value = "Payment Order/Salary " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
            prm.Value = Trosak_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
            prm.Value = Aktivnost_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@SOE", SqlDbType.Bit)
            prm.Value = SOE_SS
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Bit)
            prm.Value = 1
            SqlCmd.Parameters.Add(prm)

            ' A share that rounds to 0.00 writes no line.
            If NETO_Dug <> 0 Then
                SqlCmd.ExecuteNonQuery()
            End If
            SqlCmd.Dispose()

            ' 5. STAVKA PROTU

            Sat = "GKMasterNew"
            ' The NETO remainder goes on PL_MN_OB_NETO with IzvorID2.
            SqlCmd = New SqlClient.SqlCommand(Sat, modDatabase.AppGetDB(), Trans)
            SqlCmd.CommandType = CommandType.StoredProcedure

            prm = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
            prm.Direction = ParameterDirection.Output
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            prm.Value = "PLAC"
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
            prm.Value = PromNalog
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            prm.Value = SinglesStuff.MojaFirma.PL_MN_OB_NETO
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("ProjekatID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
            prm.Value = Part_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            prm.Value = dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
            prm.Value = FormatNumber(0, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' In the example, 3000.10 minus 1200.04 leaves 1800.06.
            prm.Value = FormatNumber(NETO_Pot, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            prm.Value = JeziciStuff.LoadRes(663) & " " & JeziciStuff.LoadRes(328) & ": " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            prm.Value = ""
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("IzvorID2")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("UgovorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            prm.Value = "Payment Order/Salary " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
            prm.Value = Trosak_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
            prm.Value = Aktivnost_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@SOE", SqlDbType.Bit)
            prm.Value = SOE_SS
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Bit)
            prm.Value = 1
            SqlCmd.Parameters.Add(prm)

            ' This share is zero when Postotak is 100, and then no line is written.
            If NETO_Pot <> 0 Then
                SqlCmd.ExecuteNonQuery()
            End If
            SqlCmd.Dispose()

            ' PL_MN_TR_NETO takes the full NETO on the DUGUJE side and is always written. After
            ' this call the first half of the order is complete: DUGUJE and POTRAZUJE agree per
            ' amount.
            Sat = "GKMasterNew"
            SqlCmd = New SqlClient.SqlCommand(Sat, modDatabase.AppGetDB(), Trans)
            SqlCmd.CommandType = CommandType.StoredProcedure

            prm = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
            prm.Direction = ParameterDirection.Output
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            prm.Value = "PLAC"
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
            prm.Value = PromNalog
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' PL_MN_TR_NETO receives only this one line in the order.
            prm.Value = SinglesStuff.MojaFirma.PL_MN_TR_NETO
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("ProjekatID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
            prm.Value = Part_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            prm.Value = dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
            ' Like the other full-amount debits, this value is formatted straight from the
            ' contract column; in the example it is 3000.10.
            prm.Value = FormatNumber(dtUgovor.Rows(0).Item("NETO"), 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
            prm.Value = FormatNumber(0, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            prm.Value = JeziciStuff.LoadRes(663) & " " & JeziciStuff.LoadRes(328) & ": " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            prm.Value = ""
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("IzvorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("UgovorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            prm.Value = "Payment Order/Salary " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
            prm.Value = Trosak_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
            prm.Value = Aktivnost_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@SOE", SqlDbType.Bit)
            prm.Value = SOE_SS
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Bit)
            prm.Value = 1
            SqlCmd.Parameters.Add(prm)

            ' In the example, after this call the first half holds 12 lines, and DUGUJE and
            ' POTRAZUJE each total 4523.02.
            SqlCmd.ExecuteNonQuery()
            SqlCmd.Dispose()

            ' The second half starts here. PL_MN_OB_PIO now gets the full PIO_IZNOS on the DUGUJE
            ' side, offsetting the two POTRAZUJE shares posted to it above. With PIO_IZNOS 1234.56
            ' at 40 percent, the shares above are 493.82 and 740.74 and this line is 1234.56. This
            ' line carries IzvorID only, while the shares carried IzvorID and IzvorID2.
            Sat = "GKMasterNew"
            SqlCmd = New SqlClient.SqlCommand(Sat, modDatabase.AppGetDB(), Trans)
            SqlCmd.CommandType = CommandType.StoredProcedure

            prm = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
            prm.Direction = ParameterDirection.Output
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            prm.Value = "PLAC"
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
            prm.Value = PromNalog
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' This is the same account that received the PIO share lines in the first half.
            prm.Value = SinglesStuff.MojaFirma.PL_MN_OB_PIO
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("ProjekatID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
            prm.Value = Part_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            prm.Value = dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
            ' This value is formatted from PIO_IZNOS like the PL_MN_TR_PIO debit, so both
            ' full-amount debits carry the same number.
            prm.Value = FormatNumber(dtUgovor.Rows(0).Item("PIO_IZNOS"), 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
            prm.Value = FormatNumber(0, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            prm.Value = JeziciStuff.LoadRes(663) & " " & JeziciStuff.LoadRes(328) & ": " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            prm.Value = ""
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("IzvorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("UgovorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            prm.Value = "Payment Order/Salary " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
            prm.Value = Trosak_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
            prm.Value = Aktivnost_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@SOE", SqlDbType.Bit)
            prm.Value = SOE_SS
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Bit)
            prm.Value = 1
            SqlCmd.Parameters.Add(prm)

            ' This call always runs. After it, PL_MN_OB_PIO nets to zero in the example: credits
            ' of 493.82 and 740.74 against a debit of 1234.56.
            SqlCmd.ExecuteNonQuery()
            SqlCmd.Dispose()

            ' 1. STAVKA

            Sat = "GKMasterNew"
            ' From here on the account comes from the contract's own KontoNaloga column rather
            ' than from MojaFirma. This line takes the IzvorID share of PIO on the POTRAZUJE side.
            SqlCmd = New SqlClient.SqlCommand(Sat, modDatabase.AppGetDB(), Trans)
            ' From here on, each full-amount debit on a PL_MN_OB_ account is followed by the two
            ' shares of that amount on KontoNaloga.
            SqlCmd.CommandType = CommandType.StoredProcedure

            prm = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
            prm.Direction = ParameterDirection.Output
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            prm.Value = "PLAC"
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
            prm.Value = PromNalog
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' A DBNull KontoNaloga is passed on as SQL NULL. The same column is used for every
            ' KontoNaloga line below.
            prm.Value = dtUgovor.Rows(0).Item("KontoNaloga")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("ProjekatID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
            prm.Value = Part_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            prm.Value = dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
            prm.Value = FormatNumber(0, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' This is the same PIO_Dug amount as the PL_MN_OB_PIO share line, 493.82 in the
            ' example.
            prm.Value = FormatNumber(PIO_Dug, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            prm.Value = JeziciStuff.LoadRes(663) & " " & JeziciStuff.LoadRes(328) & ": " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            prm.Value = ""
            SqlCmd.Parameters.Add(prm)

            ' The value 5 marks the lines against KontoNaloga; the PL_MN_OB_ lines in this half
            ' keep 0.
            prm = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
            prm.Value = 5
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
            ' The share keeps IzvorID here as well, so the KontoNaloga lines split by source in
            ' the same way as the PL_MN_OB_PIO credits.
            prm.Value = dtUgovor.Rows(0).Item("IzvorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("UgovorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            prm.Value = "Payment Order/Salary " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
            prm.Value = Trosak_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
            prm.Value = Aktivnost_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@SOE", SqlDbType.Bit)
            prm.Value = SOE_SS
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Bit)
            prm.Value = 1
            SqlCmd.Parameters.Add(prm)

            ' This is skipped on the same test as the first PIO share line, so each PL_MN_OB_PIO
            ' share has a KontoNaloga twin of equal amount.
            If PIO_Dug <> 0 Then
                SqlCmd.ExecuteNonQuery()
            End If
            SqlCmd.Dispose()

            ' 1. STAVKA PROTU

            Sat = "GKMasterNew"
            ' The PIO remainder goes on KontoNaloga with IzvorID2 and TRANS 5.
            SqlCmd = New SqlClient.SqlCommand(Sat, modDatabase.AppGetDB(), Trans)
            SqlCmd.CommandType = CommandType.StoredProcedure

            prm = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
            prm.Direction = ParameterDirection.Output
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            prm.Value = "PLAC"
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
            prm.Value = PromNalog
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' This is the same KontoNaloga column as the PIO share line.
            prm.Value = dtUgovor.Rows(0).Item("KontoNaloga")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("ProjekatID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
            prm.Value = Part_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            prm.Value = dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
            prm.Value = FormatNumber(0, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' In the example this remainder is 740.74, so KontoNaloga now carries the full 1234.56
            ' of PIO.
            prm.Value = FormatNumber(PIO_Pot, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            prm.Value = JeziciStuff.LoadRes(663) & " " & JeziciStuff.LoadRes(328) & ": " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            prm.Value = ""
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
            prm.Value = 5
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("IzvorID2")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("UgovorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            prm.Value = "Payment Order/Salary " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
            prm.Value = Trosak_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
            prm.Value = Aktivnost_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@SOE", SqlDbType.Bit)
            prm.Value = SOE_SS
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Bit)
            prm.Value = 1
            SqlCmd.Parameters.Add(prm)

            ' This share is zero when Postotak is 100, and then no line is written.
            If PIO_Pot <> 0 Then
                SqlCmd.ExecuteNonQuery()
            End If
            SqlCmd.Dispose()

            ' PL_MN_OB_POREZ takes the full POREZ_IZNOS on the DUGUJE side under IzvorID,
            ' offsetting the two POREZ shares posted to it earlier. It is always written.
            Sat = "GKMasterNew"
            ' The POREZ part of the second half begins with the debit that offsets PL_MN_OB_POREZ.
            SqlCmd = New SqlClient.SqlCommand(Sat, modDatabase.AppGetDB(), Trans)
            SqlCmd.CommandType = CommandType.StoredProcedure

            prm = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
            prm.Direction = ParameterDirection.Output
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            prm.Value = "PLAC"
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
            prm.Value = PromNalog
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' This is the same account that received the two POREZ shares earlier.
            prm.Value = SinglesStuff.MojaFirma.PL_MN_OB_POREZ
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("ProjekatID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
            prm.Value = Part_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            prm.Value = dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
            ' In the example this debit is 250.75.
            prm.Value = FormatNumber(dtUgovor.Rows(0).Item("POREZ_IZNOS"), 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
            prm.Value = FormatNumber(0, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            prm.Value = JeziciStuff.LoadRes(663) & " " & JeziciStuff.LoadRes(328) & ": " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            prm.Value = ""
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("IzvorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("UgovorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            prm.Value = "Payment Order/Salary " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
            prm.Value = Trosak_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
            prm.Value = Aktivnost_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@SOE", SqlDbType.Bit)
            prm.Value = SOE_SS
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Bit)
            prm.Value = 1
            SqlCmd.Parameters.Add(prm)

            ' After this call, PL_MN_OB_POREZ nets to zero in the example: 100.30 plus 150.45
            ' against 250.75.
            SqlCmd.ExecuteNonQuery()
            SqlCmd.Dispose()

            ' 2. STAVKA

            Sat = "GKMasterNew"
            ' KontoNaloga takes the IzvorID share of POREZ on the POTRAZUJE side, with TRANS 5.
            SqlCmd = New SqlClient.SqlCommand(Sat, modDatabase.AppGetDB(), Trans)
            SqlCmd.CommandType = CommandType.StoredProcedure

            prm = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
            prm.Direction = ParameterDirection.Output
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            prm.Value = "PLAC"
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
            prm.Value = PromNalog
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' The POREZ shares go to the same KontoNaloga as the PIO shares.
            prm.Value = dtUgovor.Rows(0).Item("KontoNaloga")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("ProjekatID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
            prm.Value = Part_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            prm.Value = dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
            prm.Value = FormatNumber(0, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' In the example this share is 100.30.
            prm.Value = FormatNumber(POREZ_Dug, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            prm.Value = JeziciStuff.LoadRes(663) & " " & JeziciStuff.LoadRes(328) & ": " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            prm.Value = ""
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
            prm.Value = 5
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
            ' The IzvorID share on KontoNaloga mirrors the IzvorID share on PL_MN_OB_POREZ.
            prm.Value = dtUgovor.Rows(0).Item("IzvorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("UgovorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            prm.Value = "Payment Order/Salary " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
            prm.Value = Trosak_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
            prm.Value = Aktivnost_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@SOE", SqlDbType.Bit)
            prm.Value = SOE_SS
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Bit)
            prm.Value = 1
            SqlCmd.Parameters.Add(prm)

            ' This is skipped on the same test as the first POREZ share line.
            If POREZ_Dug <> 0 Then
                SqlCmd.ExecuteNonQuery()
            End If
            SqlCmd.Dispose()

            ' 3. STAVKA

            Sat = "GKMasterNew"
            ' The POREZ remainder goes on KontoNaloga with IzvorID2 and TRANS 5.
            SqlCmd = New SqlClient.SqlCommand(Sat, modDatabase.AppGetDB(), Trans)
            SqlCmd.CommandType = CommandType.StoredProcedure

            prm = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
            prm.Direction = ParameterDirection.Output
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            prm.Value = "PLAC"
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
            prm.Value = PromNalog
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' This is the same KontoNaloga column as the POREZ share line.
            prm.Value = dtUgovor.Rows(0).Item("KontoNaloga")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("ProjekatID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
            prm.Value = Part_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            prm.Value = dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
            prm.Value = FormatNumber(0, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' In the example this remainder is 150.45.
            prm.Value = FormatNumber(POREZ_Pot, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            prm.Value = JeziciStuff.LoadRes(663) & " " & JeziciStuff.LoadRes(328) & ": " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            prm.Value = ""
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
            prm.Value = 5
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("IzvorID2")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("UgovorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            prm.Value = "Payment Order/Salary " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
            prm.Value = Trosak_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
            prm.Value = Aktivnost_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@SOE", SqlDbType.Bit)
            prm.Value = SOE_SS
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Bit)
            prm.Value = 1
            SqlCmd.Parameters.Add(prm)

            ' The test is the same as for the POREZ remainder on PL_MN_OB_POREZ, so both remainder
            ' lines are written or neither is.
            If POREZ_Pot <> 0 Then
                SqlCmd.ExecuteNonQuery()
            End If
            SqlCmd.Dispose()

            ' PL_MN_OB_PRIREZ takes the full PRIREZ_IZNOS on the DUGUJE side, offsetting the
            ' PRIREZ shares posted to it earlier. It is always written.
            Sat = "GKMasterNew"
            ' The PRIREZ part of the second half begins with the debit that offsets
            ' PL_MN_OB_PRIREZ.
            SqlCmd = New SqlClient.SqlCommand(Sat, modDatabase.AppGetDB(), Trans)
            SqlCmd.CommandType = CommandType.StoredProcedure

            prm = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
            prm.Direction = ParameterDirection.Output
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            prm.Value = "PLAC"
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
            prm.Value = PromNalog
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' This is the same account that received the two PRIREZ shares earlier.
            prm.Value = SinglesStuff.MojaFirma.PL_MN_OB_PRIREZ
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("ProjekatID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
            prm.Value = Part_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            prm.Value = dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
            ' This reads the upper-case spelling PRIREZ_IZNOS again; in the example the debit is
            ' 37.61.
            prm.Value = FormatNumber(dtUgovor.Rows(0).Item("PRIREZ_IZNOS"), 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
            prm.Value = FormatNumber(0, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            prm.Value = JeziciStuff.LoadRes(663) & " " & JeziciStuff.LoadRes(328) & ": " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            prm.Value = ""
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("IzvorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("UgovorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            prm.Value = "Payment Order/Salary " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
            prm.Value = Trosak_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
            prm.Value = Aktivnost_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@SOE", SqlDbType.Bit)
            prm.Value = SOE_SS
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Bit)
            prm.Value = 1
            SqlCmd.Parameters.Add(prm)

            ' After this call, PL_MN_OB_PRIREZ nets to zero in the example: 15.04 plus 22.57
            ' against 37.61.
            SqlCmd.ExecuteNonQuery()
            SqlCmd.Dispose()

            ' 4. STAVKA

            Sat = "GKMasterNew"
            ' KontoNaloga takes the IzvorID share of PRIREZ on the POTRAZUJE side, with TRANS 5.
            SqlCmd = New SqlClient.SqlCommand(Sat, modDatabase.AppGetDB(), Trans)
            SqlCmd.CommandType = CommandType.StoredProcedure

            prm = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
            prm.Direction = ParameterDirection.Output
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            prm.Value = "PLAC"
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
            prm.Value = PromNalog
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' The PRIREZ shares go to the same KontoNaloga.
            prm.Value = dtUgovor.Rows(0).Item("KontoNaloga")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("ProjekatID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
            prm.Value = Part_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            prm.Value = dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
            prm.Value = FormatNumber(0, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' In the example this share is 15.04.
            prm.Value = FormatNumber(PRIREZ_Dug, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            prm.Value = JeziciStuff.LoadRes(663) & " " & JeziciStuff.LoadRes(328) & ": " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            prm.Value = ""
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
            prm.Value = 5
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("IzvorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("UgovorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            prm.Value = "Payment Order/Salary " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
            prm.Value = Trosak_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
            prm.Value = Aktivnost_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@SOE", SqlDbType.Bit)
            prm.Value = SOE_SS
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Bit)
            prm.Value = 1
            SqlCmd.Parameters.Add(prm)

            ' This is skipped on the same test as the first PRIREZ share line.
            If PRIREZ_Dug <> 0 Then
                SqlCmd.ExecuteNonQuery()
            End If
            SqlCmd.Dispose()

            ' 4. STAVKA PROTU

            Sat = "GKMasterNew"
            ' The PRIREZ remainder goes on KontoNaloga with IzvorID2 and TRANS 5.
            SqlCmd = New SqlClient.SqlCommand(Sat, modDatabase.AppGetDB(), Trans)
            SqlCmd.CommandType = CommandType.StoredProcedure

            prm = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
            prm.Direction = ParameterDirection.Output
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            prm.Value = "PLAC"
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
            prm.Value = PromNalog
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            prm.Value = dtUgovor.Rows(0).Item("KontoNaloga")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("ProjekatID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
            prm.Value = Part_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            prm.Value = dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
            prm.Value = FormatNumber(0, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' In the example this remainder is 22.57.
            prm.Value = FormatNumber(PRIREZ_Pot, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            prm.Value = JeziciStuff.LoadRes(663) & " " & JeziciStuff.LoadRes(328) & ": " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            prm.Value = ""
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
            prm.Value = 5
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("IzvorID2")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("UgovorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            prm.Value = "Payment Order/Salary " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
            prm.Value = Trosak_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
            prm.Value = Aktivnost_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@SOE", SqlDbType.Bit)
            prm.Value = SOE_SS
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Bit)
            prm.Value = 1
            SqlCmd.Parameters.Add(prm)

            ' The test is the same as for the PRIREZ remainder on PL_MN_OB_PRIREZ.
            If PRIREZ_Pot <> 0 Then
                SqlCmd.ExecuteNonQuery()
            End If
            SqlCmd.Dispose()

            ' PL_MN_OB_NETO takes the full NETO on the DUGUJE side, offsetting the NETO shares
            ' posted to it earlier. It is always written.
            Sat = "GKMasterNew"
            ' The NETO part of the second half begins with the debit that offsets PL_MN_OB_NETO.
            SqlCmd = New SqlClient.SqlCommand(Sat, modDatabase.AppGetDB(), Trans)
            SqlCmd.CommandType = CommandType.StoredProcedure

            prm = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
            prm.Direction = ParameterDirection.Output
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            prm.Value = "PLAC"
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
            prm.Value = PromNalog
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' This is the same account that received the two NETO shares earlier.
            prm.Value = SinglesStuff.MojaFirma.PL_MN_OB_NETO
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("ProjekatID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
            prm.Value = Part_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            prm.Value = dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
            ' In the example this debit is 3000.10.
            prm.Value = FormatNumber(dtUgovor.Rows(0).Item("NETO"), 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
            prm.Value = FormatNumber(0, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            prm.Value = JeziciStuff.LoadRes(663) & " " & JeziciStuff.LoadRes(328) & ": " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            prm.Value = ""
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("IzvorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("UgovorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            prm.Value = "Payment Order/Salary " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
            prm.Value = Trosak_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
            prm.Value = Aktivnost_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@SOE", SqlDbType.Bit)
            prm.Value = SOE_SS
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Bit)
            prm.Value = 1
            SqlCmd.Parameters.Add(prm)

            ' After this call, PL_MN_OB_NETO nets to zero in the example: 1200.04 plus 1800.06
            ' against 3000.10. All four PL_MN_OB_ accounts are now balanced for this order.
            SqlCmd.ExecuteNonQuery()
            SqlCmd.Dispose()

            ' 5. STAVKA

            Sat = "GKMasterNew"
            ' KontoNaloga takes the IzvorID share of NETO on the POTRAZUJE side, with TRANS 5.
            SqlCmd = New SqlClient.SqlCommand(Sat, modDatabase.AppGetDB(), Trans)
            SqlCmd.CommandType = CommandType.StoredProcedure

            prm = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
            prm.Direction = ParameterDirection.Output
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            prm.Value = "PLAC"
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
            prm.Value = PromNalog
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            ' The NETO shares go to the same KontoNaloga as the other three amounts.
            prm.Value = dtUgovor.Rows(0).Item("KontoNaloga")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("ProjekatID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
            prm.Value = Part_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            prm.Value = dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
            prm.Value = FormatNumber(0, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' In the example this share is 1200.04.
            prm.Value = FormatNumber(NETO_Dug, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            prm.Value = JeziciStuff.LoadRes(663) & " " & JeziciStuff.LoadRes(328) & ": " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            prm.Value = ""
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
            prm.Value = 5
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("IzvorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("UgovorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            prm.Value = "Payment Order/Salary " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
            prm.Value = Trosak_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
            prm.Value = Aktivnost_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@SOE", SqlDbType.Bit)
            prm.Value = SOE_SS
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Bit)
            prm.Value = 1
            SqlCmd.Parameters.Add(prm)

            ' This is skipped on the same test as the first NETO share line.
            If NETO_Dug <> 0 Then
                SqlCmd.ExecuteNonQuery()
            End If
            SqlCmd.Dispose()

            ' 5. STAVKA PROTU

            Sat = "GKMasterNew"
            ' This is the last journal call. The NETO remainder goes on KontoNaloga with IzvorID2,
            ' so the KontoNaloga lines together equal the four full amounts on the PL_MN_OB_
            ' DUGUJE side.
            SqlCmd = New SqlClient.SqlCommand(Sat, modDatabase.AppGetDB(), Trans)
            SqlCmd.CommandType = CommandType.StoredProcedure

            prm = New SqlClient.SqlParameter("@ID", SqlDbType.Int)
            prm.Direction = ParameterDirection.Output
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@VNID", SqlDbType.NVarChar, 4)
            prm.Value = "PLAC"
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@NALOG", SqlDbType.Int)
            prm.Value = PromNalog
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATNALOG", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@KONTO", SqlDbType.NVarChar, 16)
            prm.Value = dtUgovor.Rows(0).Item("KontoNaloga")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ProjectID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("ProjekatID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PartnerID", SqlDbType.Int)
            prm.Value = Part_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DOK", SqlDbType.NVarChar, 32)
            prm.Value = dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DATDOK", SqlDbType.SmallDateTime)
            prm.Value = dtUgovor.Rows(0).Item("DATUM")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@DUGUJE", SqlDbType.Float)
            prm.Value = FormatNumber(0, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@POTRAZUJE", SqlDbType.Float)
            ' In the example this remainder is 1800.06. KontoNaloga credits then total 4523.02,
            ' and the whole order totals 9046.04 on each side across 24 lines.
            prm.Value = FormatNumber(NETO_Pot, 2)
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVDa", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PDVNe", SqlDbType.Float)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISLOC", SqlDbType.NVarChar, 64)
            prm.Value = JeziciStuff.LoadRes(663) & " " & JeziciStuff.LoadRes(328) & ": " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@PROTUKONTO", SqlDbType.NVarChar, 16)
            prm.Value = ""
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TRANS", SqlDbType.Int)
            prm.Value = 5
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@IzvorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("IzvorID2")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@UgovorID", SqlDbType.Int)
            prm.Value = dtUgovor.Rows(0).Item("UgovorID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@OPISENG", SqlDbType.NVarChar, 64)
            prm.Value = "Payment Order/Salary " & dtUgovor.Rows(0).Item("ID")
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@TrosakID", SqlDbType.Int)
            prm.Value = Trosak_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@AktivnostID", SqlDbType.Int)
            prm.Value = Aktivnost_ID
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@Knjizeno", SqlDbType.Bit)
            prm.Value = 0
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@SOE", SqlDbType.Bit)
            prm.Value = SOE_SS
            SqlCmd.Parameters.Add(prm)

            prm = New SqlClient.SqlParameter("@ObrJedID", SqlDbType.Bit)
            prm.Value = 1
            SqlCmd.Parameters.Add(prm)

            ' The test is the same as for the NETO remainder on PL_MN_OB_NETO. With Postotak 100
            ' or 0, eight of the sixteen conditional lines are skipped and the order holds 16
            ' lines.
            If NETO_Pot <> 0 Then
                SqlCmd.ExecuteNonQuery()
            End If
            ' This is the last journal command; only the flag update follows.
            SqlCmd.Dispose()


            ' The contract is flagged inside the same transaction, so the flag and the journal
            ' lines commit or roll back together. After any failure the contract stays unflagged.
            Sat = "UPDATE dbo.tblUgovori_O_Djelu_MN SET knjizeno=1 WHERE ID=@ID"

            SqlCmd = New SqlClient.SqlCommand(Sat, modDatabase.AppGetDB(), Trans)
            SqlCmd.CommandType = CommandType.Text
            ' The same LV selection that chose the contract above identifies it here, so the flag
            ' lands on the row that was read.
            SqlCmd.Parameters.AddWithValue("@ID", LV.SelectedItems(0).Text)
            ' The update sets knjizeno on the row read at the start. If no row matches, it changes
            ' nothing, raises no error, and the commit still follows.
            SqlCmd.ExecuteNonQuery()
            SqlCmd.Dispose()

            ' The commit is reached only if every executed call and the flag update succeeded. Any
            ' exception before it skips the commit.
            Trans.Commit()

        Catch ex As Exception
            ' The message box is modal, so Rollback runs only after it is dismissed. Until then
            ' the transaction stays open, holding the rows written so far.
            MsgBox(ex.ToString)
            ' Rollback undoes the journal lines and the contract flag together.
            Trans.Rollback()
            ' Exit Sub inside the Catch still runs the Finally first, so Trans is also disposed on
            ' this path. The table disposal, the sound and the closing of the form are skipped.
            Exit Sub
        Finally
            ' The transaction is disposed after either Commit or Rollback.
            Trans.Dispose()
        End Try

        ' dtUgovor is read by every step up to the commit, so it is released only here.
        dtKorisnik.Dispose()
        ' The two tables are disposed only on the path that committed.
        dtUgovor.Dispose()

        ' This is reached only after a commit, because the Catch leaves the method after the
        ' rollback. The sound, the closing of the form and the final message follow only then.
        modPomocneFunkcije.Sviraj("STAVKA")

        ' The form closes before the final message appears.
        Me.Close()

        MsgBox(JeziciStuff.LoadRes(457))
    End Sub

End Class
