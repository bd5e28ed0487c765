' Creates a new run header and then one detail row per active user. Blank rate fields get zero
' defaults, and a stored procedure creates the header from the selected year, month and part plus
' those rates, returning its PLZID. The header list is reloaded and the new header is selected.
' Then each user with NEPLATE=0 goes through the form's shared detail fields in turn: their latest
' earlier detail row supplies the OB1–OB3 and DOD1–DOD2 entries, Preracun runs, and SaveSta stores
' the row under the new PLZID. PopulateLV runs last.
Imports System.Data.SqlClient

Partial Public Class NewPlaceFBIH
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' cboGodina, cboMjesec and cboDio must each hold a selection, because their SelectedItem.ID is
    ''' read late-bound. The rate and amount textboxes must hold numeric text.
    ''' </summary>
    Private Sub NoviObracun()
        ' Empty fields get formatted zeros, so the later CDbl call and Float parameters never get
        ' blank text. Hours use 0 decimals, rates 3 and amounts 2.
        If txtFondSati.Text = "" Then txtFondSati.Text = FormatNumber(0, 0)
        If txtOsnovica.Text = "" Then txtOsnovica.Text = FormatNumber(1, 2)
        ' An entered "0" passes the empty check above, converts to 0 here, and is replaced by 1
        ' formatted to two decimals, so the base never stays zero.
        If CDbl(txtOsnovica.Text) = 0 Then txtOsnovica.Text = FormatNumber(1, 2)
        If txtPIOR.Text = "" Then txtPIOR.Text = FormatNumber(0, 3)
        If txtPIOF.Text = "" Then txtPIOF.Text = FormatNumber(0, 3)
        If txtZDRR.Text = "" Then txtZDRR.Text = FormatNumber(0, 3)
        If txtZDRF.Text = "" Then txtZDRF.Text = FormatNumber(0, 3)
        If txtNEZR.Text = "" Then txtNEZR.Text = FormatNumber(0, 3)
        If txtNEZF.Text = "" Then txtNEZF.Text = FormatNumber(0, 3)
        If txtPorez.Text = "" Then txtPorez.Text = FormatNumber(0, 3)
        If txtPorezN.Text = "" Then txtPorezN.Text = FormatNumber(0, 3)
        If txtPorezV.Text = "" Then txtPorezV.Text = FormatNumber(0, 3)
        If txtLicniOdbitak.Text = "" Then txtLicniOdbitak.Text = FormatNumber(0, 2)
        Dim strSQL As String = ""
        Dim cmdCom As SqlCommand
        Dim cmdParam As SqlParameter
        Dim cmdRead As SqlDataReader
        Dim oDataAdp As SqlDataAdapter
        Dim dtUsers As New DataTable
        Dim intPLZID As Integer = 0
        Dim intID As Integer = 0
        strSQL = "NewPlaceFBIH_NewZag"
        cmdCom = New SqlCommand(strSQL, AppGetDB())
        cmdCom.CommandType = CommandType.StoredProcedure
        cmdParam = New SqlParameter("@PLZID", SqlDbType.Int)
        ' The procedure writes the new header's PLZID into this output, which is read back only
        ' after ExecuteNonQuery.
        cmdParam.Direction = ParameterDirection.Output
        cmdCom.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@Godina", SqlDbType.Int)
        cmdParam.Value = cboGodina.SelectedItem.ID
        cmdCom.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@Mjesec", SqlDbType.Int)
        cmdParam.Value = cboMjesec.SelectedItem.ID
        cmdCom.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@Dio", SqlDbType.Int)
        cmdParam.Value = cboDio.SelectedItem.ID
        cmdCom.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@FOND", SqlDbType.Float)
        ' The textbox string itself is the parameter value, and SqlClient converts it to float
        ' when the command executes. Text it cannot convert makes ExecuteNonQuery throw.
        cmdParam.Value = txtFondSati.Text
        cmdCom.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@OSNOV", SqlDbType.Float)
        cmdParam.Value = txtOsnovica.Text
        cmdCom.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@LICNIODBITAK", SqlDbType.Float)
        cmdParam.Value = txtLicniOdbitak.Text
        cmdCom.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@ZDRR_POSTO", SqlDbType.Float)
        cmdParam.Value = txtZDRR.Text
        cmdCom.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@ZDRF_POSTO", SqlDbType.Float)
        cmdParam.Value = txtZDRF.Text
        cmdCom.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@PIOR_POSTO", SqlDbType.Float)
        cmdParam.Value = txtPIOR.Text
        cmdCom.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@PIOF_POSTO", SqlDbType.Float)
        cmdParam.Value = txtPIOF.Text
        cmdCom.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@NEZR_POSTO", SqlDbType.Float)
        cmdParam.Value = txtNEZR.Text
        cmdCom.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@NEZF_POSTO", SqlDbType.Float)
        cmdParam.Value = txtNEZF.Text
        cmdCom.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@POREZ_POSTO", SqlDbType.Float)
        cmdParam.Value = txtPorez.Text
        cmdCom.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@POREZN_POSTO", SqlDbType.Float)
        cmdParam.Value = txtPorezN.Text
        cmdCom.Parameters.Add(cmdParam)
        cmdParam = New SqlParameter("@POREZV_POSTO", SqlDbType.Float)
        cmdParam.Value = txtPorezV.Text
        cmdCom.Parameters.Add(cmdParam)
        cmdCom.ExecuteNonQuery()
        ' CInt throws if the output comes back as DBNull, so execution reaches the list and
        ' per-user steps only with a header id in hand.
        intPLZID = CInt(cmdCom.Parameters("@PLZID").Value)
        cmdCom.Dispose()
        'popuni listu
        PopulateLB()
        ' Matches a row when its Text equals the new PLZID numerically, e.g. "125" against 125.
        ' That row is selected, focused and scrolled into view, and the search stops at the first
        ' match. If no row matches, nothing is selected.
        For intID = 0 To LB.Items.Count - 1
            If CDbl(LB.Items.Item(intID).Text) = intPLZID Then
                LB.Items.Item(intID).Selected = True
                LB.Items.Item(intID).Focused = True
                LB.Items.Item(intID).EnsureVisible()
                Exit For
            End If
        Next intID
        '----------------------------------provjeriti sve fiksnosti
        strSQL = "SELECT UserID, KOEF, KOEFPOREZ, GODINE FROM dbo.tblUsers" & _
            " WHERE NEPLATE=0"
        cmdCom = New SqlCommand(strSQL, AppGetDB())
        cmdCom.CommandType = CommandType.Text
        oDataAdp = New SqlDataAdapter(cmdCom)
        ' All qualifying users are loaded into a DataTable first, so the loop can run its own
        ' commands per user without a reader still open over the user list.
        oDataAdp.Fill(dtUsers)
        oDataAdp.Dispose()
        cmdCom.Dispose()
        For intID = 0 To dtUsers.Rows.Count - 1
            ' Every user reuses the same form fields, so these are cleared and refilled before
            ' each save. Otherwise values could carry over from the previous user.
            ClearSta()
            lblCodeSta.Text = "-1"
            lblUserID.Text = CStr(dtUsers.Rows(intID).Item("UserID"))
            lblKoef.Text = CStr(NullToNula(dtUsers.Rows(intID).Item("KOEF")))
            ' Each user's regular hours start equal to the fund of hours entered for the run.
            txtRedSati.Text = txtFondSati.Text
            lblKoefPorez.Text = CStr(NullToNula(dtUsers.Rows(intID).Item("KOEFPOREZ")))
            lblGodine.Text = CStr(NullToNula(dtUsers.Rows(intID).Item("GODINE")))
            'za sve zaposlene
            strSQL = " SELECT TOP 1 dbo.tblNewPlaSta_FBIH.* " & _
                " FROM dbo.tblNewPlaSta_FBIH INNER JOIN " & _
                " dbo.tblNewPlaZag_FBIH ON dbo.tblNewPlaSta_FBIH.PLZID = dbo.tblNewPlaZag_FBIH.PLZID "
            strSQL = strSQL & " WHERE dbo.tblNewPlaSta_FBIH.ZaposleniID=@ZaposleniID"
            ' TOP 1 with this ordering picks the row whose header has the highest year, then
            ' month, then part. For example, (G, 12, 2) beats (G, 12, 1) and (G, 11, 3).
            strSQL = strSQL & " ORDER BY dbo.tblNewPlaZag_FBIH.GODINA DESC, dbo.tblNewPlaZag_FBIH.MJESEC DESC, dbo.tblNewPlaZag_FBIH.DIO DESC "
            'PRIMANJA---------------------------------------------------------
            cmdCom = New SqlCommand(strSQL, AppGetDB())
            cmdCom.CommandType = CommandType.Text
            cmdCom.Parameters.AddWithValue("@ZaposleniID", lblUserID.Text)
            cmdRead = cmdCom.ExecuteReader
            cmdCom.Dispose()
            ' This loop makes at most one pass. A user with no earlier row keeps whatever ClearSta
            ' left in these fields.
            While cmdRead.Read
                txtOB1Naziv.Text = NullToPrazno(cmdRead.Item("OB1_NAZIV"))
                txtOB1Iznos.Text = FormatNumber(NullToNula(cmdRead.Item("OB1_IZNOS")), 2)
                txtOB1Banka.Text = NullToPrazno(cmdRead.Item("OB1_BANKA"))
                txtOB1Racun.Text = NullToPrazno(cmdRead.Item("OB1_RACUN"))
                txtOB1PNB.Text = NullToPrazno(cmdRead.Item("OB1_PNB"))
                txtOB2Naziv.Text = NullToPrazno(cmdRead.Item("OB2_NAZIV"))
                txtOB2Iznos.Text = FormatNumber(NullToNula(cmdRead.Item("OB2_IZNOS")), 2)
                txtOB2Banka.Text = NullToPrazno(cmdRead.Item("OB2_BANKA"))
                txtOB2Racun.Text = NullToPrazno(cmdRead.Item("OB2_RACUN"))
                txtOB2PNB.Text = NullToPrazno(cmdRead.Item("OB2_PNB"))
                txtOB3Naziv.Text = NullToPrazno(cmdRead.Item("OB3_NAZIV"))
                txtOB3Iznos.Text = FormatNumber(NullToNula(cmdRead.Item("OB3_IZNOS")), 2)
                txtOB3Banka.Text = NullToPrazno(cmdRead.Item("OB3_BANKA"))
                txtOB3Racun.Text = NullToPrazno(cmdRead.Item("OB3_RACUN"))
                txtOB3PNB.Text = NullToPrazno(cmdRead.Item("OB3_PNB"))
                txtDOD1Naziv.Text = NullToPrazno(cmdRead.Item("DOD1_NAZIV"))
                txtDOD1Iznos.Text = FormatNumber(NullToNula(cmdRead.Item("DOD1_IZNOS")), 2)
                txtDOD2Naziv.Text = NullToPrazno(cmdRead.Item("DOD2_NAZIV"))
                txtDOD2Iznos.Text = FormatNumber(NullToNula(cmdRead.Item("DOD2_IZNOS")), 2)
            End While
            ' The reader is closed before any further command runs. A SqlConnection without
            ' multiple active result sets refuses a new command while a reader is open on it.
            cmdRead.Close()
            ' Preracun is called only after the copied entries are in the fields, and before
            ' SaveSta stores them.
            Preracun()
            ' Every user's row goes under the header created at the start of this method.
            SaveSta(intPLZID, False)
        Next
        dtUsers.Dispose()
        ' Runs once, after the loop has saved a row for every user.
        PopulateLV()
    End Sub

End Class
