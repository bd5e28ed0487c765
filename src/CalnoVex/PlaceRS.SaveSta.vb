' Builds and saves payroll items and loads payroll headers on a form, moving values between text
' boxes and SQL Server. SaveSta fills blank numeric fields with zeros (the base with 1), then runs
' one of two stored procedures to insert or update an item under a header ID. On request it
' refreshes the item list and reselects the saved row. The text of lblCodeSta is the shared
' marker: "-1" means a new item, and it is read both before and after the call. ModifyZag and
' ModifySta clear, load and lock the header or item fields, and LoadZag reads the selected header
' row into text and combo boxes.
Partial Public Class PlaceRS
    Inherits System.Windows.Forms.Form

    Friend Sub SaveSta(ByVal ZagID As Integer, ByVal RepopulateLV As Boolean)

        'DODATNO PROVJERE UNOSA!!!
        If txtFondSati.Text = "" Then
            ' FormatNumber with zero decimals turns an empty hour fund into "0", which matches the
            ' format LoadZag uses for FOND.
            txtFondSati.Text = FormatNumber(0, 0)
        End If

        If txtOsnovica.Text = "" Then
            ' Two decimals, matching LoadZag's OSNOV format; the decimal separator follows the
            ' current culture.
            txtOsnovica.Text = FormatNumber(1, 2)
        End If

        ' The blank check above must run first, because this comparison converts the text to a
        ' number. After both checks, a blank base and a zero base each end up as 1.
        If txtOsnovica.Text = 0 Then
            txtOsnovica.Text = FormatNumber(1, 2)
        End If

        '- - - - - -

        If txtPIOR.Text = "" Then
            ' Blank employee contribution and tax rates become zero with three decimals, the same
            ' precision LoadZag gives them.
            txtPIOR.Text = FormatNumber(0, 3)
        End If

        If txtZDRR.Text = "" Then
            txtZDRR.Text = FormatNumber(0, 3)
        End If

        If txtNEZR.Text = "" Then
            txtNEZR.Text = FormatNumber(0, 3)
        End If

        If txtPorez.Text = "" Then
            txtPorez.Text = FormatNumber(0, 3)
        End If

        If txtPorezN.Text = "" Then
            txtPorezN.Text = FormatNumber(0, 3)
        End If

        '- - - - - -

        If txtRedSati.Text = "" Then
            ' Blank hours, rates and other amounts become zero, so the Float parameters below get
            ' a numeric string instead of an empty one.
            txtRedSati.Text = FormatNumber(0, 3)
        End If

        If txtRedStopa.Text = "" Then
            txtRedStopa.Text = FormatNumber(0, 3)
        End If

        If txtVanSati.Text = "" Then
            txtVanSati.Text = FormatNumber(0, 3)
        End If

        If txtVanStopa.Text = "" Then
            txtVanStopa.Text = FormatNumber(0, 3)
        End If

        If txtBolSati.Text = "" Then
            txtBolSati.Text = FormatNumber(0, 3)
        End If

        If txtBolStopa.Text = "" Then
            txtBolStopa.Text = FormatNumber(0, 3)
        End If

        If txtOstSati.Text = "" Then
            txtOstSati.Text = FormatNumber(0, 3)
        End If

        If txtOstIznos.Text = "" Then
            txtOstIznos.Text = FormatNumber(0, 3)
        End If

        '- - - - - -

        If txtOB1Iznos.Text = "" Then
            ' Blank amounts for the three obligation slots and the two addition slots also default
            ' to zero.
            txtOB1Iznos.Text = FormatNumber(0, 3)
        End If

        If txtOB2Iznos.Text = "" Then
            txtOB2Iznos.Text = FormatNumber(0, 3)
        End If

        If txtOB3Iznos.Text = "" Then
            txtOB3Iznos.Text = FormatNumber(0, 3)
        End If

        If txtDOD1Iznos.Text = "" Then
            txtDOD1Iznos.Text = FormatNumber(0, 3)
        End If

        If txtDOD2Iznos.Text = "" Then
            txtDOD2Iznos.Text = FormatNumber(0, 3)
        End If


        '<<< FUNCTION COM/ODB
        Dim CommandString As String = ""
        Dim cmd As SqlClient.SqlCommand
        Dim Par As SqlClient.SqlParameter
        ' ID receives the key of the saved row, whether new or existing, and is later used to find
        ' that row in the list.
        Dim ID As Integer = 0

        '<<< AKCIJE


        'UPDATE 'RADNIK STAVKE'
        '----------------------

        'COMMAND STRING
        If lblCodeSta.Text = "-1" Then
            ' "-1" marks an item that has not been stored yet, so the insert procedure is used;
            ' any other value is the key of an existing row to modify.
            CommandString = "PlaceFBIH_NewSta"
        Else
            CommandString = "PlaceFBIH_ModifySta"
        End If

        'CONNECTION & COMMAND
        cmd = New SqlClient.SqlCommand(CommandString, AppGetDB)
        cmd.CommandType = CommandType.StoredProcedure

        'PARAMETERS
        'primary ID
        Par = New SqlClient.SqlParameter("@PLSID", SqlDbType.Int)
        If lblCodeSta.Text = "-1" Then
            ' For an insert the key is an output parameter, so the procedure can return the new
            ' row's key, which is read after execution.
            Par.Direction = ParameterDirection.Output
        Else
            ' For a modify, the existing key text from the label is sent as the input value.
            Par.Value = lblCodeSta.Text
        End If
        cmd.Parameters.Add(Par)

        'header code
        Par = New SqlClient.SqlParameter("@PLZID", SqlDbType.Int)
        Par.Value = ZagID
        cmd.Parameters.Add(Par)

        'ZaposleniID
        Par = New SqlClient.SqlParameter("@ZaposleniID", SqlDbType.Int)
        ' The employee key is taken from the hidden lblUserID label instead of from a typed field.
        Par.Value = Me.lblUserID.Text
        cmd.Parameters.Add(Par)

        'OVO JE OBAVEZNO (PLACADA FBIH)
        Par = New SqlClient.SqlParameter("@RED_SATI", SqlDbType.Float)
        ' Float parameters receive the text box strings directly; the conversion to a number
        ' happens when the command executes, so non-numeric text fails at ExecuteNonQuery.
        Par.Value = Me.txtRedSati.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@RED_IZNOS", SqlDbType.Float)
        Par.Value = Me.txtRedIznos.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@VAN_SATI", SqlDbType.Float)
        Par.Value = Me.txtVanSati.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@VAN_STOPA", SqlDbType.Float)
        Par.Value = Me.txtVanStopa.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@VAN_IZNOS", SqlDbType.Float)
        Par.Value = Me.txtVanIznos.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@BOL_SATI", SqlDbType.Float)
        Par.Value = Me.txtBolSati.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@BOL_STOPA", SqlDbType.Float)
        Par.Value = Me.txtBolStopa.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@BOL_IZNOS", SqlDbType.Float)
        Par.Value = Me.txtBolIznos.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@OST_NAZIV", SqlDbType.NVarChar, 64)
        Par.Value = Me.txtOstNaziv.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@OST_SATI", SqlDbType.Float)
        Par.Value = Me.txtOstSati.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@OST_IZNOS", SqlDbType.Float)
        Par.Value = Me.txtOstIznos.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@NETO", SqlDbType.Float)
        Par.Value = Me.txtNeto.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@SATI", SqlDbType.Float)
        Par.Value = Me.txtSATI.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@PIOR_IZNOS", SqlDbType.Float)
        Par.Value = Me.txtPIORSta.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@ZDRR_IZNOS", SqlDbType.Float)
        Par.Value = Me.txtZDRRSta.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@NEZR_IZNOS", SqlDbType.Float)
        Par.Value = Me.txtNEZRSta.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@BRUTO", SqlDbType.Float)
        Par.Value = Me.txtBruto.Text
        cmd.Parameters.Add(Par)

        'ne koristi se,ali setujemo
        Par = New SqlClient.SqlParameter("@PIOF_IZNOS", SqlDbType.Float)
        ' These employer contribution amounts are sent as a constant zero, whatever PIOF, ZDRF and
        ' NEZF rates LoadZag shows for the header.
        Par.Value = 0
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@ZDRF_IZNOS", SqlDbType.Float)
        Par.Value = 0
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@NEZF_IZNOS", SqlDbType.Float)
        Par.Value = 0
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@POR_IZNOS", SqlDbType.Float)
        Par.Value = Me.txtPorezSta.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@PORN_IZNOS", SqlDbType.Float)
        Par.Value = Me.txtPorezNSta.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@POREZV_IZNOS", SqlDbType.Float)
        Par.Value = Me.txtPorezVSta.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@BRUTOII", SqlDbType.Float)
        ' BRUTOII is also always sent as zero.
        Par.Value = 0
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@OB1_NAZIV", SqlDbType.NVarChar, 64)
        Par.Value = Me.txtOB1Naziv.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@OB1_IZNOS", SqlDbType.Float)
        Par.Value = Me.txtOB1Iznos.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@OB1_BANKA", SqlDbType.NVarChar, 64)
        Par.Value = Me.txtOB1Banka.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@OB1_RACUN", SqlDbType.NVarChar, 64)
        Par.Value = Me.txtOB1Racun.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@OB1_PNB", SqlDbType.NVarChar, 64)
        Par.Value = Me.txtOB1PNB.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@OB2_NAZIV", SqlDbType.NVarChar, 64)
        Par.Value = Me.txtOB2Naziv.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@OB2_IZNOS", SqlDbType.Float)
        Par.Value = Me.txtOB2Iznos.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@OB2_BANKA", SqlDbType.NVarChar, 64)
        Par.Value = Me.txtOB2Banka.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@OB2_RACUN", SqlDbType.NVarChar, 64)
        Par.Value = Me.txtOB2Racun.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@OB2_PNB", SqlDbType.NVarChar, 64)
        Par.Value = Me.txtOB2PNB.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@OB3_NAZIV", SqlDbType.NVarChar, 64)
        Par.Value = Me.txtOB3Naziv.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@OB3_IZNOS", SqlDbType.Float)
        Par.Value = Me.txtOB3Iznos.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@OB3_BANKA", SqlDbType.NVarChar, 64)
        Par.Value = Me.txtOB3Banka.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@OB3_RACUN", SqlDbType.NVarChar, 64)
        Par.Value = Me.txtOB3Racun.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@OB3_PNB", SqlDbType.NVarChar, 64)
        Par.Value = Me.txtOB3PNB.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@DOD1_NAZIV", SqlDbType.NVarChar, 64)
        Par.Value = Me.txtDOD1Naziv.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@DOD1_IZNOS", SqlDbType.Float)
        Par.Value = Me.txtDOD1Iznos.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@DOD2_NAZIV", SqlDbType.NVarChar, 64)
        Par.Value = Me.txtDOD2Naziv.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@DOD2_IZNOS", SqlDbType.Float)
        Par.Value = Me.txtDOD2Iznos.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@CASH", SqlDbType.Float)
        Par.Value = Me.txtCash.Text
        cmd.Parameters.Add(Par)

        Par = New SqlClient.SqlParameter("@MASA", SqlDbType.Float)
        Par.Value = Me.txtMasa.Text
        cmd.Parameters.Add(Par)

        'CALL SERVER SP
        cmd.ExecuteNonQuery()

        'GET SERVER RESPONSE
        If lblCodeSta.Text = "-1" Then
            ' The output value is only filled in after ExecuteNonQuery, so it is read here, after
            ' the call.
            ID = cmd.Parameters("@PLSID").Value
        Else
            ' In the modify case the key is already known from the label.
            ID = CInt(lblCodeSta.Text)
        End If

        'CLOSE COMMAND OBJECT
        cmd.Dispose()

        '-----------------------------------------------

        'UPDATE LISTVIEW----------------------------------
        If RepopulateLV = True Then
            ' Reloading the list replaces its items, so the saved row is found again by key rather
            ' than kept as a reference.
            Dim j As Integer = 0
            ' For a new item the label still holds "-1" here, because this method never writes the
            ' new ID back to it.
            Log("Save Salary Item:" & lblCodeSta.Text)
            PopulateLV()
            For j = 0 To LV.Items.Count - 1
                ' The first column holds the key; CDbl converts it for the numeric comparison, and
                ' Exit For stops at the first match.
                If CDbl(LV.Items(j).Text) = ID Then
                    LV.Items(j).Selected = True
                    LV.Items(j).Focused = True
                    LV.Items(j).EnsureVisible()
                    Exit For
                End If
            Next j

            Sviraj("STAVKA")

            ' This undoes the LockSta(True) that ModifySta applies when editing starts; it runs
            ' only when the list is refreshed.
            LockSta(False)
        End If

    End Sub

    Private Sub ModifyZag()

        If LB.SelectedItems.Count <> 0 Then

            ' Clearing first keeps values from a previously shown header from staying on screen if
            ' LoadZag finds no row.
            ClearZag()
            LoadZag()
            LockZag(True, False)
            txtFondSati.Focus()
        End If

    End Sub

    Private Sub LoadZag()

        ' With no header selected the fields are cleared and nothing is queried.
        If LB.SelectedItems.Count = 0 Then
            ClearZag()
            Exit Sub
        End If

        '<<< ORDER COM/DR

        'SQL COMMAND STRING
        Dim CommandString As String = ""
        CommandString = "SELECT * FROM dbo.tblPlaZag_FBIH WHERE PLZID=@PLZID"

        '<<<COMMAND CREATION

        'CONNECTION & COMMAND
        Dim cmd As SqlClient.SqlCommand
        cmd = New SqlClient.SqlCommand(CommandString, AppGetDB)
        cmd.CommandType = CommandType.Text
        ' The key is the selected item's text. AddWithValue infers a string type from it, so the
        ' server converts it to compare with PLZID.
        cmd.Parameters.AddWithValue("@PLZID", LB.SelectedItems(0).Text)

        '-----------

        'EXECUTE COMMAND FOR DATA
        Dim dr As SqlClient.SqlDataReader
        ' The command is disposed right after this, but the reader stays usable until it is closed
        ' below.
        dr = cmd.ExecuteReader

        'CLOSE COMMAND OBJECT
        cmd.Dispose()

        '<<< FILL CONTROLS
        Dim i As Integer = 0
        ' For each row read, all fields are overwritten. If no row matches, the fields keep
        ' whatever they held before, which is why ModifyZag clears them first.
        While dr.Read

            '-----------
            lblCodeZag.Text = dr("PLZID")
            ' Precision varies: the fund has 0 decimals, the base 2, employee rates and taxes 3,
            ' and employer rates 2. SaveSta's defaults follow the same widths.
            txtFondSati.Text = FormatNumber(dr("FOND"), 0)
            txtOsnovica.Text = FormatNumber(dr("OSNOV"), 2)

            txtPIOR.Text = FormatNumber(dr("PIOR_POSTO"), 3)
            txtZDRR.Text = FormatNumber(dr("ZDRR_POSTO"), 3)
            txtNEZR.Text = FormatNumber(dr("NEZR_POSTO"), 3)

            txtPorez.Text = FormatNumber(dr("POREZ_POSTO"), 3)
            txtPorezN.Text = FormatNumber(dr("POREZN_POSTO"), 3)
            txtPorezV.Text = FormatNumber(dr("POREZV_POSTO"), 3)

            txtPIOF.Text = FormatNumber(dr("PIOF_POSTO"), 2)
            txtZDRF.Text = FormatNumber(dr("ZDRF_POSTO"), 2)
            txtNEZF.Text = FormatNumber(dr("NEZF_POSTO"), 2)

            For i = 0 To cboGodina.Items.Count - 1
                ' Each combo item exposes an ID, compared late-bound with the column. The first
                ' match is selected, and with no match the current selection stays.
                If cboGodina.Items(i).ID = dr("Godina") Then
                    cboGodina.SelectedIndex = i
                    Exit For
                End If
            Next i


            For i = 0 To cboMjesec.Items.Count - 1
                If cboMjesec.Items(i).ID = dr("Mjesec") Then
                    cboMjesec.SelectedIndex = i
                    Exit For
                End If
            Next i

            For i = 0 To cboDio.Items.Count - 1
                If cboDio.Items(i).ID = dr("Dio") Then
                    cboDio.SelectedIndex = i
                    Exit For
                End If
            Next i

            '-----------

        End While
        ' Closing the reader releases the shared connection, which cannot run another command
        ' while a reader is open on it.
        dr.Close()

        '-----------------------------------------
    End Sub

    ''' <summary>
    ''' StaID is passed straight to LoadSta. Nothing happens unless a list item is selected and the
    ''' form is not read-only.
    ''' </summary>
    Friend Sub ModifySta(ByVal StaID As Object)

        If LV.SelectedItems.Count <> 0 Then
            If MyReadOnly = False Then

                ClearSta()
                LoadSta(StaID)

                LockSta(True)
                ' After loading and locking, focus goes to the first hours field so the item can
                ' be edited right away.
                txtRedSati.Focus()
            End If
        End If

    End Sub

End Class
