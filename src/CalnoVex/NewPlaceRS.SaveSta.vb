Partial Public Class NewPlaceRS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the entry being edited under run ZagID through NewPlaceRS_NewSta or NewPlaceRS_ModifySta,
    ''' chosen by lblCodeSta ("-1" is a new entry). RepopulateLV False skips the list refresh and LockSta.
    ''' </summary>
    Friend Sub SaveSta(ByVal ZagID As Integer, ByVal RepopulateLV As Boolean)
        ' Empty inputs are written back as zero, with no decimals for hours and two for rates and
        ' amounts, so each Float parameter below gets numeric text. Computed fields such as
        ' txtRedIznos, txtNETO and txtCash get no default here and hold whatever Preracun last
        ' wrote to them.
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

        ' lblCodeSta is tested again when building @PLSID and after the call. Nothing in this
        ' method changes it, so all three tests take the same branch.
        If lblCodeSta.Text = "-1" Then
            SQLComm = New SqlClient.SqlCommand("NewPlaceRS_NewSta", AppGetDB)
        Else
            SQLComm = New SqlClient.SqlCommand("NewPlaceRS_ModifySta", AppGetDB)
        End If
        SQLComm.CommandType = CommandType.StoredProcedure

        ' For a new entry, @PLSID is an output parameter that carries back the ID the procedure
        ' assigns. For an edit, it carries the existing ID from lblCodeSta.
        Dim Param As New SqlClient.SqlParameter("@PLSID", SqlDbType.Int)
        If lblCodeSta.Text = "-1" Then
            Param.Direction = ParameterDirection.Output
        Else
            Param.Value = lblCodeSta.Text
        End If
        SQLComm.Parameters.Add(Param)

        ' The entry is tied to the run passed in as ZagID; this method never reads the LB
        ' selection.
        SQLComm.Parameters.Add("@PLZID", SqlDbType.Int).Value = ZagID
        SQLComm.Parameters.Add("@ZaposleniID", SqlDbType.Int).Value = lblUserID.Text
        ' Numeric values are passed as text and converted to Float when the command runs, so text
        ' that does not parse fails at ExecuteNonQuery rather than at this line.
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
        SQLComm.Parameters.Add("@PIO_IZNOS", SqlDbType.Float).Value = txtPIOSta.Text
        SQLComm.Parameters.Add("@ZDR_IZNOS", SqlDbType.Float).Value = txtZDRSta.Text
        SQLComm.Parameters.Add("@NEZ_IZNOS", SqlDbType.Float).Value = txtNEZSta.Text
        SQLComm.Parameters.Add("@POR_IZNOS", SqlDbType.Float).Value = txtPORSta.Text
        SQLComm.Parameters.Add("@DJE_IZNOS", SqlDbType.Float).Value = txtDJESta.Text
        SQLComm.Parameters.Add("@BRUTO", SqlDbType.Float).Value = txtBruto.Text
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
        ' Unlike the other numeric fields, lblKoefPorez is converted here with CDbl, so an empty
        ' or non-numeric label throws before the command runs.
        SQLComm.Parameters.Add("@KoefPorez", SqlDbType.Float).Value = CDbl(lblKoefPorez.Text)

        SQLComm.ExecuteNonQuery()

        If lblCodeSta.Text = "-1" Then
            ' The output value is available only after ExecuteNonQuery. Example: a new entry saved
            ' as ID 57 gives StavkaID 57, which the loop below uses to reselect it.
            StavkaID = CInt(SQLComm.Parameters("@PLSID").Value)
        Else
            StavkaID = CInt(lblCodeSta.Text)
        End If
        SQLComm.Dispose()

        ' With RepopulateLV False there is also no log entry and no sound, so the caller handles
        ' all of it.
        If RepopulateLV Then
            ' lblCodeSta still holds its value from before the save, so a new entry is logged as
            ' -1.
            Log("Save Salary Item:" & lblCodeSta.Text)
            PopulateLV()
            For i = 0 To LV.Items.Count - 1
                ' The first column holds the entry ID as text. The loop stops at the first match,
                ' and if none matches it selects nothing.
                If CDbl(LV.Items(i).Text) = StavkaID Then
                    LV.Items(i).Selected = True
                    LV.Items(i).Focused = True
                    LV.Items(i).EnsureVisible()
                    Exit For
                End If
            Next
            Sviraj("STAVKA")
            ' LockSta(False) leaves edit mode and pairs with the LockSta(True) in ModifySta.
            LockSta(False)
        End If
    End Sub

    ''' <summary>
    ''' Loads the run selected in LB into the header fields; with none selected the fields get the
    ''' new-run defaults.
    ''' </summary>
    Private Sub LoadZag()
        ' With no run selected, ClearZag resets the header and no query is made.
        If LB.SelectedItems.Count = 0 Then
            ClearZag()
            Exit Sub
        End If

        Dim SQLComm As New SqlClient.SqlCommand("SELECT * FROM dbo.tblNewPlaZag_RS WHERE PLZID=@PLZID", AppGetDB)
        SQLComm.CommandType = CommandType.Text
        ' The run ID is the text of the first selected LB item, converted to Int when the command
        ' runs.
        SQLComm.Parameters.Add("@PLZID", SqlDbType.Int).Value = LB.SelectedItems(0).Text
        Dim DR As SqlClient.SqlDataReader = SQLComm.ExecuteReader
        SQLComm.Dispose()

        Dim i As Integer
        ' Each row read overwrites the fields. If no row matches, the fields keep whatever they
        ' showed before.
        While DR.Read
            lblCodeZag.Text = DR("PLZID")
            ' NULL columns pass through NullToNula before formatting, with the same decimal counts
            ' Preracun uses for its defaults: 0 for the fund, 2 for the base and deduction, 3 for
            ' the rates.
            txtFondSati.Text = FormatNumber(NullToNula(DR("FOND")), 0)
            txtOsnovica.Text = FormatNumber(NullToNula(DR("OSNOV")), 2)
            txtPIO.Text = FormatNumber(NullToNula(DR("PIO_POSTO")), 3)
            txtZDR.Text = FormatNumber(NullToNula(DR("ZDR_POSTO")), 3)
            txtNEZ.Text = FormatNumber(NullToNula(DR("NEZ_POSTO")), 3)
            txtPOR.Text = FormatNumber(NullToNula(DR("POR_POSTO")), 3)
            txtDJE.Text = FormatNumber(NullToNula(DR("DJE_POSTO")), 3)
            txtLicniOdbitak.Text = FormatNumber(NullToNula(DR("LICNIODBITAK")), 2)

            ' Each combo is matched on its items' ID, compared late-bound with the stored value.
            ' If no item matches, the combo keeps its current selection.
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
    ''' Opens the entry StaID for editing, unless no entry is selected or the form is read-only. An
    ''' older run than the first one in LB asks once for confirmation, as cmdModifyZag does.
    ''' </summary>
    Friend Sub ModifySta(ByVal StaID As Object)
        ' A selection in LV is required even though the entry to open arrives as StaID.
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub
        ' LB.SelectedItems(0) must exist here. Any run below the first one in LB counts as older.
        If LB.SelectedItems(0).Index > 0 Then
            ' StariObracuni stays True after one Yes, and this method never resets it, so later
            ' edits of older runs skip the question.
            If Not StariObracuni Then
                If MsgBox(LoadRes(818, -1), MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Exit Sub
                Else
                    StariObracuni = True
                End If
            End If
        End If

        ' Fields are cleared before LoadSta fills them. LockSta(True) then switches to editing,
        ' and focus goes to the regular hours field.
        ClearSta()
        LoadSta(StaID)
        LockSta(True)
        txtRedSati.Focus()
    End Sub

End Class
