' Creates and updates Zag records and their Sta rows on the shared AppGetDB connection, using the
' stored procedures and queries on the tblPlaZag_FBIH and tblPlaSta_FBIH tables. SaveZag treats a
' Zag code label of "-1" as a new record and calls NoviObracun; any other code goes to
' PostojeciObracun. Both paths fill blank numeric fields with defaults and send the Zag fields to
' a stored procedure. They then reload LB and select the saved record, and run every Sta row
' through ClearSta, then a load or fill step, then Preracun and SaveSta. The form's Sta controls
' serve as scratch space in these loops, so whatever was shown there is overwritten. LockSta
' switches the form between Zag browsing and the Sta editing panel.
Imports System.Data.SqlClient

Partial Public Class PlaceFBIH
    Inherits System.Windows.Forms.Form

    '****************************************************
    'dbo.PlaceFBIH_GetFull
    'dbo.PlaceFBIH_DeleteZag
    'dbo.PlaceFBIH_NewZag
    'dbo.PlaceFBIH_ModifyZag

    'dbo.PlaceFBIH_GetSta
    'dbo.PlaceFBIH_DeleteSta
    'dbo.PlaceFBIH_NewSta
    'dbo.PlaceFBIH_ModifySta

    '****************************************************


#Region "UI stuff..."

    ''' <summary>
    ''' Ulaz True enters Sta editing: it hides the Zag panel, moves the Sta panel into its place and
    ''' disables everything that could change the selected Zag or leave the form. False restores the
    ''' Zag view.
    ''' </summary>
    Private Sub LockSta(ByVal Ulaz As Boolean)
        '****************************************************

        If Ulaz Then
            Me.pnlZag.Visible = False
            Me.pnlSta.Location = New Point(225, 12)
            Me.pnlSta.Visible = True

            Me.cmdExit.Enabled = False
            Me.cmdPrint.Enabled = False
            Me.cmdNewZag.Enabled = False
            Me.cmdModifyZag.Enabled = False
            Me.LB.Enabled = False
            Me.LV.Enabled = False
            Me.cmdNewSta.Text = LoadRes(55, 0)
            Me.cmdModifySta.Text = LoadRes(45, 0)
            ' Setting CancelButton to cmdModifySta makes Esc trigger that button while a Sta row
            ' is being edited. The Else branch hands Esc back to cmdExit.
            CancelButton = cmdModifySta
        Else
            Me.pnlZag.Visible = True
            Me.pnlSta.Visible = False

            Me.cmdExit.Enabled = True
            Me.cmdPrint.Enabled = True
            Me.cmdNewZag.Enabled = True
            Me.cmdModifyZag.Enabled = True
            Me.LB.Enabled = True
            Me.LV.Enabled = True
            Me.cmdNewSta.Text = LoadRes(218, 0)
            Me.cmdModifySta.Text = LoadRes(42, 0)
            ' This branch must undo every change the True branch made. A control disabled above
            ' and not re-enabled here would stay locked after editing ends.
            CancelButton = Me.cmdExit
        End If
    End Sub

#End Region

#Region "DB stuff..."
    ''' <summary>
    ''' LockZag(False, False) runs only when a save actually happened. If the name check fails, or
    ''' PostojeciObracun returns False, the form stays in Zag editing so the user can correct the
    ''' input or cancel.
    ''' </summary>
    Private Sub SaveZag()
        '****************************************************
        If lblCodeZag.Text = "-1" Then
            ' When ImeObracun returns True, only the resource message is shown and nothing is
            ' written.
            If ImeObracun() Then
                MsgBox(LoadRes(431, -1))
            Else
                NoviObracun()
                Sviraj("STAVKA")
                LockZag(False, False)
            End If
        Else
            If PostojeciObracun() Then
                Sviraj("STAVKA")
                LockZag(False, False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns False only when the user declines the confirmation. A True result means the Zag
    ''' record was updated and every existing Sta row was recalculated and saved again with the new
    ''' values.
    ''' </summary>
    Private Function PostojeciObracun() As Boolean
        '****************************************************

        Dim sSQL As String = ""

        Dim parameter As SqlParameter
        Dim command As SqlCommand

        ' The confirmation appears only when the Zag already has Sta rows, because those rows are
        ' recalculated below. A Zag with an empty LV saves without asking.
        If LV.Items.Count > 0 Then
            If MsgBox(LoadRes(493, -1), MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Return False
            End If
        End If

        If txtFondSati.Text = "" Then txtFondSati.Text = FormatNumber(0, 0)

        ' Osnovica may not be blank or zero. For example, "" or "0" becomes 1 formatted with two
        ' decimals, such as "1.00" in the current culture. CDbl in the next check throws if the
        ' text is not numeric.
        If txtOsnovica.Text = "" Then txtOsnovica.Text = FormatNumber(1, 2)
        If CDbl(txtOsnovica.Text) = 0 Then txtOsnovica.Text = FormatNumber(1, 2)

        ' Blank rates become 0 with three decimals, so every Float parameter below gets a numeric
        ' string.
        If txtPIOR.Text = "" Then txtPIOR.Text = FormatNumber(0, 3)
        If txtPIOF.Text = "" Then txtPIOF.Text = FormatNumber(0, 3)
        If txtZDRR.Text = "" Then txtZDRR.Text = FormatNumber(0, 3)
        If txtZDRF.Text = "" Then txtZDRF.Text = FormatNumber(0, 3)
        If txtNEZR.Text = "" Then txtNEZR.Text = FormatNumber(0, 3)
        If txtNEZF.Text = "" Then txtNEZF.Text = FormatNumber(0, 3)
        If txtPorez.Text = "" Then txtPorez.Text = FormatNumber(0, 3)
        If txtPorezN.Text = "" Then txtPorezN.Text = FormatNumber(0, 3)
        If txtPorezV.Text = "" Then txtPorezV.Text = FormatNumber(0, 3)

        ' Throws if lblCodeZag does not hold an integer. SaveZag only routes here when the code is
        ' not "-1".
        Dim lPLZID As Integer = CType(lblCodeZag.Text, Integer)

        Dim lNewID As Integer = 0
        Dim i As Integer = 0

        sSQL = "PlaceFBIH_ModifyZag"

        command = New SqlClient.SqlCommand(sSQL, AppGetDB)
        command.CommandType = CommandType.StoredProcedure

        parameter = New SqlClient.SqlParameter("@PLZID", SqlDbType.Int)
        parameter.Value = lPLZID
        command.Parameters.Add(parameter)

        parameter = New SqlClient.SqlParameter("@Godina", SqlDbType.Int)
        parameter.Value = cboGodina.SelectedItem.ID
        command.Parameters.Add(parameter)

        parameter = New SqlClient.SqlParameter("@Mjesec", SqlDbType.Int)
        parameter.Value = cboMjesec.SelectedItem.ID
        command.Parameters.Add(parameter)

        parameter = New SqlClient.SqlParameter("@Dio", SqlDbType.Int)
        parameter.Value = cboDio.SelectedItem.ID
        command.Parameters.Add(parameter)

        ' The Float parameters receive the text boxes' strings, so their conversion to numbers
        ' happens when the command executes.
        parameter = New SqlClient.SqlParameter("@FOND", SqlDbType.Float)
        parameter.Value = txtFondSati.Text
        command.Parameters.Add(parameter)

        parameter = New SqlClient.SqlParameter("@OSNOV", SqlDbType.Float)
        parameter.Value = txtOsnovica.Text
        command.Parameters.Add(parameter)

        parameter = New SqlClient.SqlParameter("@ZDRR_POSTO", SqlDbType.Float)
        parameter.Value = txtZDRR.Text
        command.Parameters.Add(parameter)

        parameter = New SqlClient.SqlParameter("@ZDRF_POSTO", SqlDbType.Float)
        parameter.Value = txtZDRF.Text
        command.Parameters.Add(parameter)

        parameter = New SqlClient.SqlParameter("@PIOR_POSTO", SqlDbType.Float)
        parameter.Value = txtPIOR.Text
        command.Parameters.Add(parameter)

        parameter = New SqlClient.SqlParameter("@PIOF_POSTO", SqlDbType.Float)
        parameter.Value = txtPIOF.Text
        command.Parameters.Add(parameter)

        parameter = New SqlClient.SqlParameter("@NEZR_POSTO", SqlDbType.Float)
        parameter.Value = txtNEZR.Text
        command.Parameters.Add(parameter)

        parameter = New SqlClient.SqlParameter("@NEZF_POSTO", SqlDbType.Float)
        parameter.Value = txtNEZF.Text
        command.Parameters.Add(parameter)

        parameter = New SqlClient.SqlParameter("@POREZ_POSTO", SqlDbType.Float)
        parameter.Value = txtPorez.Text
        command.Parameters.Add(parameter)

        parameter = New SqlClient.SqlParameter("@POREZN_POSTO", SqlDbType.Float)
        parameter.Value = txtPorezN.Text
        command.Parameters.Add(parameter)

        parameter = New SqlClient.SqlParameter("@POREZV_POSTO", SqlDbType.Float)
        parameter.Value = txtPorezV.Text
        command.Parameters.Add(parameter)

        command.ExecuteNonQuery()

        ' @PLZID is an input parameter here, so reading it back returns the same lPLZID that was
        ' sent.
        lNewID = command.Parameters("@PLZID").Value
        command.Dispose()

        PopulateLB()

        ' LB rows are matched by converting the first column text to a number and comparing it
        ' with the saved id. The loop stops at the first match, and selects nothing if none
        ' matches.
        For i = 0 To Me.LB.Items.Count - 1
            If CDbl(Me.LB.Items(i).Text) = lNewID Then
                Me.LB.Items(i).Selected = True
                Me.LB.Items(i).Focused = True
                Me.LB.Items(i).EnsureVisible()
                Exit For
            End If
        Next

        ' Each existing Sta row is loaded into the Sta controls, recomputed by Preracun against
        ' the updated Zag fields that are still on screen, and saved under the same Zag id.
        For i = 0 To Me.LV.Items.Count - 1
            ClearSta()
            Me.lblCodeSta.Text = Me.LV.Items(i).Text
            LoadSta(Me.LV.Items(i).Text)
            Preracun()

            SaveSta(lNewID, False)
        Next
        ' LV is rebuilt only once, after all rows have been saved.
        PopulateLV()

        Return True
    End Function

    ''' <summary>
    ''' Inserts a new Zag record, then creates one Sta row for every tblUsers row whose NEPLATE is
    ''' 0. Each row is pre-filled from that user's most recent earlier Sta row when one exists.
    ''' </summary>
    Private Sub NoviObracun()
        '****************************************************
        If Me.txtFondSati.Text = "" Then Me.txtFondSati.Text = FormatNumber(0, 0)

        If Me.txtOsnovica.Text = "" Then Me.txtOsnovica.Text = FormatNumber(1, 2)
        If CDbl(Me.txtOsnovica.Text) = 0 Then Me.txtOsnovica.Text = FormatNumber(1, 2)

        If Me.txtPIOR.Text = "" Then Me.txtPIOR.Text = FormatNumber(0, 3)
        If Me.txtPIOF.Text = "" Then Me.txtPIOF.Text = FormatNumber(0, 3)
        If Me.txtZDRR.Text = "" Then Me.txtZDRR.Text = FormatNumber(0, 3)
        If Me.txtZDRF.Text = "" Then Me.txtZDRF.Text = FormatNumber(0, 3)
        If Me.txtNEZR.Text = "" Then Me.txtNEZR.Text = FormatNumber(0, 3)
        If Me.txtNEZF.Text = "" Then Me.txtNEZF.Text = FormatNumber(0, 3)
        If Me.txtPorez.Text = "" Then Me.txtPorez.Text = FormatNumber(0, 3)
        If Me.txtPorezN.Text = "" Then Me.txtPorezN.Text = FormatNumber(0, 3)
        If Me.txtPorezV.Text = "" Then Me.txtPorezV.Text = FormatNumber(0, 3)

        Dim sSQL As String = ""
        Dim command As SqlCommand
        Dim parameter As SqlParameter

        Dim dtTempZag As New DataTable
        Dim lNewID As Integer = 0
        Dim i As Integer = 0
        Dim drReader As SqlDataReader

        '*********************************************
        sSQL = "PlaceFBIH_NewZag"

        command = New SqlClient.SqlCommand(sSQL, AppGetDB)
        command.CommandType = CommandType.StoredProcedure

        ' Output parameter: the stored procedure supplies the new id, which is read back after
        ' ExecuteNonQuery and used for selection and for every SaveSta call.
        parameter = New SqlClient.SqlParameter("@PLZID", SqlDbType.Int)
        parameter.Direction = ParameterDirection.Output
        command.Parameters.Add(parameter)

        parameter = New SqlClient.SqlParameter("@Godina", SqlDbType.Int)
        parameter.Value = cboGodina.SelectedItem.ID
        command.Parameters.Add(parameter)

        parameter = New SqlClient.SqlParameter("@Mjesec", SqlDbType.Int)
        parameter.Value = cboMjesec.SelectedItem.ID
        command.Parameters.Add(parameter)

        parameter = New SqlClient.SqlParameter("@Dio", SqlDbType.Int)
        parameter.Value = cboDio.SelectedItem.ID
        command.Parameters.Add(parameter)

        parameter = New SqlClient.SqlParameter("@FOND", SqlDbType.Float)
        parameter.Value = txtFondSati.Text
        command.Parameters.Add(parameter)

        parameter = New SqlClient.SqlParameter("@OSNOV", SqlDbType.Float)
        parameter.Value = txtOsnovica.Text
        command.Parameters.Add(parameter)

        parameter = New SqlClient.SqlParameter("@ZDRR_POSTO", SqlDbType.Float)
        parameter.Value = txtZDRR.Text
        command.Parameters.Add(parameter)

        parameter = New SqlClient.SqlParameter("@ZDRF_POSTO", SqlDbType.Float)
        parameter.Value = txtZDRF.Text
        command.Parameters.Add(parameter)

        parameter = New SqlClient.SqlParameter("@PIOR_POSTO", SqlDbType.Float)
        parameter.Value = txtPIOR.Text
        command.Parameters.Add(parameter)

        parameter = New SqlClient.SqlParameter("@PIOF_POSTO", SqlDbType.Float)
        parameter.Value = txtPIOF.Text
        command.Parameters.Add(parameter)

        parameter = New SqlClient.SqlParameter("@NEZR_POSTO", SqlDbType.Float)
        parameter.Value = txtNEZR.Text
        command.Parameters.Add(parameter)

        parameter = New SqlClient.SqlParameter("@NEZF_POSTO", SqlDbType.Float)
        parameter.Value = txtNEZF.Text
        command.Parameters.Add(parameter)

        parameter = New SqlClient.SqlParameter("@POREZ_POSTO", SqlDbType.Float)
        parameter.Value = txtPorez.Text
        command.Parameters.Add(parameter)

        parameter = New SqlClient.SqlParameter("@POREZN_POSTO", SqlDbType.Float)
        parameter.Value = txtPorezN.Text
        command.Parameters.Add(parameter)

        parameter = New SqlClient.SqlParameter("@POREZV_POSTO", SqlDbType.Float)
        parameter.Value = txtPorezV.Text
        command.Parameters.Add(parameter)

        command.ExecuteNonQuery()

        lNewID = command.Parameters("@PLZID").Value
        command.Dispose()

        PopulateLB()

        ' The new record is selected in LB before the Sta loop runs, the same way as in
        ' PostojeciObracun.
        For i = 0 To Me.LB.Items.Count - 1
            If CDbl(Me.LB.Items(i).Text) = lNewID Then
                Me.LB.Items(i).Selected = True
                Me.LB.Items(i).Focused = True
                Me.LB.Items(i).EnsureVisible()
                Exit For
            End If
        Next

        '*******************************************************************
        'Povuci sve uposlene izracunaj i spasi stavke
        '*******************************************************************
        sSQL = "SELECT UserID, KOEF FROM dbo.tblUsers WHERE NEPLATE=0"
        ' Loads the user list fully into a DataTable first, so the connection is free for the
        ' reader and SaveSta calls inside the loop.
        command = New SqlCommand(sSQL, AppGetDB)
        command.CommandType = CommandType.Text

        Dim adapter As New SqlDataAdapter(command)
        adapter.Fill(dtTempZag)
        adapter.Dispose()
        command.Dispose()

        For i = 0 To dtTempZag.Rows.Count - 1
            '1 NOVI RED 
            ClearSta()
            ' "-1" in lblCodeSta marks the row as new for SaveSta, matching the convention SaveZag
            ' uses for lblCodeZag.
            Me.lblCodeSta.Text = "-1"
            Me.lblUserID.Text = dtTempZag.Rows(i)("UserID")
            ' A null KOEF goes through NullToNula before it reaches the label.
            Me.lblKoef.Text = NullToNula(dtTempZag.Rows(i)("KOEF"))
            ' Each user's hours start at the Zag's Fond value, which was already defaulted above.
            Me.txtRedSati.Text = Me.txtFondSati.Text

            '2 Uzmi predhodni obracun zadnji za uposlenika (B,C,iznos,racun,pnb, E,F,iznos,racun,pnb, G,H,iznos,racun,pnb)
            sSQL = " SELECT TOP 1 dbo.tblPlaSta_FBIH.* "
            ' The query takes the user's Sta row from the latest Zag, ordered by GODINA, then
            ' MJESEC, then DIO, all descending. For example, year 2, month 1 ranks above year 1,
            ' month 12.
            sSQL = sSQL & " FROM dbo.tblPlaSta_FBIH INNER JOIN "
            sSQL = sSQL & " dbo.tblPlaZag_FBIH ON dbo.tblPlaSta_FBIH.PLZID = dbo.tblPlaZag_FBIH.PLZID "
            sSQL = sSQL & " WHERE dbo.tblPlaSta_FBIH.ZaposleniID=@ZaposleniID"
            sSQL = sSQL & " ORDER BY dbo.tblPlaZag_FBIH.GODINA DESC, dbo.tblPlaZag_FBIH.MJESEC DESC, dbo.tblPlaZag_FBIH.DIO DESC "

            command = New SqlCommand(sSQL, AppGetDB)
            command.CommandType = CommandType.Text
            command.Parameters.AddWithValue("@ZaposleniID", dtTempZag.Rows(i)("UserID"))
            ' The user id is passed as a parameter rather than concatenated into the SQL text.
            drReader = command.ExecuteReader()

            command.Dispose()

            ' TOP 1 means this loop body runs at most once. With no earlier row, the OB and DOD
            ' fields keep whatever ClearSta left in them.
            While drReader.Read
                Me.txtOB1Naziv.Text = NullToPrazno(drReader("OB1_NAZIV"))
                Me.txtOB1Iznos.Text = FormatNumber(NullToNula(drReader("OB1_IZNOS")), 2)
                Me.txtOB1Banka.Text = NullToPrazno(drReader("OB1_BANKA"))
                Me.txtOB1Racun.Text = NullToPrazno(drReader("OB1_RACUN"))
                Me.txtOB1PNB.Text = NullToPrazno(drReader("OB1_PNB"))

                Me.txtOB2Naziv.Text = NullToPrazno(drReader("OB2_NAZIV"))
                Me.txtOB2Iznos.Text = FormatNumber(NullToNula(drReader("OB2_IZNOS")), 2)
                Me.txtOB2Banka.Text = NullToPrazno(drReader("OB2_BANKA"))
                Me.txtOB2Racun.Text = NullToPrazno(drReader("OB2_RACUN"))
                Me.txtOB2PNB.Text = NullToPrazno(drReader("OB2_PNB"))

                Me.txtOB3Naziv.Text = NullToPrazno(drReader("OB3_NAZIV"))
                Me.txtOB3Iznos.Text = FormatNumber(NullToNula(drReader("OB3_IZNOS")), 2)
                Me.txtOB3Banka.Text = NullToPrazno(drReader("OB3_BANKA"))
                Me.txtOB3Racun.Text = NullToPrazno(drReader("OB3_RACUN"))
                Me.txtOB3PNB.Text = NullToPrazno(drReader("OB3_PNB"))

                Me.txtDOD1Naziv.Text = NullToPrazno(drReader("DOD1_NAZIV"))
                Me.txtDOD1Iznos.Text = FormatNumber(NullToNula(drReader("DOD1_IZNOS")), 2)

                Me.txtDOD2Naziv.Text = NullToPrazno(drReader("DOD2_NAZIV"))
                Me.txtDOD2Iznos.Text = FormatNumber(NullToNula(drReader("DOD2_IZNOS")), 2)
            End While
            ' Closing the reader here is required. Without MARS, an open reader blocks the next
            ' command on the same SqlConnection, including the Preracun/SaveSta step and the next
            ' loop pass.
            drReader.Close()
            '3  ObracunajPlatu
            Preracun()

            '4 Spasi stavku
            SaveSta(lNewID, False)
        Next
        ' Once the DataTable has been walked there is nothing left to read from it, so it is
        ' disposed before LV is refreshed to show the new rows.
        dtTempZag.Dispose()

        '5 Update Liste
        PopulateLV()
    End Sub

#End Region

End Class
