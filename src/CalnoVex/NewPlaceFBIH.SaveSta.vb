' Saves one salary item of the form through a stored procedure, loads the selected header's rates
' and period into the form, and opens a listed item for editing. SaveSta fills empty inputs with
' formatted zeros, picks the insert or update procedure from lblCodeSta ("-1" marks an unsaved
' item) and sends every field as a parameter. It can then rebuild the item list and reselect the
' saved row by its id. LoadZag reads the header whose id is the text of the first selected LB
' item, and ModifySta guards the edit before calling ClearSta, LoadSta and LockSta(True) in that
' order. All queries run on the connection from AppGetDB.
Imports System.Data.SqlClient
Partial Public Class NewPlaceFBIH
    Inherits System.Windows.Forms.Form

#Region "Table: tblNewPlaSta_FBIH"

    Friend Sub SaveSta(ByVal ZagID As Integer, ByVal RepopulateLV As Boolean)
        ' Empty inputs get a formatted zero, written back to the form, so none of these parameters
        ' receives an empty string; the fund of hours gets 0 decimals, the rates 3.
        If txtFondSati.Text = "" Then txtFondSati.Text = FormatNumber(0, 0)
        If txtOsnovica.Text = "" Then txtOsnovica.Text = FormatNumber(1, 2)
        If txtOsnovica.Text = 0 Then txtOsnovica.Text = FormatNumber(1, 2)
        If txtPIOR.Text = "" Then txtPIOR.Text = FormatNumber(0, 3)
        If txtPIOF.Text = "" Then txtPIOF.Text = FormatNumber(0, 3)
        If txtZDRR.Text = "" Then txtZDRR.Text = FormatNumber(0, 3)
        If txtZDRF.Text = "" Then txtZDRF.Text = FormatNumber(0, 3)
        If txtNEZR.Text = "" Then txtNEZR.Text = FormatNumber(0, 3)
        If txtNEZF.Text = "" Then txtNEZF.Text = FormatNumber(0, 3)
        If txtPorez.Text = "" Then txtPorez.Text = FormatNumber(0, 3)
        If txtPorezN.Text = "" Then txtPorezN.Text = FormatNumber(0, 3)
        If txtPorezV.Text = "" Then txtPorezV.Text = FormatNumber(0, 3)
        If txtRedSati.Text = "" Then txtRedSati.Text = FormatNumber(0, 3)
        If txtRedStopa.Text = "" Then txtRedStopa.Text = FormatNumber(0, 3)
        If txtVanSati.Text = "" Then txtVanSati.Text = FormatNumber(0, 3)
        If txtVanStopa.Text = "" Then txtVanStopa.Text = FormatNumber(0, 3)
        If txtBolSati.Text = "" Then txtBolSati.Text = FormatNumber(0, 3)
        If txtBolStopa.Text = "" Then txtBolStopa.Text = FormatNumber(0, 3)
        If txtOstSati.Text = "" Then txtOstSati.Text = FormatNumber(0, 3)
        If txtOstIznos.Text = "" Then txtOstIznos.Text = FormatNumber(0, 3)

        ' Only the deduction and addition amounts get defaults; their name, bank, account and
        ' reference boxes are sent exactly as typed. Computed boxes such as txtRedIznos, txtNETO
        ' and txtBruto get no default, so they must already hold numbers.
        If txtOB1Iznos.Text = "" Then txtOB1Iznos.Text = FormatNumber(0, 3)
        If txtOB2Iznos.Text = "" Then txtOB2Iznos.Text = FormatNumber(0, 3)
        If txtOB3Iznos.Text = "" Then txtOB3Iznos.Text = FormatNumber(0, 3)

        If txtDOD1Iznos.Text = "" Then txtDOD1Iznos.Text = FormatNumber(0, 3)
        If txtDOD2Iznos.Text = "" Then txtDOD2Iznos.Text = FormatNumber(0, 3)

        Dim StrQuery As String = ""
        Dim SQLComm As SqlCommand
        Dim Param As SqlParameter
        Dim StavkaID As Integer = 0
        Dim i As Integer = 0
        ' "-1" selects the insert procedure; any other value is an existing item's id and selects
        ' the update.
        If lblCodeSta.Text = "-1" Then
            StrQuery = "NewPlaceFBIH_NewSta"
        Else
            StrQuery = "NewPlaceFBIH_ModifySta"
        End If
        SQLComm = New SqlCommand(StrQuery, AppGetDB)
        SQLComm.CommandType = CommandType.StoredProcedure

        ' For a new item @PLSID is an output that returns the new id; for an existing item it
        ' carries the id from the label.
        Param = New SqlParameter("@PLSID", SqlDbType.Int)
        If lblCodeSta.Text = "-1" Then
            Param.Direction = ParameterDirection.Output
        Else
            Param.Value = lblCodeSta.Text
        End If
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@PLZID", SqlDbType.Int)
        Param.Value = ZagID
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@ZaposleniID", SqlDbType.Int)
        ' The employee id is read from the hidden label, not from a list selection.
        Param.Value = lblUserID.Text
        SQLComm.Parameters.Add(Param)

        '----------Sati--------------------Stopa
        'RED
        Param = New SqlParameter("@RED_SATI", SqlDbType.Float)
        Param.Value = txtRedSati.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@RED_IZNOS", SqlDbType.Float)
        Param.Value = txtRedIznos.Text
        SQLComm.Parameters.Add(Param)
        'MO
        Param = New SqlParameter("@VAN_SATI", SqlDbType.Float)
        Param.Value = txtVanSati.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@VAN_STOPA", SqlDbType.Float)
        Param.Value = txtVanStopa.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@VAN_IZNOS", SqlDbType.Float)
        Param.Value = txtVanIznos.Text
        SQLComm.Parameters.Add(Param)
        'BO
        Param = New SqlParameter("@BOL_SATI", SqlDbType.Float)
        Param.Value = txtBolSati.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@BOL_STOPA", SqlDbType.Float)
        Param.Value = txtBolStopa.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@BOL_IZNOS", SqlDbType.Float)
        Param.Value = txtBolIznos.Text
        SQLComm.Parameters.Add(Param)
        'Ostalo
        Param = New SqlParameter("@OST_NAZIV", SqlDbType.NVarChar, 64)
        Param.Value = txtOstNaziv.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@OST_SATI", SqlDbType.Float)
        Param.Value = txtOstSati.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@OST_IZNOS", SqlDbType.Float)
        Param.Value = txtOstIznos.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@NETO", SqlDbType.Float)
        Param.Value = txtNETO.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@SATI", SqlDbType.Float)
        Param.Value = txtSATI.Text
        SQLComm.Parameters.Add(Param)

        '---Doprinosi
        Param = New SqlParameter("@PIOR_IZNOS", SqlDbType.Float)
        ' The employee-side contribution amounts come from the *Sta boxes, not from the rate boxes
        ' defaulted above.
        Param.Value = txtPIORSta.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@ZDRR_IZNOS", SqlDbType.Float)
        Param.Value = txtZDRRSta.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@NEZR_IZNOS", SqlDbType.Float)
        Param.Value = txtNEZRSta.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@BRUTO", SqlDbType.Float)
        Param.Value = txtBruto.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@PIOF_IZNOS", SqlDbType.Float)
        Param.Value = txtPIOFSta.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@ZDRF_IZNOS", SqlDbType.Float)
        Param.Value = txtZDRFSta.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@NEZF_IZNOS", SqlDbType.Float)
        Param.Value = txtNEZFSta.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@POR_IZNOS", SqlDbType.Float)
        Param.Value = txtPorezSta.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@PORN_IZNOS", SqlDbType.Float)
        Param.Value = txtPorezNSta.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@POREZV_IZNOS", SqlDbType.Float)
        Param.Value = txtPorezVSta.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@BRUTOII", SqlDbType.Float)
        Param.Value = txtBrutoII.Text
        SQLComm.Parameters.Add(Param)

        '---Obustave
        Param = New SqlParameter("@OB1_NAZIV", SqlDbType.NVarChar, 64)
        Param.Value = txtOB1Naziv.Text
        SQLComm.Parameters.Add(Param)


        Param = New SqlParameter("@OB1_IZNOS", SqlDbType.Float)
        Param.Value = txtOB1Iznos.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@OB1_BANKA", SqlDbType.NVarChar, 64)
        Param.Value = txtOB1Banka.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@OB1_RACUN", SqlDbType.NVarChar, 64)
        Param.Value = txtOB1Racun.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@OB1_PNB", SqlDbType.NVarChar, 64)
        Param.Value = txtOB1PNB.Text
        SQLComm.Parameters.Add(Param)


        Param = New SqlParameter("@OB2_NAZIV", SqlDbType.NVarChar, 64)
        Param.Value = txtOB2Naziv.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@OB2_IZNOS", SqlDbType.Float)
        Param.Value = txtOB2Iznos.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@OB2_BANKA", SqlDbType.NVarChar, 64)
        Param.Value = txtOB2Banka.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@OB2_RACUN", SqlDbType.NVarChar, 64)
        Param.Value = txtOB2Racun.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@OB2_PNB", SqlDbType.NVarChar, 64)
        Param.Value = txtOB2PNB.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@OB3_NAZIV", SqlDbType.NVarChar, 64)
        Param.Value = txtOB3Naziv.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@OB3_IZNOS", SqlDbType.Float)
        Param.Value = txtOB3Iznos.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@OB3_BANKA", SqlDbType.NVarChar, 64)
        Param.Value = txtOB3Banka.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@OB3_RACUN", SqlDbType.NVarChar, 64)
        Param.Value = txtOB3Racun.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@OB3_PNB", SqlDbType.NVarChar, 64)
        Param.Value = txtOB3PNB.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@DOD1_NAZIV", SqlDbType.NVarChar, 64)
        Param.Value = txtDOD1Naziv.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@DOD1_IZNOS", SqlDbType.Float)
        Param.Value = txtDOD1Iznos.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@DOD2_NAZIV", SqlDbType.NVarChar, 64)
        Param.Value = txtDOD2Naziv.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@DOD2_IZNOS", SqlDbType.Float)
        Param.Value = txtDOD2Iznos.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@CASH", SqlDbType.Float)
        Param.Value = txtCash.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@MASA", SqlDbType.Float)
        Param.Value = txtMasa.Text
        SQLComm.Parameters.Add(Param)

        Param = New SqlParameter("@KoefPorez", SqlDbType.Float)
        ' Unlike the other numbers, this one is converted on the client with CDbl, so an empty or
        ' non-numeric label fails here, before the command runs.
        Param.Value = CDbl(lblKoefPorez.Text)
        SQLComm.Parameters.Add(Param)

        'MINULI RAD 
        Param = New SqlParameter("@MINULI", SqlDbType.Float)
        Param.Value = txtMinuli.Text
        SQLComm.Parameters.Add(Param)

        ' Runs the insert or update; the connection from AppGetDB must already be open. Nothing
        ' here wraps the call in a transaction.
        SQLComm.ExecuteNonQuery()

        ' The output value exists only after execution, so the new id can be read only at this
        ' point; an update keeps the id from the label.
        If lblCodeSta.Text = "-1" Then
            StavkaID = CInt(SQLComm.Parameters("@PLSID").Value)
        Else
            StavkaID = CInt(lblCodeSta.Text)
        End If
        ' Disposed only after the output parameter has been read.
        SQLComm.Dispose()

        If RepopulateLV Then
            ' The label is not updated with the new id, so a new item is logged as "-1".
            modPomocneFunkcije.Log("Save Salary Item:" + lblCodeSta.Text)
            ' PopulateLV rebuilds the list, then the loop finds the row whose first column equals
            ' the saved id, comparing as Double so "42" matches 42. If no row matches, nothing is
            ' selected, and an item text that is not numeric makes CDbl fail.
            PopulateLV()
            For i = 0 To LV.Items.Count - 1
                If CDbl(LV.Items(i).Text) = CDbl(StavkaID) Then
                    LV.Items(i).Selected = True
                    LV.Items(i).Focused = True
                    LV.Items(i).EnsureVisible()
                    Exit For
                End If
            Next
            ' These two calls run only on the refresh path; with RepopulateLV False the form state
            ' is left as it was.
            Sviraj("STAVKA")
            LockSta(False)
        End If
    End Sub

    ''' <summary>
    ''' With no header selected the header fields are cleared instead of loaded.
    ''' </summary>
    Private Sub LoadZag()
        If LB.SelectedItems.Count = 0 Then
            ClearZag()
            Exit Sub
        End If

        Dim strSQL As String = ""
        Dim SQLComm As SqlCommand
        Dim SQLDataRead As SqlDataReader
        strSQL = "SELECT * FROM dbo.tblNewPlaZag_FBIH WHERE PLZID=@PLZID"
        SQLComm = New SqlCommand(strSQL, AppGetDB)
        SQLComm.CommandType = CommandType.Text
        ' The id comes from the text of the first selected LB item.
        SQLComm.Parameters.Add("@PLZID", SqlDbType.Int).Value = LB.SelectedItems(0).Text

        SQLDataRead = SQLComm.ExecuteReader
        SQLComm.Dispose()
        ' No row leaves the fields unchanged; if several rows matched, the last one's values would
        ' remain.
        While SQLDataRead.Read
            'Zag
            lblCodeZag.Text = SQLDataRead("PLZID")
            ' Formatting matches the defaults in SaveSta: 0 decimals for the fund, 2 for the base
            ' and personal deduction, 3 for the rates.
            txtFondSati.Text = FormatNumber(SQLDataRead("FOND"), 0)
            txtOsnovica.Text = FormatNumber(SQLDataRead("OSNOV"), 2)
            txtPIOR.Text = FormatNumber(SQLDataRead("PIOR_POSTO"), 3)
            txtZDRR.Text = FormatNumber(SQLDataRead("ZDRR_POSTO"), 3)
            txtNEZR.Text = FormatNumber(SQLDataRead("NEZR_POSTO"), 3)
            txtPIOF.Text = FormatNumber(SQLDataRead("PIOF_POSTO"), 3)
            txtZDRF.Text = FormatNumber(SQLDataRead("ZDRF_POSTO"), 3)
            txtNEZF.Text = FormatNumber(SQLDataRead("NEZF_POSTO"), 3)

            txtPorez.Text = FormatNumber(SQLDataRead("POREZ_POSTO"), 3)
            txtPorezN.Text = FormatNumber(SQLDataRead("POREZN_POSTO"), 3)
            txtPorezV.Text = FormatNumber(SQLDataRead("POREZV_POSTO"), 3)
            txtLicniOdbitak.Text = FormatNumber(SQLDataRead("LICNIODBITAK"), 2)

            Dim i As Integer
            ' Each combo is matched on its items' ID against the stored year, month and part;
            ' without a match the current selection stays.
            For i = 0 To cboGodina.Items.Count - 1
                If cboGodina.Items(i).ID = SQLDataRead("Godina") Then
                    cboGodina.SelectedIndex = i
                    Exit For
                End If
            Next i
            For i = 0 To cboMjesec.Items.Count - 1
                If cboMjesec.Items(i).ID = SQLDataRead("Mjesec") Then
                    cboMjesec.SelectedIndex = i
                    Exit For
                End If
            Next i
            For i = 0 To cboDio.Items.Count - 1
                If cboDio.Items(i).ID = SQLDataRead("Dio") Then
                    cboDio.SelectedIndex = i
                    Exit For
                End If
            Next i
        End While
        ' The reader is closed here, after the loop has used it.
        SQLDataRead.Close()
    End Sub

    ''' <summary>
    ''' StaID is passed through unchanged to LoadSta. Editing stops silently when no item is
    ''' selected or the form is read-only.
    ''' </summary>
    Friend Sub ModifySta(ByVal StaID As Object)
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub
        ' Needs a selected header, since SelectedItems(0) fails on an empty selection. Any header
        ' after the first asks for confirmation with the text from LoadRes(818); once confirmed,
        ' StariObracuni stays True, so later edits on this form do not ask again.
        If LB.SelectedItems(0).Index > 0 Then
            If Not StariObracuni Then
                If MsgBox(LoadRes(818, -1), MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Exit Sub
                Else
                    StariObracuni = True
                End If
            End If
        End If
        ' The order matters: the item fields are cleared before the item is loaded, then unlocked,
        ' and focus moves to the regular hours box.
        ClearSta()
        LoadSta(StaID)
        LockSta(True)
        txtRedSati.Focus()
    End Sub

#End Region

End Class
