' Builds the data behind several financial and technical reports and passes each DataSet to
' OpenReport. The filters come from the form's date boxes, project, currency and source combos,
' and SS/SOE checkboxes. The contract report fills one table of contracts. It then runs one query
' per contract to fill placeholder columns, and when a source is chosen a second query per
' contract replaces the contracted amount. A final pass then overwrites BankShare and Posto from
' the columns filled earlier. The SOE and procurement-plan reports call stored procedures and
' adjust rows in memory, and the activities report groups contracts by sub-activity and averages a
' repeated budget value.
Partial Public Class UpitnaDatumiFrom
    Inherits System.Windows.Forms.Form

#Region " FMR_Contracts "

    ''' <summary>
    ''' Makes three passes over the same DataTable, and their order matters. Pass one fills
    ''' POTRAZUJE, BankShare and Posto from the ledger. Pass two, run only when a source is
    ''' selected, replaces Ugovoreno. Pass three reads Ugovoreno and POTRAZUJE and overwrites
    ''' BankShare and Posto. For example, Ugovoreno 1000 and POTRAZUJE 250 end as BankShare 750 and
    ''' Posto 25.
    ''' </summary>
    Private Sub Contracts_DALDERIA()
        Dim stSQL As String
        Dim cmSQLCommand As SqlClient.SqlCommand
        Dim dsData As New DataSet
        Dim parAdd As SqlClient.SqlParameter
        Dim stValuta As String = ""
        Dim iCount As Integer = 0
        Dim rdrData As SqlClient.SqlDataReader
        Dim nProcenat As Decimal = 0D

        Cursor.Current = Cursors.WaitCursor

        ' The first currency entry sends the literal "XXX" instead of an item ID, and every
        ' VratiKurs_fn call in this method receives that same value.
        If cboValuta.SelectedIndex = 0 Then
            stValuta = "XXX"
        Else
            stValuta = cboValuta.SelectedItem.ID
        End If

        ' The 0.00 columns exist only so the filled table has POTRAZUJE, BankShare and Posto for
        ' the later loops to write into. The contract amount is Ugovoreno plus Aneks, passed
        ' through VratiKurs_fn with the currency and the signing date.
        stSQL = " SELECT dbo.tblTenderi.TenderID AS UgovorID, dbo.tblTenderi.WBCode, dbo.tblPartners.PartnerName, dbo.tblTenderi.SignedOn, dbo.VratiKurs_fn(@Valuta,  " & vbNewLine
        stSQL &= " dbo.tblTenderi.SignedOn, dbo.tblTenderi.Ugovoreno + dbo.tblTenderi.Aneks) AS Ugovoreno, dbo.tblTenderi.NODate, "
        stSQL &= " 0.00 AS POTRAZUJE, "
        stSQL &= " 0.00 AS BankShare, "
        stSQL &= " 0.00 AS Posto "
        stSQL &= " FROM dbo.tblTenderi INNER JOIN " & vbNewLine
        stSQL &= " dbo.tblPartners ON dbo.tblTenderi.PartnerID = dbo.tblPartners.PartnerID "
        ' The project is matched with LIKE against its text form, so a combo ID holding a pattern
        ' selects several projects, while a plain ID matches one.
        stSQL &= " WHERE (CAST(dbo.tblTenderi.ProjectID AS nvarchar) LIKE @ProjectID) " & vbNewLine

        '-- this is for SS/SOE
        If chkSOE.Checked = True And chkSS.Checked = False Then
            ' Only one box checked adds a filter: SOE alone keeps DefaultSOE=0 and SS alone keeps
            ' DefaultSOE=1. Both or neither checked leaves DefaultSOE unfiltered.
            stSQL &= " AND DefaultSOE=0 "
        ElseIf chkSOE.Checked = False And chkSS.Checked = True Then
            stSQL &= " AND DefaultSOE=1 "
        End If

        ' BETWEEN includes both ends. The date text boxes are assigned as strings to SmallDateTime
        ' parameters, so any conversion error surfaces when the command executes.
        stSQL &= " AND (dbo.tblTenderi.SignedOn BETWEEN @OdDat AND @DoDat) " & vbNewLine

        cmSQLCommand = New System.Data.SqlClient.SqlCommand(stSQL, AppGetDB())
        cmSQLCommand.CommandType = CommandType.Text

        parAdd = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        parAdd.Value = Me.txtOdDat.Text
        cmSQLCommand.Parameters.Add(parAdd)

        parAdd = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        parAdd.Value = Me.txtDoDat.Text
        cmSQLCommand.Parameters.Add(parAdd)

        parAdd = New SqlClient.SqlParameter("@ProjectID", SqlDbType.NVarChar, 16)
        parAdd.Value = Me.cboProject.SelectedItem.ID
        cmSQLCommand.Parameters.Add(parAdd)

        parAdd = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
        parAdd.Value = stValuta
        cmSQLCommand.Parameters.Add(parAdd)

        parAdd = New SqlClient.SqlParameter("@IzvorID", SqlDbType.NVarChar, 16)
        parAdd.Value = cboIzvor.SelectedItem.ID
        cmSQLCommand.Parameters.Add(parAdd)

        Dim daAdapter As New SqlClient.SqlDataAdapter(cmSQLCommand)

        ' Fill returns the connection to the state it found it in, and its first table is the one
        ' every loop below indexes as Tables(0).
        daAdapter.Fill(dsData)
        daAdapter.Dispose()

        ' Runs one ledger round trip per contract row, so the time taken grows with the number of
        ' contracts in the range.
        For iCount = 0 To dsData.Tables(0).Rows.Count - 1

            stSQL = " SELECT "
            ' Sums ledger credits for the contract from accounts of type 3 or 4 and TRANS 5 or 55.
            ' BankShare runs each amount through VratiIznosKursPosto_fn, which takes the cost and
            ' project IDs as well.
            stSQL &= " SUM(dbo.VratiKurs_fn(@Valuta,  dbo.tblGkMaster.DATDOK, dbo.tblGkMaster.POTRAZUJE)) AS POTRAZUJE, "
            stSQL &= " SUM(dbo.VratiIznosKursPosto_fn(dbo.tblGkMaster.TrosakID, dbo.tblGkMaster.ProjectID, @Valuta, dbo.tblGkMaster.DATDOK, dbo.tblGkMaster.POTRAZUJE)) AS BankShare "
            stSQL &= " FROM dbo.tblGkMaster INNER JOIN " & vbNewLine
            stSQL &= " dbo.tblTenderi ON dbo.tblGkMaster.UgovorID = dbo.tblTenderi.TenderID INNER JOIN " & vbNewLine
            stSQL &= " dbo.tblPartners ON dbo.tblTenderi.PartnerID = dbo.tblPartners.PartnerID INNER JOIN " & vbNewLine
            stSQL &= " dbo.tblKonta ON dbo.tblGkMaster.KONTO = dbo.tblKonta.Konto " & vbNewLine
            stSQL &= " WHERE (dbo.tblKonta.KontoTypeID = 3 OR " & vbNewLine
            stSQL &= " dbo.tblKonta.KontoTypeID = 4) AND (dbo.tblGkMaster.TRANS = 5 OR " & vbNewLine
            ' The date column is named by GetDDDN() and spliced into the text. Only the upper
            ' bound @DoDat applies, so ledger entries dated before the range still count.
            stSQL &= " dbo.tblGkMaster.TRANS = 55) AND (CAST(dbo.tblGkMaster.ProjectID AS nvarchar) LIKE @ProjectID) AND (dbo.tblGkMaster." & GetDDDN() & " <= @DoDat) AND  " & vbNewLine
            stSQL &= " (CAST(dbo.tblGkMaster.IzvorID AS nvarchar) LIKE @IzvorID) " & vbNewLine
            stSQL &= " AND dbo.tblGkMaster.UgovorID=@UgovorID "

            '-- this is for SS/SOE
            If chkSOE.Checked = True And chkSS.Checked = False Then
                stSQL &= " AND DefaultSOE=0 "
            ElseIf chkSOE.Checked = False And chkSS.Checked = True Then
                stSQL &= " AND DefaultSOE=1 "
            End If


            ' A new command is built each pass because @UgovorID differs per row, and it is
            ' disposed at the end of the pass.
            cmSQLCommand = New System.Data.SqlClient.SqlCommand(stSQL, AppGetDB())
            cmSQLCommand.CommandType = CommandType.Text

            parAdd = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
            parAdd.Value = Me.txtOdDat.Text
            cmSQLCommand.Parameters.Add(parAdd)

            parAdd = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
            parAdd.Value = Me.txtDoDat.Text
            cmSQLCommand.Parameters.Add(parAdd)

            parAdd = New SqlClient.SqlParameter("@ProjectID", SqlDbType.NVarChar, 16)
            parAdd.Value = Me.cboProject.SelectedItem.ID
            cmSQLCommand.Parameters.Add(parAdd)

            parAdd = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
            parAdd.Value = stValuta
            cmSQLCommand.Parameters.Add(parAdd)

            parAdd = New SqlClient.SqlParameter("@IzvorID", SqlDbType.NVarChar, 16)
            parAdd.Value = cboIzvor.SelectedItem.ID
            cmSQLCommand.Parameters.Add(parAdd)

            ' AddWithValue takes its SQL type from the value in the contract row.
            cmSQLCommand.Parameters.AddWithValue("@UgovorID", dsData.Tables(0).Rows(iCount).Item("UgovorID"))

            ' SUM without GROUP BY yields exactly one row even when no ledger row matches (with
            ' NULL sums), so the While body runs once per contract.
            rdrData = cmSQLCommand.ExecuteReader

            While rdrData.Read
                dsData.Tables(0).Rows(iCount).Item("POTRAZUJE") = NullToNula(rdrData.Item("POTRAZUJE"))
                dsData.Tables(0).Rows(iCount).Item("BankShare") = NullToNula(rdrData.Item("BankShare"))
                ' The zero check avoids dividing by zero. For example, BankShare 40 and POTRAZUJE
                ' 200 give Posto 20, but pass three overwrites both BankShare and Posto.
                If dsData.Tables(0).Rows(iCount).Item("POTRAZUJE") = 0 Then
                    nProcenat = 0D
                Else
                    nProcenat = (dsData.Tables(0).Rows(iCount).Item("BankShare") / dsData.Tables(0).Rows(iCount).Item("POTRAZUJE")) * 100
                End If
                dsData.Tables(0).Rows(iCount).Item("Posto") = nProcenat

            End While

            rdrData.Close()
            cmSQLCommand.Dispose()
        Next iCount

        ' Commits the in-memory edits so the rows reach the report in the unchanged state.
        dsData.Tables(0).AcceptChanges()
        dsData.AcceptChanges()


        ' Applies only when a specific source is selected (index above 0), and then replaces each
        ' contract's Ugovoreno with that source's Posto value from tblTenderiPosto.
        If cboIzvor.SelectedIndex > 0 Then
            For iCount = 0 To dsData.Tables(0).Rows.Count - 1
                stSQL = " SELECT tblTenderi.TenderID, "
                stSQL &= " dbo.VratiKurs_fn(@Valuta, dbo.tblTenderi.SignedOn, tblTenderiPosto.Posto) AS POSTO "
                stSQL &= " FROM tblTenderi INNER JOIN "
                stSQL &= " tblTenderiPosto ON tblTenderi.TenderID = tblTenderiPosto.TenderID "
                stSQL &= " WHERE (tblTenderiPosto.IzvorID = @IzvorID) "
                stSQL &= " AND tblTenderi.TenderID=@UgovorID "

                cmSQLCommand = New System.Data.SqlClient.SqlCommand(stSQL, AppGetDB())
                cmSQLCommand.CommandType = CommandType.Text


                parAdd = New SqlClient.SqlParameter("@IzvorID", SqlDbType.NVarChar, 16)
                parAdd.Value = cboIzvor.SelectedItem.ID
                cmSQLCommand.Parameters.Add(parAdd)

                parAdd = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
                parAdd.Value = stValuta
                cmSQLCommand.Parameters.Add(parAdd)

                cmSQLCommand.Parameters.AddWithValue("@UgovorID", dsData.Tables(0).Rows(iCount).Item("UgovorID"))

                rdrData = cmSQLCommand.ExecuteReader

                ' Resetting to 0 first means a contract with no row for the chosen source ends
                ' with zero contracted value, not its full value. When several rows match, the
                ' last one read wins.
                dsData.Tables(0).Rows(iCount).Item("Ugovoreno") = 0D
                While rdrData.Read
                    dsData.Tables(0).Rows(iCount).Item("Ugovoreno") = NullToNula(rdrData.Item("POSTO"))
                End While

                rdrData.Close()
                cmSQLCommand.Dispose()
            Next iCount
            dsData.Tables(0).AcceptChanges()
            dsData.AcceptChanges()
        End If


        ' Final pass: BankShare becomes Ugovoreno minus POTRAZUJE, and Posto becomes POTRAZUJE as
        ' a percentage of Ugovoreno. For example, 800 contracted and 200 credited give 600 and 25.
        For iCount = 0 To dsData.Tables(0).Rows.Count - 1
            stSQL &= " 0.00 AS BankShare, "
            stSQL &= " 0.00 AS Posto "
            dsData.Tables(0).Rows(iCount).Item("BankShare") = NullToNula(dsData.Tables(0).Rows(iCount).Item("Ugovoreno")) - NullToNula(dsData.Tables(0).Rows(iCount).Item("POTRAZUJE"))
            dsData.Tables(0).Rows(iCount).Item("Posto") = 0D
            ' When Ugovoreno is zero, Posto keeps the 0 set just above and no division happens.
            If NullToNula(dsData.Tables(0).Rows(iCount).Item("Ugovoreno")) <> 0D Then
                dsData.Tables(0).Rows(iCount).Item("Posto") = NullToNula(dsData.Tables(0).Rows(iCount).Item("POTRAZUJE")) / NullToNula(dsData.Tables(0).Rows(iCount).Item("Ugovoreno")) * 100D
            End If
        Next iCount
        dsData.Tables(0).AcceptChanges()


        dsData.AcceptChanges()

        ' This string is handed to OpenReport as an argument and is not executed as SQL.
        stSQL = "FMR_Contracts_Signed2"
        ' The argument order is report name, data, the two dates, then the project, currency, name
        ' string, the Zbirno checkbox as text, and the source text.
        OpenReport("FMR_Contracts", dsData, txtOdDat.Text, txtDoDat.Text, cboProject.Text, cboValuta.Text, stSQL, chkZbirno.Checked.ToString, cboIzvor.Text, "", "", "", "")
        dsData.Dispose()

    End Sub

#End Region
#Region " FMR_SOE "

    ''' <summary>
    ''' Fills from the FMR_SOE stored procedure using only the dates, project and currency, so the
    ''' source combo and SS/SOE boxes have no effect here. When rbSin is checked, each row is
    ''' rewritten before the report opens.
    ''' </summary>
    Private Sub SOE()
        Dim stSQL As String
        Dim cmSQLCommand As SqlClient.SqlCommand
        Dim dsData As New DataSet
        Dim parAdd As SqlClient.SqlParameter
        Dim stValuta As String = ""

        If cboValuta.SelectedIndex = 0 Then
            stValuta = "XXX"
        Else
            stValuta = cboValuta.SelectedItem.ID
        End If

        stSQL = "FMR_SOE"
        cmSQLCommand = New System.Data.SqlClient.SqlCommand(stSQL, AppGetDB())
        cmSQLCommand.CommandType = CommandType.StoredProcedure

        parAdd = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        parAdd.Value = Me.txtOdDat.Text
        cmSQLCommand.Parameters.Add(parAdd)

        parAdd = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        parAdd.Value = Me.txtDoDat.Text
        cmSQLCommand.Parameters.Add(parAdd)

        parAdd = New SqlClient.SqlParameter("@ProjectID", SqlDbType.NVarChar, 16)
        parAdd.Value = Me.cboProject.SelectedItem.ID
        cmSQLCommand.Parameters.Add(parAdd)

        parAdd = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
        parAdd.Value = stValuta
        cmSQLCommand.Parameters.Add(parAdd)

        Dim daAdapter As New SqlClient.SqlDataAdapter(cmSQLCommand)

        daAdapter.Fill(dsData)
        daAdapter.Dispose()

        Cursor.Current = Cursors.WaitCursor

        If rbSin.Checked Then

            Dim iCount As Integer

            For iCount = 0 To dsData.Tables(0).Rows.Count - 1
                ' The original UGOVORENO is kept in BANKSHARE, and UGOVORENO becomes BANKSHARE
                ' divided by POTRAZUJE taken as a percentage. For example, 500 with POTRAZUJE 25
                ' gives 500 / 0.25 = 2000.
                dsData.Tables(0).Rows(iCount).Item("BANKSHARE") = dsData.Tables(0).Rows(iCount).Item("UGOVORENO")
                ' AndAlso skips the comparison when POTRAZUJE is DBNull. Rows with a null or zero
                ' POTRAZUJE keep UGOVORENO equal to BANKSHARE.
                If Not IsDBNull(dsData.Tables(0).Rows(iCount).Item("POTRAZUJE")) AndAlso dsData.Tables(0).Rows(iCount).Item("POTRAZUJE") <> 0 Then
                    dsData.Tables(0).Rows(iCount).Item("UGOVORENO") = dsData.Tables(0).Rows(iCount).Item("BANKSHARE") / (dsData.Tables(0).Rows(iCount).Item("POTRAZUJE") / 100)
                End If
            Next iCount

        End If

        OpenReport("FMR_SOE", dsData, txtOdDat.Text, txtDoDat.Text, cboProject.Text, cboValuta.Text, "", "", "", "", "", "", "")
        dsData.Dispose()

    End Sub

