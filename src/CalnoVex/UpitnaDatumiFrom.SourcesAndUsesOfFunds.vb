' Builds the flat table behind the sources-and-uses-of-funds report and then opens that report.
' SourcesAndUsesOfFunds rebuilds the schema of xDT. It then runs eight queries in a fixed order,
' each filtered by the period dates, the selected project and a currency code. It hands every
' result row to NewRecordUsesOfFunds, which appends one row to xDT. Between queries it keeps
' running sums and inserts computed balance rows, so each balance depends on the sections before
' it. Last, it passes xDS, the period texts, a project name, the analytic flag and the currency
' caption to OpenReport.
Imports System.Data.SqlClient

Partial Public Class UpitnaDatumiFrom
    Inherits System.Windows.Forms.Form

    Private Sub SourcesAndUsesOfFunds()

        Dim xTxtCmd As String = ""
        ' The schema is rebuilt on every run, so xDT holds exactly these nine columns in this
        ' order; NewRecordUsesOfFunds fills them by name.
        xDT.Columns.Clear()
        xDT.Rows.Clear()
        xDT.Columns.Add("ID", Type.GetType("System.Int32"))
        xDT.Columns.Add("SUPER", Type.GetType("System.String"))
        xDT.Columns.Add("GRUPA", Type.GetType("System.String"))
        xDT.Columns.Add("NAZIV", Type.GetType("System.String"))
        xDT.Columns.Add("TEK", Type.GetType("System.Double"))
        xDT.Columns.Add("KUM", Type.GetType("System.Double"))
        xDT.Columns.Add("S1", Type.GetType("System.String"))
        xDT.Columns.Add("S2", Type.GetType("System.String"))
        xDT.Columns.Add("S3", Type.GetType("System.String"))

        Dim xCMD As SqlCommand
        Dim xPar As SqlParameter
        Dim xDA As SqlDataAdapter
        ' This local DataTable is replaced by each query result, and it shadows the class-level
        ' xDR that NewRecordUsesOfFunds uses as a DataRow.
        Dim xDR As DataTable

        Dim i As Integer

        ' These running sums link the sections: each computed balance row below is built from
        ' totals of earlier sections, so reordering the queries changes the balances.
        Dim iPriPodUk As Double = 0
        Dim iPriPodTek As Double = 0
        Dim iPoPrijTek As Double = 0
        Dim iPoPrijKum As Double = 0
        Dim iZbrTek As Double = 0
        Dim iZbrKum As Double = 0
        Dim iUkTek As Double = 0
        Dim iUkKum As Double = 0
        Dim iIzvTek As Double = 0
        Dim iIzvKum As Double = 0
        Dim iPoUTLTek As Double = 0
        Dim iPoUTLKum As Double = 0
        Dim iOkTek As Double = 0
        Dim iOkKum As Double = 0
        Dim iOkForeCast As Double = 0

        Dim vOpis1 As String = ""
        Dim vOpis2 As String = ""
        Dim vValutaID As String = ""
        Dim vAnalitic As Integer = 0

        Cursor.Current = Cursors.WaitCursor

        ' When the first currency entry is selected, the code "XXX" goes to every @Valuta
        ' parameter; any other entry sends its ID. The report caption later uses cboValuta.Text
        ' instead.
        If cboValuta.SelectedIndex = 0 Then
            vValutaID = "XXX"
        Else
            vValutaID = cboValuta.SelectedItem.ID
        End If

        ' The analytic flag is only passed to OpenReport; none of the queries receive it.
        If rbAna.Checked Then
            vAnalitic = 1
        Else
            vAnalitic = 0
        End If

        'AKTIVA
        'P. ZAJEDNICKI FONDOVI-PRIJ
        xTxtCmd = "SourcesAndUsesofFunds1"
        ' Every section follows this pattern: a new command on AppGetDB, typed parameters, Fill
        ' into a fresh DataTable, then disposal of the command and adapter. Fill opens and closes
        ' the connection itself if it is closed. This first query takes the start date but not the
        ' end date.
        xCMD = New SqlCommand(xTxtCmd, AppGetDB)
        xCMD.CommandType = CommandType.StoredProcedure
        xPar = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        ' The date text is passed unparsed and converted to SmallDateTime when the command runs,
        ' so text that isn't a date fails at Fill.
        xPar.Value = txtOdDat.Text
        xCMD.Parameters.Add(xPar)
        xPar = New SqlParameter("@ProjectID", SqlDbType.NVarChar, 16)
        xPar.Value = cboProject.SelectedItem.ID
        xCMD.Parameters.Add(xPar)
        xPar = New SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
        xPar.Value = vValutaID
        xCMD.Parameters.Add(xPar)
        xDA = New SqlDataAdapter(xCMD)
        xDR = New DataTable
        xDA.Fill(xDR)
        xCMD.Dispose()
        xDA.Dispose()

        For i = 0 To xDR.Rows.Count - 1
            ' Both branches load the same section caption, resource 227; only the account-name
            ' column differs, English or local.
            If UserStuff.CurrentUser.Language = "English" Then
                vOpis1 = LoadRes(227, -1)
                vOpis2 = xDR.Rows(i)("Konto") & "-" & xDR.Rows(i)("KontoEng")
            Else
                vOpis1 = LoadRes(227, -1)
                vOpis2 = xDR.Rows(i)("Konto") & "-" & xDR.Rows(i)("KontoLoc")
            End If
            ' These opening rows carry only a current amount, with KUM fixed at 0. TEK must not be
            ' DBNull, since the implicit Object to Double conversion here and in the += below
            ' would throw.
            NewRecordUsesOfFunds("1.", vOpis1, vOpis2, xDR.Rows(i)("TEK"), 0)
            iPriPodTek += xDR.Rows(i)("TEK")
        Next
        xDR.Clear()

        'ZAJEDNICKI FONDOVI-Ostvareno
        xTxtCmd = "SourcesAndUsesofFunds2"
        xCMD = New SqlCommand(xTxtCmd, AppGetDB)
        xCMD.CommandType = CommandType.StoredProcedure
        xPar = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        xPar.Value = txtOdDat.Text
        xCMD.Parameters.Add(xPar)
        xPar = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        xPar.Value = txtDoDat.Text
        xCMD.Parameters.Add(xPar)
        xPar = New SqlParameter("@ProjectID", SqlDbType.NVarChar, 16)
        xPar.Value = cboProject.SelectedItem.ID
        xCMD.Parameters.Add(xPar)

        xPar = New SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
        xPar.Value = vValutaID
        xCMD.Parameters.Add(xPar)

        xDA = New SqlDataAdapter(xCMD)
        xDR = New DataTable
        xDA.Fill(xDR)
        xCMD.Dispose()
        xDA.Dispose()

        For i = 0 To xDR.Rows.Count - 1
            If UserStuff.CurrentUser.Language = "English" Then
                vOpis1 = LoadRes(228, -1)
                vOpis2 = xDR.Rows(i)("IzvorNazivEng")
            Else
                vOpis1 = LoadRes(228, -1)
                vOpis2 = xDR.Rows(i)("IzvorNazivLoc")
            End If
            ' Rows of this section carry both current and cumulative amounts, and both feed the
            ' running sums.
            NewRecordUsesOfFunds("1.", vOpis1, vOpis2, xDR.Rows(i)("TEK"), xDR.Rows(i)("KUM"))
            iPoPrijTek += xDR.Rows(i)("TEK")
            iPoPrijKum += xDR.Rows(i)("KUM")
        Next
        xDR.Clear()

        ' Worked example: opening rows totalling 100 plus rows with TEK 40 and KUM 250 give a
        ' subtotal row of 140 current and 250 cumulative. The cumulative side takes only this
        ' section's KUM, because the opening rows have none.
        iPriPodUk = iPriPodTek + iPoPrijTek
        iOkKum = iPoPrijKum

        If UserStuff.CurrentUser.Language = "English" Then
            vOpis1 = LoadRes(229, -1)
            vOpis2 = " "
        Else
            vOpis1 = LoadRes(229, -1)
            vOpis2 = " "
        End If
        ' Computed rows use a single space as their name, so only the section caption identifies
        ' them.
        NewRecordUsesOfFunds("1.", vOpis1, vOpis2, iPriPodUk, iOkKum)
        'SREDSTVA
        xTxtCmd = "SourcesAndUsesofFunds4"
        xCMD = New SqlCommand(xTxtCmd, AppGetDB)
        xCMD.CommandType = CommandType.StoredProcedure
        xPar = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        xPar.Value = txtOdDat.Text
        xCMD.Parameters.Add(xPar)
        xPar = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        xPar.Value = txtDoDat.Text
        xCMD.Parameters.Add(xPar)
        xPar = New SqlParameter("@ProjectID", SqlDbType.NVarChar, 16)
        xPar.Value = cboProject.SelectedItem.ID
        xCMD.Parameters.Add(xPar)

        xPar = New SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
        xPar.Value = vValutaID
        xCMD.Parameters.Add(xPar)

        xDA = New SqlDataAdapter(xCMD)
        xDR = New DataTable
        xDA.Fill(xDR)
        xCMD.Dispose()
        xDA.Dispose()

        For i = 0 To xDR.Rows.Count - 1
            If UserStuff.CurrentUser.Language = "English" Then
                vOpis1 = LoadRes(230, -1)
                vOpis2 = xDR.Rows(i)("AktivnostNazivENG")
            Else
                vOpis1 = LoadRes(230, -1)
                vOpis2 = xDR.Rows(i)("AktivnostNazivLOC")
            End If
            NewRecordUsesOfFunds("1.", vOpis1, vOpis2, xDR.Rows(i)("TEK"), xDR.Rows(i)("KUM"))
            ' Amounts of this section, resource 230, are summed and subtracted from the subtotal
            ' below.
            iUkTek += xDR.Rows(i)("TEK")
            iUkKum += xDR.Rows(i)("KUM")
        Next
        xDR.Clear()

        'PONEKADTE AKTIVNOSTI
        xTxtCmd = "SourcesAndUsesofFunds4A"
        xCMD = New SqlCommand(xTxtCmd, AppGetDB)
        xCMD.CommandType = CommandType.StoredProcedure
        xPar = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        xPar.Value = txtOdDat.Text
        xCMD.Parameters.Add(xPar)
        xPar = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        xPar.Value = txtDoDat.Text
        xCMD.Parameters.Add(xPar)
        xPar = New SqlParameter("@ProjectID", SqlDbType.NVarChar, 16)
        xPar.Value = cboProject.SelectedItem.ID
        xCMD.Parameters.Add(xPar)

        xPar = New SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
        xPar.Value = vValutaID
        xCMD.Parameters.Add(xPar)
        xDA = New SqlDataAdapter(xCMD)
        xDR = New DataTable
        xDA.Fill(xDR)
        xCMD.Dispose()
        xDA.Dispose()

        For i = 0 To xDR.Rows.Count - 1
            If UserStuff.CurrentUser.Language = "English" Then
                vOpis1 = LoadRes(626, -1)
                vOpis2 = xDR.Rows(i)("AktivnostNazivENG")
            Else
                vOpis1 = LoadRes(626, -1)
                vOpis2 = xDR.Rows(i)("AktivnostNazivLOC")
            End If
            ' Rows of this section, resource 626, are listed but added to no running sum, so they
            ' leave every balance row unchanged.
            NewRecordUsesOfFunds("1.", vOpis1, vOpis2, xDR.Rows(i)("TEK"), xDR.Rows(i)("KUM"))
        Next
        xDR.Clear()


        ' Continuing the example, spending of 90 current and 200 cumulative leaves 140 - 90 = 50
        ' and 250 - 200 = 50.
        iPoUTLTek = iPriPodUk - iUkTek
        iPoUTLKum = iOkKum - iUkKum

        If UserStuff.CurrentUser.Language = "English" Then
            vOpis1 = LoadRes(231, -1)
            vOpis2 = " "
        Else
            vOpis1 = LoadRes(231, -1)
            vOpis2 = " "
        End If
        NewRecordUsesOfFunds("1.", vOpis1, vOpis2, iPoUTLTek, iPoUTLKum)

        xTxtCmd = "SourcesAndUsesofFunds6"
        xCMD = New SqlCommand(xTxtCmd, AppGetDB)
        xCMD.CommandType = CommandType.StoredProcedure
        xPar = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        xPar.Value = txtOdDat.Text
        xCMD.Parameters.Add(xPar)
        xPar = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        xPar.Value = txtDoDat.Text
        xCMD.Parameters.Add(xPar)
        xPar = New SqlParameter("@ProjectID", SqlDbType.NVarChar, 16)
        xPar.Value = cboProject.SelectedItem.ID
        xCMD.Parameters.Add(xPar)

        xPar = New SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
        xPar.Value = vValutaID
        xCMD.Parameters.Add(xPar)

        xDA = New SqlDataAdapter(xCMD)
        xDR = New DataTable
        xDA.Fill(xDR)
        xCMD.Dispose()
        xDA.Dispose()

        For i = 0 To xDR.Rows.Count - 1
            If UserStuff.CurrentUser.Language = "English" Then
                vOpis1 = LoadRes(232, -1)
                vOpis2 = " "
            Else
                vOpis1 = LoadRes(232, -1)
                vOpis2 = " "
            End If
            ' Only this section passes its amounts through NullToNula, both for the row and for
            ' the sums. Each of its rows gets a blank name.
            NewRecordUsesOfFunds("1.", vOpis1, vOpis2, NullToNula(xDR.Rows(i)("TEK")), NullToNula(xDR.Rows(i)("KUM")))
            iIzvTek += NullToNula(xDR.Rows(i)("TEK"))
            iIzvKum += NullToNula(xDR.Rows(i)("KUM"))
        Next
        xDR.Clear()

        ' Continuing the example, with 50 and 50 above and this section summing to 10 and 15, the
        ' row shows 40 and 35.
        iZbrTek = iPoUTLTek - iIzvTek
        iZbrKum = iPoUTLKum - iIzvKum
        If UserStuff.CurrentUser.Language = "English" Then
            vOpis1 = LoadRes(233, -1)
            vOpis2 = " "
        Else
            vOpis1 = LoadRes(233, -1)
            vOpis2 = " "
        End If
        NewRecordUsesOfFunds("1.", vOpis1, vOpis2, iZbrTek, iZbrKum)

        ' Closing rows come from a table-valued function queried as plain text and called with the
        ' end date only.
        xTxtCmd = "SELECT FMR_01_Closing.* FROM  dbo.FMR_01_Closing(@DoDat, @ProjectID, @Valuta) FMR_01_Closing"
        xCMD = New SqlCommand(xTxtCmd, AppGetDB)
        xCMD.CommandType = CommandType.Text
        xPar = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        xPar.Value = txtDoDat.Text
        xCMD.Parameters.Add(xPar)
        xPar = New SqlParameter("@ProjectID", SqlDbType.NVarChar, 16)
        xPar.Value = cboProject.SelectedItem.ID
        xCMD.Parameters.Add(xPar)

        xPar = New SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
        xPar.Value = vValutaID
        xCMD.Parameters.Add(xPar)

        xDA = New SqlDataAdapter(xCMD)
        xDR = New DataTable
        xDA.Fill(xDR)
        xCMD.Dispose()
        xDA.Dispose()

        For i = 0 To xDR.Rows.Count - 1
            If UserStuff.CurrentUser.Language = "English" Then
                vOpis1 = LoadRes(234, -1)
                vOpis2 = xDR.Rows(i)("Konto") & "-" & xDR.Rows(i)("KontoEng")
            Else
                vOpis1 = LoadRes(234, -1)
                vOpis2 = xDR.Rows(i)("Konto") & "-" & xDR.Rows(i)("KontoLoc")
            End If
            ' The same TEK value fills both amount columns of each closing row.
            NewRecordUsesOfFunds("1.", vOpis1, vOpis2, xDR.Rows(i)("TEK"), xDR.Rows(i)("TEK"))
            iOkTek += xDR.Rows(i)("TEK")
        Next
        xDR.Clear()

        'FINSYS-'FMR_01_Forecast'
        xTxtCmd = "SELECT FMR_01_Forecast.* FROM  dbo.FMR_01_Forecast(@OdDat, @DoDat, @ProjectID, @Valuta) FMR_01_Forecast"
        xCMD = New SqlCommand(xTxtCmd, AppGetDB)
        xCMD.CommandType = CommandType.Text

        xPar = New SqlParameter("@OdDat", SqlDbType.SmallDateTime)
        ' The forecast window starts the day after the period end and ends three calendar months
        ' after it. DateAdd by months keeps the day number, or clamps it to the last day of a
        ' shorter target month. CDate throws if the end-date text is not a date.
        xPar.Value = DateAdd(DateInterval.Day, 1, CDate(txtDoDat.Text))
        xCMD.Parameters.Add(xPar)

        xPar = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        xPar.Value = DateAdd(DateInterval.Month, 3, CDate(txtDoDat.Text))
        xCMD.Parameters.Add(xPar)

        xPar = New SqlParameter("@ProjectID", SqlDbType.NVarChar, 16)
        xPar.Value = cboProject.SelectedItem.ID
        xCMD.Parameters.Add(xPar)
        xPar = New SqlParameter("@Valuta", SqlDbType.NVarChar, 4)

        xPar.Value = vValutaID
        xCMD.Parameters.Add(xPar)

        xDA = New SqlDataAdapter(xCMD)
        xDR = New DataTable
        xDA.Fill(xDR)
        xCMD.Dispose()
        xDA.Dispose()

        For i = 0 To xDR.Rows.Count - 1
            If UserStuff.CurrentUser.Language = "English" Then
                vOpis1 = LoadRes(235, -1)
                vOpis2 = xDR.Rows(i)("Konto") & "-" & xDR.Rows(i)("IzvorNazivEng")
            Else
                vOpis1 = LoadRes(235, -1)
                vOpis2 = xDR.Rows(i)("Konto") & "-" & xDR.Rows(i)("IzvorNazivLoc")
            End If
            ' Forecast rows go under SUPER "2." with KUM 0, which separates them from the "1."
            ' rows written above.
            NewRecordUsesOfFunds("2.", vOpis1, vOpis2, xDR.Rows(i)("TEK"), 0)
            iOkForeCast += xDR.Rows(i)("TEK")
        Next
        xDR.Clear()




        ' Requested funding gets the period end plus the same forecast window, computed the same
        ' way, and its rows also go under "2.".
        xTxtCmd = "FMR_01_FundingRequested"
        xCMD = New SqlCommand(xTxtCmd, AppGetDB)
        xCMD.CommandType = CommandType.StoredProcedure

        xPar = New SqlParameter("@DoDat", SqlDbType.SmallDateTime)
        xPar.Value = txtDoDat.Text
        xCMD.Parameters.Add(xPar)

        xPar = New SqlParameter("@OdDatForeCast", SqlDbType.SmallDateTime)
        xPar.Value = DateAdd(DateInterval.Day, 1, CDate(txtDoDat.Text))
        xCMD.Parameters.Add(xPar)

        xPar = New SqlParameter("@DoDatForeCast", SqlDbType.SmallDateTime)
        xPar.Value = DateAdd(DateInterval.Month, 3, CDate(txtDoDat.Text))

        xCMD.Parameters.Add(xPar)
        xPar = New SqlParameter("@ProjectID", SqlDbType.NVarChar, 16)
        xPar.Value = cboProject.SelectedItem.ID

        xCMD.Parameters.Add(xPar)

        xPar = New SqlParameter("@Valuta", SqlDbType.NVarChar, 4)
        xPar.Value = vValutaID
        xCMD.Parameters.Add(xPar)
        xDA = New SqlDataAdapter(xCMD)
        xDR = New DataTable
        xDA.Fill(xDR)
        xCMD.Dispose()
        xDA.Dispose()

        For i = 0 To xDR.Rows.Count - 1
            If UserStuff.CurrentUser.Language = "English" Then
                vOpis1 = LoadRes(241, -1)
                vOpis2 = xDR.Rows(i)("Konto") & "-" & xDR.Rows(i)("KontoEng")
            Else
                vOpis1 = LoadRes(241, -1)
                vOpis2 = xDR.Rows(i)("Konto") & "-" & xDR.Rows(i)("KontoLoc")
            End If
            NewRecordUsesOfFunds("2.", vOpis1, vOpis2, xDR.Rows(i)("TEK"), 0)
            iOkForeCast += xDR.Rows(i)("TEK")
        Next
        xDR.Clear()
        Dim xTempProjectName As String = ""
        ' When the first project entry is selected, the header uses MojaFirma.Name; otherwise the
        ' long name is looked up by the project ID. The queries above received the selected ID in
        ' both cases.
        If cboProject.SelectedIndex = 0 Then
            xTempProjectName = MojaFirma.Name
        Else
            xTempProjectName = CheckProjectLongName(cboProject.SelectedItem.ID)
        End If

        ' OpenReport gets the raw date texts, not parsed dates, and the currency caption rather
        ' than the code sent to the queries; the six trailing arguments are empty strings.
        OpenReport("SourcesAndUsesOfFunds", xDS, txtOdDat.Text, txtDoDat.Text, xTempProjectName, vAnalitic, cboValuta.Text, "", "", "", "", "", "")

        xDS.Dispose()
    End Sub

    ''' <summary>
    ''' Appends one row at the end of xDT, so report rows keep the order of the calls above. ID is
    ''' always 1, and S1 to S3 get resource strings 236 to 238, so those columns hold the same
    ''' values on every row. It assigns the class-level xDR as a DataRow, not the local DataTable of
    ''' the same name in SourcesAndUsesOfFunds.
    ''' </summary>
    Private Sub NewRecordUsesOfFunds(ByVal SUPER As String, ByVal GRUPA As String, ByVal NAZIV As String, ByVal TEK As Double, ByVal KUM As Double)
        xDR = xDT.NewRow
        xDR("ID") = 1
        xDR("SUPER") = SUPER
        xDR("GRUPA") = GRUPA
        xDR("NAZIV") = NAZIV
        xDR("TEK") = TEK
        xDR("KUM") = KUM
        xDR("S1") = LoadRes(236, -1)
        xDR("S2") = LoadRes(237, -1)
        xDR("S3") = LoadRes(238, -1)
        xDT.Rows.Add(xDR)
    End Sub

End Class
