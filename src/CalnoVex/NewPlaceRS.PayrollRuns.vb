' Two routines on the payroll form save a payroll header through stored procedures and then
' rebuild the employee rows under it. The header holds year, month, part, hours fund, base,
' personal deduction and five percentages. Each routine fills blank boxes with defaults and runs
' its procedure. It then takes the header key from @PLZID, refreshes LB and selects that header.
' Next it loops over employees through the form's own controls in the order ClearSta, fill fields,
' Preracun, SaveSta(intCode, False), and ends with PopulateLV. PostojeciObracun recalculates the
' rows already in LV, while NoviObracun seeds a row for each user whose NEPLATE is 0.
Imports System.Data.SqlClient

Partial Public Class NewPlaceRS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Updates the current header and recalculates its listed rows. Returns False only when rows
    ''' exist and the user answers No, and True after everything is saved.
    ''' </summary>
    Private Function PostojeciObracun() As Boolean
        Dim intCode As Integer
        Dim kk As Integer

        ' The prompt appears only when LV already has rows, and No returns before any database
        ' change, so the form is left untouched.
        If LV.Items.Count > 0 Then
            If MsgBox(JeziciStuff.LoadRes(493, -1), MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Return False
            End If
        End If

        ' Blank boxes get a formatted zero, or 1 for the base, so CDbl and the Float parameters
        ' receive a number. The blank check on txtOsnovica must come before the CDbl test on it,
        ' because CDbl("") throws.
        If txtFondSati.Text = "" Then txtFondSati.Text = FormatNumber(0, 0)
        If txtOsnovica.Text = "" Then txtOsnovica.Text = FormatNumber(1, 2)
        ' A zero base is also replaced, so a base of 0 becomes 1 with two decimals.
        If CDbl(txtOsnovica.Text) = 0 Then txtOsnovica.Text = FormatNumber(1, 2)
        If txtPIO.Text = "" Then txtPIO.Text = FormatNumber(0, 3)
        If txtZDR.Text = "" Then txtZDR.Text = FormatNumber(0, 3)
        If txtNEZ.Text = "" Then txtNEZ.Text = FormatNumber(0, 3)
        If txtPOR.Text = "" Then txtPOR.Text = FormatNumber(0, 3)
        If txtDJE.Text = "" Then txtDJE.Text = FormatNumber(0, 3)
        If txtLicniOdbitak.Text = "" Then txtLicniOdbitak.Text = FormatNumber(0, 2)

        Dim strSQL As String = ""

        Dim param As SqlParameter
        ' The header key comes from lblCodeZag, so a header must already be loaded or CInt fails.
        intCode = CInt(lblCodeZag.Text)

        kk = 0

        strSQL = "NewPlaceRS_ModifyZag"
        Dim cmda As New SqlCommand(strSQL, AppGetDB)
        cmda.CommandType = CommandType.StoredProcedure

        param = New SqlParameter("@PLZID", SqlDbType.Int)
        param.Value = CInt(intCode)
        cmda.Parameters.Add(param)

        param = New SqlParameter("@Godina", SqlDbType.Int)
        param.Value = cboGodina.SelectedItem.ID
        cmda.Parameters.Add(param)
        param = New SqlParameter("@Mjesec", SqlDbType.Int)
        param.Value = cboMjesec.SelectedItem.ID
        cmda.Parameters.Add(param)
        param = New SqlParameter("@Dio", SqlDbType.Int)
        param.Value = cboDio.SelectedItem.ID
        cmda.Parameters.Add(param)

        param = New SqlParameter("@FOND", SqlDbType.Float)
        ' The Float parameters receive the box text as is, and it is converted when the command
        ' executes, so text that is not a number makes ExecuteNonQuery fail.
        param.Value = txtFondSati.Text
        cmda.Parameters.Add(param)
        param = New SqlParameter("@OSNOV", SqlDbType.Float)
        param.Value = txtOsnovica.Text
        cmda.Parameters.Add(param)
        param = New SqlParameter("@LICNIODBITAK", SqlDbType.Float)
        param.Value = txtLicniOdbitak.Text
        cmda.Parameters.Add(param)

        param = New SqlParameter("@ZDR_POSTO", SqlDbType.Float)
        param.Value = txtZDR.Text
        cmda.Parameters.Add(param)
        param = New SqlParameter("@PIO_POSTO", SqlDbType.Float)
        param.Value = txtPIO.Text
        cmda.Parameters.Add(param)
        param = New SqlParameter("@NEZ_POSTO", SqlDbType.Float)
        param.Value = txtNEZ.Text
        cmda.Parameters.Add(param)
        param = New SqlParameter("@POR_POSTO", SqlDbType.Float)
        param.Value = txtPOR.Text
        cmda.Parameters.Add(param)
        param = New SqlParameter("@DJE_POSTO", SqlDbType.Float)
        param.Value = txtDJE.Text
        cmda.Parameters.Add(param)

        cmda.ExecuteNonQuery()
        ' @PLZID is an input parameter here, so this reads back the same key that was sent.
        intCode = cmda.Parameters("@PLZID").Value
        cmda.Dispose()
        PopulateLB()

        ' PopulateLB rebuilds the header list, so the saved header is found again by comparing
        ' each item's text as a number with the key, for example "42" matches 42. It is then
        ' selected, focused and scrolled into view.
        For kk = 0 To LB.Items.Count - 1
            If CDbl(LB.Items(kk).Text) = intCode Then
                LB.Items(kk).Selected = True
                LB.Items(kk).Focused = True
                LB.Items(kk).EnsureVisible()
                Exit For
            End If
        Next kk

        ' Each listed row is cleared, keyed with its own code in lblCodeSta and reloaded. Preracun
        ' then recalculates it with the new header values, and SaveSta stores it under the header.
        For kk = 0 To LV.Items.Count - 1
            ClearSta()

            lblCodeSta.Text = LV.Items(kk).Text
            LoadSta(LV.Items(kk).Text)

            Preracun()
            SaveSta(intCode, False)
        Next kk

        ' LV is refreshed only after every row is saved, so it shows the recalculated values.
        PopulateLV()

        Return True

    End Function

    ''' <summary>
    ''' Creates a new header and seeds one row for each selected user, copying the deductions and
    ''' additions from that user's latest earlier row.
    ''' </summary>
    Private Sub NoviObracun()
        If txtFondSati.Text = "" Then txtFondSati.Text = FormatNumber(0, 0)
        If txtOsnovica.Text = "" Then txtOsnovica.Text = FormatNumber(1, 2)
        If CDbl(txtOsnovica.Text) = 0 Then txtOsnovica.Text = FormatNumber(1, 2)
        If txtPIO.Text = "" Then txtPIO.Text = FormatNumber(0, 3)
        If txtZDR.Text = "" Then txtZDR.Text = FormatNumber(0, 3)
        If txtNEZ.Text = "" Then txtNEZ.Text = FormatNumber(0, 3)
        If txtPOR.Text = "" Then txtPOR.Text = FormatNumber(0, 3)
        If txtDJE.Text = "" Then txtDJE.Text = FormatNumber(0, 3)
        If txtLicniOdbitak.Text = "" Then txtLicniOdbitak.Text = FormatNumber(0, 2)

        Dim strSQL As String = ""

        Dim param As SqlParameter
        Dim cmda As SqlCommand
        Dim dt As New DataTable
        Dim intCode As Integer
        Dim kk As Integer

        Dim cmd As SqlCommand
        Dim dr As SqlDataReader

        intCode = 0
        kk = 0

        strSQL = "NewPlaceRS_NewZag"
        cmda = New SqlCommand(strSQL, AppGetDB)
        cmda.CommandType = CommandType.StoredProcedure

        ' The output parameter receives the new header's key after ExecuteNonQuery, and that key
        ' ties every seeded row to the header.
        param = New SqlParameter("@PLZID", SqlDbType.Int)
        param.Direction = ParameterDirection.Output
        cmda.Parameters.Add(param)
        param = New SqlParameter("@Godina", SqlDbType.Int)
        param.Value = cboGodina.SelectedItem.ID
        cmda.Parameters.Add(param)
        param = New SqlParameter("@Mjesec", SqlDbType.Int)
        param.Value = cboMjesec.SelectedItem.ID
        cmda.Parameters.Add(param)
        param = New SqlParameter("@Dio", SqlDbType.Int)
        param.Value = cboDio.SelectedItem.ID
        cmda.Parameters.Add(param)

        param = New SqlParameter("@FOND", SqlDbType.Float)
        param.Value = txtFondSati.Text
        cmda.Parameters.Add(param)
        param = New SqlParameter("@OSNOV", SqlDbType.Float)
        param.Value = txtOsnovica.Text
        cmda.Parameters.Add(param)
        param = New SqlParameter("@LICNIODBITAK", SqlDbType.Float)
        param.Value = txtLicniOdbitak.Text
        cmda.Parameters.Add(param)

        param = New SqlParameter("@ZDR_POSTO", SqlDbType.Float)
        param.Value = txtZDR.Text
        cmda.Parameters.Add(param)
        param = New SqlParameter("@PIO_POSTO", SqlDbType.Float)
        param.Value = txtPIO.Text
        cmda.Parameters.Add(param)
        param = New SqlParameter("@NEZ_POSTO", SqlDbType.Float)
        param.Value = txtNEZ.Text
        cmda.Parameters.Add(param)
        param = New SqlParameter("@POR_POSTO", SqlDbType.Float)
        param.Value = txtPOR.Text
        cmda.Parameters.Add(param)
        param = New SqlParameter("@DJE_POSTO", SqlDbType.Float)
        param.Value = txtDJE.Text
        cmda.Parameters.Add(param)

        cmda.ExecuteNonQuery()
        intCode = cmda.Parameters("@PLZID").Value
        cmda.Dispose()
        PopulateLB()

        For kk = 0 To LB.Items.Count - 1
            If CDbl(LB.Items(kk).Text) = intCode Then
                LB.Items(kk).Selected = True
                LB.Items(kk).Focused = True
                LB.Items(kk).EnsureVisible()
                Exit For
            End If
        Next kk

        ' Only users with NEPLATE=0 get a row, and KOEF and KOEFPOREZ supply their coefficients.
        strSQL = "SELECT UserID, KOEF, KOEFPOREZ FROM dbo.tblUsers WHERE NEPLATE=0"
        cmda = New SqlCommand(strSQL, AppGetDB)
        cmda.CommandType = CommandType.Text

        Dim da As New SqlDataAdapter(cmda)
        da.Fill(dt)
        da.Dispose()
        cmda.Dispose()

        For kk = 0 To dt.Rows.Count - 1

            ClearSta()
            ' Seeded rows start with -1 in lblCodeSta instead of a key taken from LV.
            lblCodeSta.Text = "-1"

            lblUserID.Text = CStr(dt.Rows(kk).Item("UserID"))
            lblKoef.Text = NullToNula(dt.Rows(kk).Item("KOEF"))

            ' Regular hours start equal to the header's hours fund.
            txtRedSati.Text = txtFondSati.Text
            lblKoefPorez.Text = NullToNula(dt.Rows(kk).Item("KOEFPOREZ"))

            ' TOP 1 with GODINA, MJESEC, DIO descending picks the employee's most recent row
            ' across all headers. For example, year 5 month 1 part 1 beats year 4 month 12 part 2.
            strSQL = " SELECT TOP 1 dbo.tblNewPlaSta_RS.* " & _
             " FROM dbo.tblNewPlaSta_RS INNER JOIN " & _
             " dbo.tblNewPlaZag_RS ON dbo.tblNewPlaSta_RS.PLZID = dbo.tblNewPlaZag_RS.PLZID " & _
             " WHERE dbo.tblNewPlaSta_RS.ZaposleniID=@ZaposleniID" & _
             " ORDER BY dbo.tblNewPlaZag_RS.GODINA DESC, dbo.tblNewPlaZag_RS.MJESEC DESC, dbo.tblNewPlaZag_RS.DIO DESC "
            cmd = New SqlCommand(strSQL, AppGetDB)
            cmd.CommandType = CommandType.Text
            cmd.Parameters.AddWithValue("@ZaposleniID", lblUserID.Text)
            dr = cmd.ExecuteReader
            cmd.Dispose()

            ' The loop runs at most once because of TOP 1. An employee with no earlier row keeps
            ' the values ClearSta left, and null amounts become zero with two decimals.
            While dr.Read
                txtOB1Naziv.Text = NullToPrazno(dr.Item("OB1_NAZIV"))
                txtOB1Iznos.Text = FormatNumber(NullToNula(dr.Item("OB1_IZNOS")), 2)
                txtOB1Banka.Text = NullToPrazno(dr.Item("OB1_BANKA"))
                txtOB1Racun.Text = NullToPrazno(dr.Item("OB1_RACUN"))
                txtOB1PNB.Text = NullToPrazno(dr.Item("OB1_PNB"))

                txtOB2Naziv.Text = NullToPrazno(dr.Item("OB2_NAZIV"))
                txtOB2Iznos.Text = FormatNumber(NullToNula(dr.Item("OB2_IZNOS")), 2)
                txtOB2Banka.Text = NullToPrazno(dr.Item("OB2_BANKA"))
                txtOB2Racun.Text = NullToPrazno(dr.Item("OB2_RACUN"))
                txtOB2PNB.Text = NullToPrazno(dr.Item("OB2_PNB"))

                txtOB3Naziv.Text = NullToPrazno(dr.Item("OB3_NAZIV"))
                txtOB3Iznos.Text = FormatNumber(NullToNula(dr.Item("OB3_IZNOS")), 2)
                txtOB3Banka.Text = NullToPrazno(dr.Item("OB3_BANKA"))
                txtOB3Racun.Text = NullToPrazno(dr.Item("OB3_RACUN"))
                txtOB3PNB.Text = NullToPrazno(dr.Item("OB3_PNB"))


                ' Only the DOD names and amounts are copied; unlike the OB groups, they carry no
                ' bank, account or PNB fields.
                txtDOD1Naziv.Text = NullToPrazno(dr.Item("DOD1_NAZIV"))
                txtDOD1Iznos.Text = FormatNumber(NullToNula(dr.Item("DOD1_IZNOS")), 2)

                txtDOD2Naziv.Text = NullToPrazno(dr.Item("DOD2_NAZIV"))
                txtDOD2Iznos.Text = FormatNumber(NullToNula(dr.Item("DOD2_IZNOS")), 2)
            End While
            ' AppGetDB is reused on every pass, and a connection without multiple active result
            ' sets allows only one open reader, so the reader is closed before the next command.
            dr.Close()
            Preracun()
            SaveSta(intCode, False)
        Next kk

        ' LV is refreshed once all users have been seeded and saved.
        dt.Dispose()
        PopulateLV()

    End Sub

End Class