#End Region
#Region " FMR_Evidencija "

    Private Sub Evidencija()
        MsgBox("under construction")
    End Sub

#End Region

#Region " TEH_RealizReport "

    ''' <summary>
    ''' Groups non-canceled contracts signed in the range by sub-activity, activity, unit, and
    ''' project. For each group it sums quantity, contract value, invoiced and paid amounts. Names
    ''' are then localized per row, and the summed budget is divided back to a per-activity figure.
    ''' </summary>
    Private Sub TEHAktivnosti()

        Dim stSQL As String
        Dim cmSQLCommand As SqlClient.SqlCommand
        Dim dsData As New DataSet
        Dim parAdd As SqlClient.SqlParameter
        Dim iCount As Integer = 0
        Dim stValuta As String = "XXX"

        If cboValuta.SelectedIndex = 0 Then

            stValuta = "XXX"

        Else

            stValuta = cboValuta.SelectedItem.ID

        End If

        Cursor.Current = Cursors.WaitCursor

        stSQL = ""
        stSQL &= "SELECT      dbo.tblAktivnostiSub.SubAktivnostNazivENG, dbo.tblAktivnostiSub.SubAktivnostNazivLOC, dbo.tblAktivnosti.AktivnostNazivENG,  " & vbNewLine
        ' SUM(1) counts the contracts in each group. The budget function joins per activity, so
        ' every contract row repeats its activity's PAD. If it returns one row per activity, 900
        ' across 3 contracts sums to 2700 and the division below restores 900.
        stSQL &= "                        dbo.tblAktivnosti.AktivnostNazivLOC, SUM(ISNULL(AktivnostiBudget_Valuta_fn.PAD, 0)) AS PAD, SUM(1) AS ICount, dbo.tblTenderi.JM,  " & vbNewLine
        stSQL &= "                        SUM(dbo.tblTenderi.Kol) AS KOL, SUM(dbo.VratiKurs_fn(@Valuta, dbo.tblTenderi.SignedOn, dbo.tblTenderi.Ugovoreno + dbo.tblTenderi.Aneks))  " & vbNewLine
        stSQL &= "                        AS UGOVORENO, SUM(ISNULL(Tenderi_Fakture_Valuta_fn.FAKTURIRANO, 0)) AS FAKTURA, SUM(ISNULL(Tenderi_Placanja_Valuta_fn.PLACENO, 0))  " & vbNewLine
        stSQL &= "                        AS PLACENO, dbo.tblProjects.ProjectShortName, dbo.tblAktivnostiSub.SubActivnostID, dbo.tblAktivnosti.AktivnostID " & vbNewLine
        stSQL &= "FROM          dbo.tblTenderi INNER JOIN " & vbNewLine
        stSQL &= "                        dbo.tblAktivnostiSub ON dbo.tblTenderi.AktivnostID = dbo.tblAktivnostiSub.SubActivnostID INNER JOIN " & vbNewLine
        stSQL &= "                        dbo.tblAktivnosti ON dbo.tblAktivnostiSub.AktivnostID = dbo.tblAktivnosti.AktivnostID INNER JOIN " & vbNewLine
        stSQL &= "                        dbo.tblProjects ON dbo.tblTenderi.ProjectID = dbo.tblProjects.ProjectID LEFT OUTER JOIN " & vbNewLine
        stSQL &= "                        dbo.AktivnostiBudget_Valuta_fn(@Valuta) AktivnostiBudget_Valuta_fn ON  " & vbNewLine
        stSQL &= "                        dbo.tblAktivnosti.AktivnostID = AktivnostiBudget_Valuta_fn.AktivnostID LEFT OUTER JOIN " & vbNewLine
        stSQL &= "                        dbo.Tenderi_Fakture_Valuta_fn(@Valuta) Tenderi_Fakture_Valuta_fn ON  " & vbNewLine
        stSQL &= "                        dbo.tblTenderi.TenderID = Tenderi_Fakture_Valuta_fn.UgovorID LEFT OUTER JOIN " & vbNewLine
        stSQL &= "                        dbo.Tenderi_Placanja_Valuta_fn(@Valuta) Tenderi_Placanja_Valuta_fn ON dbo.tblTenderi.TenderID = Tenderi_Placanja_Valuta_fn.UgovorID " & vbNewLine
        stSQL &= "WHERE      (CAST(dbo.tblTenderi.ProjectID AS nvarchar) LIKE @ProjectID) AND (dbo.tblTenderi.SignedOn BETWEEN @OdDat AND @DODat) AND  " & vbNewLine
        ' A Canceled value that is NULL or an empty string both count as not canceled.
        stSQL &= "                        (ISNULL(dbo.tblTenderi.Canceled, N'') = N'') " & vbNewLine

        ' The tmpIzvor filter and the @IzvorID parameter added below share the same condition.
        ' They must change together, or the text would reference an undeclared variable.
        If cboIzvor.SelectedIndex > 0 Then
            stSQL &= " AND dbo.tblTenderi.tmpIzvor=@IzvorID "
        End If

        stSQL &= "GROUP BY dbo.tblAktivnostiSub.SubAktivnostNazivENG, dbo.tblAktivnostiSub.SubAktivnostNazivLOC, dbo.tblAktivnosti.AktivnostNazivENG,  " & vbNewLine
        stSQL &= "                        dbo.tblAktivnosti.AktivnostNazivLOC, dbo.tblTenderi.JM, dbo.tblProjects.ProjectShortName, dbo.tblAktivnostiSub.SubActivnostID,  " & vbNewLine
        stSQL &= "                        dbo.tblAktivnosti.AktivnostID " & vbNewLine


        cmSQLCommand = New System.Data.SqlClient.SqlCommand(stSQL, AppGetDB())
        cmSQLCommand.CommandType = CommandType.Text

        parAdd = New SqlClient.SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        parAdd.Value = Me.txtOdDat.Text
        cmSQLCommand.Parameters.Add(parAdd)

        parAdd = New SqlClient.SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        parAdd.Value = Me.txtDoDat.Text
        cmSQLCommand.Parameters.Add(parAdd)

        parAdd = New SqlClient.SqlParameter("@ProjectID", SqlDbType.NVarChar, 16)
        parAdd.Value = Me.cboProject.SelectedItem.ID
        cmSQLCommand.Parameters.Add(parAdd)


        parAdd = New SqlClient.SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
        parAdd.Value = stValuta
        cmSQLCommand.Parameters.Add(parAdd)

        If cboIzvor.SelectedIndex > 0 Then
            cmSQLCommand.Parameters.AddWithValue("@IzvorID", cboIzvor.SelectedItem.ID)
        End If

        Dim daAdapter As New SqlClient.SqlDataAdapter(cmSQLCommand)

        daAdapter.Fill(dsData)
        daAdapter.Dispose()

        For iCount = 0 To dsData.Tables(0).Rows.Count - 1
            ' Column names here differ in case from the query aliases, and DataRow lookup falls
            ' back to a case-insensitive match. Non-English users get the local names copied into
            ' the Eng columns, so the report reads one set of columns.
            If UserStuff.CurrentUser.Language = "English" Then
                dsData.Tables(0).Rows(iCount).Item("AktivnostNazivEng") = dsData.Tables(0).Rows(iCount).Item("AktivnostNazivEng") & " (" & dsData.Tables(0).Rows(iCount).Item("ProjectShortName") & ")"
            Else
                dsData.Tables(0).Rows(iCount).Item("SubAktivnostNazivEng") = dsData.Tables(0).Rows(iCount).Item("SubAktivnostNazivLoc")
                dsData.Tables(0).Rows(iCount).Item("AktivnostNazivEng") = dsData.Tables(0).Rows(iCount).Item("AktivnostNazivLoc") & " (" & dsData.Tables(0).Rows(iCount).Item("ProjectShortName") & ")"
            End If

            ' A group always has at least one contract, so ICOUNT is positive in practice. The
            ' check still guards the division.
            If dsData.Tables(0).Rows(iCount).Item("ICOUNT") <> 0 Then
                dsData.Tables(0).Rows(iCount).Item("PAD") = dsData.Tables(0).Rows(iCount).Item("PAD") / dsData.Tables(0).Rows(iCount).Item("ICOUNT")
            End If
        Next iCount

        OpenReport("TEHAktivnosti", dsData, txtOdDat.Text, txtDoDat.Text, cboProject.Text, cboValuta.Text, cboIzvor.Text, "", "", "", "", "", "")
        dsData.Dispose()

    End Sub

#End Region

#Region " TEH_ProcPlan "

    ''' <summary>
    ''' Fills from the TEH_ProcurementPlan stored procedure using only the project, then localizes
    ''' names per row. When a currency is selected, each ContractValue is replaced by the GetKurs
    ''' result.
    ''' </summary>
    Private Sub TEH_ProcPlan()
        Dim stSQL As String
        Dim cmSQLCommand As SqlClient.SqlCommand
        Dim dsData As New DataSet
        Dim parAdd As SqlClient.SqlParameter
        Dim iCount As Integer = 0
        Dim dSignedOn As Date
        Dim stValuta As String

        Cursor.Current = Cursors.WaitCursor

        stSQL = "TEH_ProcurementPlan"
        cmSQLCommand = New System.Data.SqlClient.SqlCommand(stSQL, AppGetDB())
        cmSQLCommand.CommandType = CommandType.StoredProcedure

        parAdd = New SqlClient.SqlParameter("@ProjectID", SqlDbType.NVarChar, 16)
        parAdd.Value = Me.cboProject.SelectedItem.ID
        cmSQLCommand.Parameters.Add(parAdd)

        Dim daAdapter As New SqlClient.SqlDataAdapter(cmSQLCommand)

        daAdapter.Fill(dsData)
        daAdapter.Dispose()


        For iCount = 0 To dsData.Tables(0).Rows.Count - 1

            ' For non-English users, the local group and name columns overwrite the default ones,
            ' and the activity name gets GRUPA1 appended in parentheses.
            If UserStuff.CurrentUser.Language <> "English" Then
                dsData.Tables(0).Rows(iCount).Item("GRUPA2") = dsData.Tables(0).Rows(iCount).Item("GRUPA2LOC")
                dsData.Tables(0).Rows(iCount).Item("TRNaziv") = dsData.Tables(0).Rows(iCount).Item("TRNazivLoc")
                dsData.Tables(0).Rows(iCount).Item("AKNaziv") = dsData.Tables(0).Rows(iCount).Item("AKNazivLoc") & " (" & dsData.Tables(0).Rows(iCount).Item("GRUPA1") & ")"

            End If
            ' The first currency entry leaves ContractValue exactly as the procedure returned it,
            ' and any other entry passes it through GetKurs.
            If cboValuta.SelectedIndex <> 0 Then
                stValuta = cboValuta.SelectedItem.ID
                If IsDBNull(dsData.Tables(0).Rows(iCount).Item("SignedOn")) Then
                    ' Rows without a signing date use today's date. FormatDateTime returns
                    ' short-date text, which converts back to a Date with no time part.
                    dSignedOn = FormatDateTime(Now, DateFormat.ShortDate)
                Else
                    dSignedOn = dsData.Tables(0).Rows(iCount).Item("SignedOn")
                End If

                dsData.Tables(0).Rows(iCount).Item("ContractValue") = GetKurs(stValuta, dSignedOn, dsData.Tables(0).Rows(iCount).Item("ContractValue"))
            End If


        Next iCount

        ' Unlike the other reports, the project text comes first and the currency second, and no
        ' date range is passed.
        OpenReport("TEH_ProcPlan", dsData, Me.cboProject.Text, cboValuta.Text, "", "", "", "", "", "", "", "", "")
        dsData.Dispose()
    End Sub

#End Region


End Class
