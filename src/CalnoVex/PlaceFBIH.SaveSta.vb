Partial Public Class PlaceFBIH
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the line being edited under header ZagID through PlaceFBIH_NewSta or PlaceFBIH_ModifySta,
    ''' chosen by lblCodeSta ("-1" is a new line). RepopulateLV False skips the list refresh and LockSta.
    ''' </summary>
    Friend Sub SaveSta(ByVal ZagID As Integer, ByVal RepopulateLV As Boolean)
        ' Empty hour, rate and amount boxes get a zero written back first, so each Float parameter
        ' below gets numeric text rather than an empty string. Hours get 0 decimals and rates and
        ' amounts get 2, while Preracun fills the same boxes with 3 decimals. The computed
        ' amounts, such as txtRedIznos, txtNETO and txtBruto, get no default here and are sent as
        ' they stand in their boxes, which Preracun fills; SaveSta does not recalculate them.
        If txtRedSati.Text = "" Then txtRedSati.Text = FormatNumber(0, 0)
        If txtVanSati.Text = "" Then txtVanSati.Text = FormatNumber(0, 0)
        If txtVanStopa.Text = "" Then txtVanStopa.Text = FormatNumber(0, 2)
        If txtBolSati.Text = "" Then txtBolSati.Text = FormatNumber(0, 0)
        If txtBolStopa.Text = "" Then txtBolStopa.Text = FormatNumber(0, 2)
        If txtOstSati.Text = "" Then txtOstSati.Text = FormatNumber(0, 0)
        If txtOstIznos.Text = "" Then txtOstIznos.Text = FormatNumber(0, 2)
        If txtOB1Iznos.Text = "" Then txtOB1Iznos.Text = FormatNumber(0, 2)
        If txtOB2Iznos.Text = "" Then txtOB2Iznos.Text = FormatNumber(0, 2)
        If txtOB3Iznos.Text = "" Then txtOB3Iznos.Text = FormatNumber(0, 2)
        If txtDOD1Iznos.Text = "" Then txtDOD1Iznos.Text = FormatNumber(0, 2)
        If txtDOD2Iznos.Text = "" Then txtDOD2Iznos.Text = FormatNumber(0, 2)

        Dim SQLComm As SqlClient.SqlCommand
        Dim StavkaID As Integer = 0
        Dim i As Integer = 0

        ' "-1" in lblCodeSta selects the insert procedure. Any other value is taken as the
        ' existing line's ID and goes to the modify procedure as @PLSID.
        If lblCodeSta.Text = "-1" Then
            SQLComm = New SqlClient.SqlCommand("PlaceFBIH_NewSta", AppGetDB)
        Else
            SQLComm = New SqlClient.SqlCommand("PlaceFBIH_ModifySta", AppGetDB)
        End If
        SQLComm.CommandType = CommandType.StoredProcedure

        Dim Param As New SqlClient.SqlParameter("@PLSID", SqlDbType.Int)
        ' For a new line, @PLSID is an output parameter. Its value is filled only by
        ' ExecuteNonQuery and is read back after the call.
        If lblCodeSta.Text = "-1" Then
            Param.Direction = ParameterDirection.Output
        Else
            Param.Value = lblCodeSta.Text
        End If
        SQLComm.Parameters.Add(Param)

        ' The header comes from the ZagID argument, not from a selection on the form, and the
        ' employee ID is the text of lblUserID.
        SQLComm.Parameters.Add("@PLZID", SqlDbType.Int).Value = ZagID
        SQLComm.Parameters.Add("@ZaposleniID", SqlDbType.Int).Value = lblUserID.Text
        ' Every Float parameter gets the box's text, which is converted only when the command
        ' executes. Non-numeric text therefore fails at ExecuteNonQuery, with nothing saved.
        SQLComm.Parameters.Add("@RED_SATI", SqlDbType.Float).Value = txtRedSati.Text
        SQLComm.Parameters.Add("@RED_IZNOS", SqlDbType.Float).Value = txtRedIznos.Text
        SQLComm.Parameters.Add("@VAN_SATI", SqlDbType.Float).Value = txtVanSati.Text
        SQLComm.Parameters.Add("@VAN_STOPA", SqlDbType.Float).Value = txtVanStopa.Text
        SQLComm.Parameters.Add("@VAN_IZNOS", SqlDbType.Float).Value = txtVanIznos.Text
        SQLComm.Parameters.Add("@BOL_SATI", SqlDbType.Float).Value = txtBolSati.Text
        SQLComm.Parameters.Add("@BOL_STOPA", SqlDbType.Float).Value = txtBolStopa.Text
        SQLComm.Parameters.Add("@BOL_IZNOS", SqlDbType.Float).Value = txtBolIznos.Text
        SQLComm.Parameters.Add("@OST_NAZIV", SqlDbType.NVarChar, 64).Value = txtOstNaziv.Text
        SQLComm.Parameters.Add("@OST_SATI", SqlDbType.Float).Value = txtOstSati.Text
        SQLComm.Parameters.Add("@OST_IZNOS", SqlDbType.Float).Value = txtOstIznos.Text
        SQLComm.Parameters.Add("@NETO", SqlDbType.Float).Value = txtNETO.Text
        SQLComm.Parameters.Add("@SATI", SqlDbType.Float).Value = txtSATI.Text
        SQLComm.Parameters.Add("@PIOR_IZNOS", SqlDbType.Float).Value = txtPIORSta.Text
        SQLComm.Parameters.Add("@ZDRR_IZNOS", SqlDbType.Float).Value = txtZDRRSta.Text
        SQLComm.Parameters.Add("@NEZR_IZNOS", SqlDbType.Float).Value = txtNEZRSta.Text
        SQLComm.Parameters.Add("@BRUTO", SqlDbType.Float).Value = txtBruto.Text
        SQLComm.Parameters.Add("@PIOF_IZNOS", SqlDbType.Float).Value = txtPIOFSta.Text
        SQLComm.Parameters.Add("@ZDRF_IZNOS", SqlDbType.Float).Value = txtZDRFSta.Text
        SQLComm.Parameters.Add("@NEZF_IZNOS", SqlDbType.Float).Value = txtNEZFSta.Text
        SQLComm.Parameters.Add("@POR_IZNOS", SqlDbType.Float).Value = txtPorezSta.Text
        SQLComm.Parameters.Add("@PORN_IZNOS", SqlDbType.Float).Value = txtPorezNSta.Text
        SQLComm.Parameters.Add("@POREZV_IZNOS", SqlDbType.Float).Value = txtPorezVSta.Text
        SQLComm.Parameters.Add("@BRUTOII", SqlDbType.Float).Value = txtBrutoII.Text
        SQLComm.Parameters.Add("@OB1_NAZIV", SqlDbType.NVarChar, 64).Value = txtOB1Naziv.Text
        SQLComm.Parameters.Add("@OB1_IZNOS", SqlDbType.Float).Value = txtOB1Iznos.Text
        SQLComm.Parameters.Add("@OB1_BANKA", SqlDbType.NVarChar, 64).Value = txtOB1Banka.Text
        SQLComm.Parameters.Add("@OB1_RACUN", SqlDbType.NVarChar, 64).Value = txtOB1Racun.Text
        SQLComm.Parameters.Add("@OB1_PNB", SqlDbType.NVarChar, 64).Value = txtOB1PNB.Text
        SQLComm.Parameters.Add("@OB2_NAZIV", SqlDbType.NVarChar, 64).Value = txtOB2Naziv.Text
        SQLComm.Parameters.Add("@OB2_IZNOS", SqlDbType.Float).Value = txtOB2Iznos.Text
        SQLComm.Parameters.Add("@OB2_BANKA", SqlDbType.NVarChar, 64).Value = txtOB2Banka.Text
        SQLComm.Parameters.Add("@OB2_RACUN", SqlDbType.NVarChar, 64).Value = txtOB2Racun.Text
        SQLComm.Parameters.Add("@OB2_PNB", SqlDbType.NVarChar, 64).Value = txtOB2PNB.Text
        SQLComm.Parameters.Add("@OB3_NAZIV", SqlDbType.NVarChar, 64).Value = txtOB3Naziv.Text
        SQLComm.Parameters.Add("@OB3_IZNOS", SqlDbType.Float).Value = txtOB3Iznos.Text
        SQLComm.Parameters.Add("@OB3_BANKA", SqlDbType.NVarChar, 64).Value = txtOB3Banka.Text
        SQLComm.Parameters.Add("@OB3_RACUN", SqlDbType.NVarChar, 64).Value = txtOB3Racun.Text
        SQLComm.Parameters.Add("@OB3_PNB", SqlDbType.NVarChar, 64).Value = txtOB3PNB.Text
        SQLComm.Parameters.Add("@DOD1_NAZIV", SqlDbType.NVarChar, 64).Value = txtDOD1Naziv.Text
        SQLComm.Parameters.Add("@DOD1_IZNOS", SqlDbType.Float).Value = txtDOD1Iznos.Text
        SQLComm.Parameters.Add("@DOD2_NAZIV", SqlDbType.NVarChar, 64).Value = txtDOD2Naziv.Text
        SQLComm.Parameters.Add("@DOD2_IZNOS", SqlDbType.Float).Value = txtDOD2Iznos.Text
        SQLComm.Parameters.Add("@CASH", SqlDbType.Float).Value = txtCash.Text
        SQLComm.Parameters.Add("@MASA", SqlDbType.Float).Value = txtMasa.Text

        SQLComm.ExecuteNonQuery()

        ' StavkaID is the ID the procedure returned for an insert, or the label's ID for an edit.
        ' It is used only to reselect the row below.
        If lblCodeSta.Text = "-1" Then
            StavkaID = CInt(SQLComm.Parameters("@PLSID").Value)
        Else
            StavkaID = CInt(lblCodeSta.Text)
        End If
        SQLComm.Dispose()

        ' Logging, the sound and the reselection all happen only on this branch, so a call with
        ' False leaves no log entry. The log records lblCodeSta.Text, so a new line is logged as
        ' -1 rather than StavkaID.
        If RepopulateLV Then
            Log("Save Salary Item:" & lblCodeSta.Text)
            PopulateLV()
            ' After PopulateLV refills LV, the saved line is found by comparing the first column
            ' with StavkaID. If no row matches, nothing stays selected.
            For i = 0 To LV.Items.Count - 1
                If CDbl(LV.Items(i).Text) = StavkaID Then
                    LV.Items(i).Selected = True
                    LV.Items(i).Focused = True
                    LV.Items(i).EnsureVisible()
                    Exit For
                End If
            Next
            Sviraj("STAVKA")
            LockSta(False)
        End If
    End Sub

    ''' <summary>
    ''' Loads the header selected in LB into the header fields; with none selected the fields get
    ''' the new-run defaults.
    ''' </summary>
    Private Sub LoadZag()
        If LB.SelectedItems.Count = 0 Then
            ClearZag()
            Exit Sub
        End If

        ' The header ID is the first column of the first selected LB item, passed as a parameter.
        Dim SQLComm As New SqlClient.SqlCommand("SELECT * FROM dbo.tblPlaZag_FBIH WHERE PLZID=@PLZID", AppGetDB)
        SQLComm.CommandType = CommandType.Text
        SQLComm.Parameters.Add("@PLZID", SqlDbType.Int).Value = LB.SelectedItems(0).Text
        Dim DR As SqlClient.SqlDataReader = SQLComm.ExecuteReader
        ' The command is disposed while the reader it returned is still open. DR is read and then
        ' closed after the loop.
        SQLComm.Dispose()

        Dim i As Integer
        ' If no row comes back, the loop never runs and the header fields keep whatever they held
        ' before. With several rows, the last one's values remain.
        While DR.Read
            lblCodeZag.Text = DR("PLZID")
            ' Null columns become 0 through NullToNula. Fund hours are shown with 0 decimals, the
            ' base with 2 and every percentage with 3, the same precisions Preracun uses for its
            ' defaults. A zero base read here is still turned into 1.00 by Preracun.
            txtFondSati.Text = FormatNumber(NullToNula(DR("FOND")), 0)
            txtOsnovica.Text = FormatNumber(NullToNula(DR("OSNOV")), 2)
            txtPIOR.Text = FormatNumber(NullToNula(DR("PIOR_POSTO")), 3)
            txtZDRR.Text = FormatNumber(NullToNula(DR("ZDRR_POSTO")), 3)
            txtNEZR.Text = FormatNumber(NullToNula(DR("NEZR_POSTO")), 3)
            txtPIOF.Text = FormatNumber(NullToNula(DR("PIOF_POSTO")), 3)
            txtZDRF.Text = FormatNumber(NullToNula(DR("ZDRF_POSTO")), 3)
            txtNEZF.Text = FormatNumber(NullToNula(DR("NEZF_POSTO")), 3)
            txtPorez.Text = FormatNumber(NullToNula(DR("POREZ_POSTO")), 3)
            txtPorezN.Text = FormatNumber(NullToNula(DR("POREZN_POSTO")), 3)
            txtPorezV.Text = FormatNumber(NullToNula(DR("POREZV_POSTO")), 3)

            ' Each combo is positioned by matching its items' ID with the column value. If no item
            ' matches, the previous selection stays, and Preracun later reads that selection's ID.
            For i = 0 To cboGodina.Items.Count - 1
                If cboGodina.Items(i).ID = DR("Godina") Then
                    cboGodina.SelectedIndex = i
                    Exit For
                End If
            Next i
            For i = 0 To cboMjesec.Items.Count - 1
                If cboMjesec.Items(i).ID = DR("Mjesec") Then
                    cboMjesec.SelectedIndex = i
                    Exit For
                End If
            Next i
            For i = 0 To cboDio.Items.Count - 1
                If cboDio.Items(i).ID = DR("Dio") Then
                    cboDio.SelectedIndex = i
                    Exit For
                End If
            Next i
        End While
        DR.Close()
    End Sub

    ''' <summary>
    ''' Opens the line StaID for editing, unless no line is selected or the form is read-only.
    ''' </summary>
    Friend Sub ModifySta(ByVal StaID As Object)
        ' Both checks run before ClearSta, so a blocked call leaves the current line fields and
        ' lock state unchanged.
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub

        ClearSta()
        LoadSta(StaID)
        LockSta(True)
        txtRedSati.Focus()
    End Sub

End Class
