' Creates or updates a record keyed by the selected year, month and part, which carries an hours
' fund, a base and nine percentage rates, and then rebuilds the per-person rows under it. Both
' methods first fill blank inputs with defaults and send the form values to a stored procedure.
' They then reload LB and reselect the record, and push each row through the form's shared fields
' in a fixed order: ClearSta, fill, Preracun, SaveSta. PostojeciObracun recomputes the rows
' already listed in LV, while NoviObracun creates one row per user with NEPLATE = 0 and copies the
' OB and DOD fields from that user's latest earlier row. Both end with PopulateLV.
Imports System.Data.SqlClient

Partial Public Class PlaceRS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns False only when LV has rows and the user answers No to the confirmation. Otherwise
    ''' it saves the record and recomputes every listed row, then returns True. An empty LV skips
    ''' the prompt.
    ''' </summary>
    Private Function PostojeciObracun() As Boolean

        If LV.Items.Count > 0 Then
            If MsgBox(JeziciStuff.LoadRes(493, -1), MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Return False
            End If
        End If
        ' Blank inputs get defaults before anything is sent: zero hours with no decimals, a base
        ' of one with two decimals, and zero with three decimals for each rate. This way no
        ' parameter receives empty text.
        If txtFondSati.Text = "" Then
            txtFondSati.Text = FormatNumber(0, 0)
        End If
        If txtOsnovica.Text = "" Then
            txtOsnovica.Text = FormatNumber(1, 2)
        End If
        ' CDbl throws on non-numeric text, but blank text cannot reach it because of the previous
        ' step. A base of zero is replaced by one, so an entry of 0 becomes 1 formatted to two
        ' decimals.
        If CDbl(txtOsnovica.Text) = 0 Then
            txtOsnovica.Text = FormatNumber(1, 2)
        End If
        If txtPIOR.Text = "" Then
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
        If txtPorezV.Text = "" Then
            txtPorezV.Text = FormatNumber(0, 3)
        End If
        If txtZDRF.Text = "" Then
            txtZDRF.Text = FormatNumber(0, 3)
        End If
        If txtPIOF.Text = "" Then
            txtPIOF.Text = FormatNumber(0, 3)
        End If
        If txtNEZF.Text = "" Then
            txtNEZF.Text = FormatNumber(0, 3)
        End If

        Dim SQL As String = ""
        Dim DBCmd As SqlClient.SqlCommand
        Dim DBPar As SqlClient.SqlParameter
        ' CInt needs lblCodeZag to hold a whole number; otherwise an exception stops the method
        ' before any database call.
        Dim PLZID As Integer = CInt(lblCodeZag.Text)
        Dim K As Integer = 0

        SQL = "PlaceFBIH_ModifyZag"
        DBCmd = New SqlClient.SqlCommand(SQL, AppGetDB)
        DBCmd.CommandType = CommandType.StoredProcedure

        DBPar = New SqlClient.SqlParameter("@PLZID", SqlDbType.Int)
        DBPar.Value = PLZID
        DBCmd.Parameters.Add(DBPar)

        DBPar = New SqlClient.SqlParameter("@Godina", SqlDbType.Int)
        ' SelectedItem is read late-bound through its ID property, so each of the three combos
        ' must have a selection.
        DBPar.Value = cboGodina.SelectedItem.ID
        DBCmd.Parameters.Add(DBPar)

        DBPar = New SqlClient.SqlParameter("@Mjesec", SqlDbType.Int)
        DBPar.Value = cboMjesec.SelectedItem.ID
        DBCmd.Parameters.Add(DBPar)

        DBPar = New SqlClient.SqlParameter("@Dio", SqlDbType.Int)
        DBPar.Value = cboDio.SelectedItem.ID
        DBCmd.Parameters.Add(DBPar)

        DBPar = New SqlClient.SqlParameter("@FOND", SqlDbType.Float)
        ' Text goes into the Float parameter unchanged and is converted only when the command
        ' executes. A non-numeric entry therefore fails at ExecuteNonQuery, after the defaults
        ' above have been applied.
        DBPar.Value = txtFondSati.Text
        DBCmd.Parameters.Add(DBPar)

        DBPar = New SqlClient.SqlParameter("@OSNOV", SqlDbType.Float)
        DBPar.Value = txtOsnovica.Text
        DBCmd.Parameters.Add(DBPar)

        DBPar = New SqlClient.SqlParameter("@ZDRR_POSTO", SqlDbType.Float)
        DBPar.Value = txtZDRR.Text
        DBCmd.Parameters.Add(DBPar)

        DBPar = New SqlClient.SqlParameter("@ZDRF_POSTO", SqlDbType.Float)
        DBPar.Value = txtZDRF.Text
        DBCmd.Parameters.Add(DBPar)

        DBPar = New SqlClient.SqlParameter("@PIOR_POSTO", SqlDbType.Float)
        DBPar.Value = txtPIOR.Text
        DBCmd.Parameters.Add(DBPar)

        DBPar = New SqlClient.SqlParameter("@PIOF_POSTO", SqlDbType.Float)
        DBPar.Value = txtPIOF.Text
        DBCmd.Parameters.Add(DBPar)

        DBPar = New SqlClient.SqlParameter("@NEZR_POSTO", SqlDbType.Float)
        DBPar.Value = txtNEZR.Text
        DBCmd.Parameters.Add(DBPar)

        DBPar = New SqlClient.SqlParameter("@NEZF_POSTO", SqlDbType.Float)
        DBPar.Value = txtNEZF.Text
        DBCmd.Parameters.Add(DBPar)

        DBPar = New SqlClient.SqlParameter("@POREZ_POSTO", SqlDbType.Float)
        DBPar.Value = txtPorez.Text
        DBCmd.Parameters.Add(DBPar)

        DBPar = New SqlClient.SqlParameter("@POREZN_POSTO", SqlDbType.Float)
        DBPar.Value = txtPorezN.Text
        DBCmd.Parameters.Add(DBPar)

        DBPar = New SqlClient.SqlParameter("@POREZV_POSTO", SqlDbType.Float)
        DBPar.Value = txtPorezV.Text
        DBCmd.Parameters.Add(DBPar)

        DBCmd.ExecuteNonQuery()

        ' This PLZID is used both for reselecting the record in LB and for every SaveSta call
        ' below.
        PLZID = CInt(DBCmd.Parameters("@PLZID").Value)

        DBCmd.Dispose()


        ' PopulateLB reloads the list first. The item whose text matches PLZID is then selected,
        ' focused and scrolled into view, and the search stops at the first match.
        PopulateLB()
        For K = 0 To LB.Items.Count - 1
            If LB.Items.Item(K).Text = PLZID Then
                LB.Items.Item(K).Selected = True
                LB.Items.Item(K).Focused = True
                LB.Items.Item(K).EnsureVisible()
                Exit For
            End If
        Next K

        ' Each listed row is recalculated against the new values. ClearSta runs first so no field
        ' from the previous row carries over. LoadSta then fills the form from the row's code,
        ' Preracun recomputes, and SaveSta writes the result under PLZID.
        For K = 0 To LV.Items.Count - 1
            ClearSta()
            lblCodeSta.Text = LV.Items.Item(K).Text
            LoadSta(LV.Items.Item(K).Text)
            Preracun()
            SaveSta(PLZID, False)
        Next


        ' LV is refreshed only once, after every row has been saved.
        PopulateLV()

        Return True

    End Function

    ''' <summary>
    ''' Creates a new record from the form values, plus one row for each user with NEPLATE = 0. No
    ''' confirmation prompt is shown, unlike PostojeciObracun.
    ''' </summary>
    Private Sub NoviObracun()

        ' The same blank and zero defaults as in PostojeciObracun are applied, so the stored
        ' procedure and CDbl see usable text.
        If txtFondSati.Text = "" Then
            txtFondSati.Text = FormatNumber(0, 0)
        End If
        If txtOsnovica.Text = "" Then
            txtOsnovica.Text = FormatNumber(1, 2)
        End If
        If CDbl(txtOsnovica.Text) = 0 Then
            txtOsnovica.Text = FormatNumber(1, 2)
        End If

        If txtPIOR.Text = "" Then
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
        If txtPorezV.Text = "" Then
            txtPorezV.Text = FormatNumber(0, 3)
        End If
        If txtZDRF.Text = "" Then
            txtZDRF.Text = FormatNumber(0, 3)
        End If
        If txtPIOF.Text = "" Then
            txtPIOF.Text = FormatNumber(0, 3)
        End If
        If txtNEZF.Text = "" Then
            txtNEZF.Text = FormatNumber(0, 3)
        End If


        Dim SQL As String = ""
        Dim DBCmd As SqlClient.SqlCommand
        Dim DBPar As SqlClient.SqlParameter
        Dim DBRead As SqlClient.SqlDataReader
        Dim DT As New DataTable
        Dim DA As SqlClient.SqlDataAdapter
        Dim PLZID As Integer = 0
        Dim I As Integer = 0


        SQL = "PlaceFBIH_NewZag"
        DBCmd = New SqlClient.SqlCommand(SQL, AppGetDB)
        DBCmd.CommandType = CommandType.StoredProcedure

        DBPar = New SqlClient.SqlParameter("@PLZID", SqlDbType.Int)
        ' @PLZID is an output parameter here, so the ID assigned by PlaceFBIH_NewZag is read back
        ' after execution and used for every row saved below.
        DBPar.Direction = ParameterDirection.Output
        DBCmd.Parameters.Add(DBPar)
        DBPar = New SqlClient.SqlParameter("@Godina", SqlDbType.Int)
        DBPar.Value = cboGodina.SelectedItem.ID
        DBCmd.Parameters.Add(DBPar)

        DBPar = New SqlClient.SqlParameter("@Mjesec", SqlDbType.Int)
        DBPar.Value = cboMjesec.SelectedItem.ID
        DBCmd.Parameters.Add(DBPar)

        DBPar = New SqlClient.SqlParameter("@Dio", SqlDbType.Int)
        DBPar.Value = cboDio.SelectedItem.ID
        DBCmd.Parameters.Add(DBPar)

        DBPar = New SqlClient.SqlParameter("@FOND", SqlDbType.Float)
        DBPar.Value = txtFondSati.Text
        DBCmd.Parameters.Add(DBPar)

        DBPar = New SqlClient.SqlParameter("@OSNOV", SqlDbType.Float)
        DBPar.Value = txtOsnovica.Text
        DBCmd.Parameters.Add(DBPar)

        DBPar = New SqlClient.SqlParameter("@ZDRR_POSTO", SqlDbType.Float)
        DBPar.Value = txtZDRR.Text
        DBCmd.Parameters.Add(DBPar)

        DBPar = New SqlClient.SqlParameter("@ZDRF_POSTO", SqlDbType.Float)
        DBPar.Value = txtZDRF.Text
        DBCmd.Parameters.Add(DBPar)

        DBPar = New SqlClient.SqlParameter("@PIOR_POSTO", SqlDbType.Float)
        DBPar.Value = txtPIOR.Text
        DBCmd.Parameters.Add(DBPar)

        DBPar = New SqlClient.SqlParameter("@PIOF_POSTO", SqlDbType.Float)
        DBPar.Value = txtPIOF.Text
        DBCmd.Parameters.Add(DBPar)

        DBPar = New SqlClient.SqlParameter("@NEZR_POSTO", SqlDbType.Float)
        DBPar.Value = txtNEZR.Text
        DBCmd.Parameters.Add(DBPar)

        DBPar = New SqlClient.SqlParameter("@NEZF_POSTO", SqlDbType.Float)
        DBPar.Value = txtNEZF.Text
        DBCmd.Parameters.Add(DBPar)

        DBPar = New SqlClient.SqlParameter("@POREZ_POSTO", SqlDbType.Float)
        DBPar.Value = txtPorez.Text
        DBCmd.Parameters.Add(DBPar)

        DBPar = New SqlClient.SqlParameter("@POREZN_POSTO", SqlDbType.Float)
        DBPar.Value = txtPorezN.Text
        DBCmd.Parameters.Add(DBPar)

        DBPar = New SqlClient.SqlParameter("@POREZV_POSTO", SqlDbType.Float)
        DBPar.Value = txtPorezV.Text
        DBCmd.Parameters.Add(DBPar)

        DBCmd.ExecuteNonQuery()

        PLZID = CInt(DBCmd.Parameters("@PLZID").Value)

        DBCmd.Dispose()

        PopulateLB()
        For I = 0 To LB.Items.Count - 1
            If LB.Items.Item(I).Text = PLZID Then
                LB.Items.Item(I).Selected = True
                LB.Items.Item(I).Focused = True
                LB.Items.Item(I).EnsureVisible()
                Exit For
            End If
        Next I

        ' Users are buffered into a DataTable rather than read through a reader. The loop below
        ' opens its own reader on the same connection for each user, and a SqlClient connection
        ' allows only one open reader at a time unless multiple active result sets are enabled.
        SQL = "SELECT UserID, KOEF FROM dbo.tblUsers WHERE NEPLATE=0"
        DBCmd = New SqlClient.SqlCommand(SQL, AppGetDB)
        DBCmd.CommandType = CommandType.Text

        DA = New SqlClient.SqlDataAdapter(DBCmd)
        DA.Fill(DT)

        DA.Dispose()
        DBCmd.Dispose()

        For I = 0 To DT.Rows.Count - 1
            ClearSta()
            ' -1 goes into lblCodeSta where PostojeciObracun puts an existing row's code. KOEF
            ' passes through NullToNula, and the regular hours start equal to the hours fund.
            lblCodeSta.Text = "-1"

            lblUserID.Text = DT.Rows(I).Item("UserID")
            lblKoef.Text = NullToNula(DT.Rows(I).Item("KOEF"))
            txtRedSati.Text = txtFondSati.Text

            ' Finds the user's most recent row in any record. Rows are sorted by year, then month,
            ' then part, all descending, and TOP 1 keeps the first. For example, month 4 part 2
            ' wins over month 4 part 1, and any later year wins over every month of an earlier
            ' one.
            SQL = " SELECT TOP 1 dbo.tblPlaSta_FBIH.* "
            SQL = SQL + " FROM dbo.tblPlaSta_FBIH INNER JOIN "
            SQL = SQL + " dbo.tblPlaZag_FBIH ON dbo.tblPlaSta_FBIH.PLZID = dbo.tblPlaZag_FBIH.PLZID "
            SQL = SQL + " WHERE dbo.tblPlaSta_FBIH.ZaposleniID=@ZaposleniID"
            SQL = SQL + " ORDER BY dbo.tblPlaZag_FBIH.GODINA DESC, dbo.tblPlaZag_FBIH.MJESEC DESC, dbo.tblPlaZag_FBIH.DIO DESC "

            DBCmd = New SqlClient.SqlCommand(SQL, AppGetDB)
            DBCmd.CommandType = CommandType.Text
            DBCmd.Parameters.AddWithValue("@ZaposleniID", lblUserID.Text)

            ' The command is disposed while the reader stays open; reading continues to the end
            ' and the reader is closed below.
            DBRead = DBCmd.ExecuteReader
            DBCmd.Dispose()

            ' Because of TOP 1 this loop runs at most once. A user with no earlier row skips it
            ' and keeps whatever ClearSta left in these fields. Amounts are formatted to two
            ' decimals and texts go through NullToPrazno.
            Do While DBRead.Read
                txtOB1Naziv.Text = NullToPrazno(DBRead("OB1_NAZIV"))
                txtOB1Iznos.Text = FormatNumber(NullToNula(DBRead("OB1_IZNOS")), 2)
                txtOB1Banka.Text = NullToPrazno(DBRead("OB1_BANKA"))
                txtOB1Racun.Text = NullToPrazno(DBRead("OB1_RACUN"))
                txtOB1PNB.Text = NullToPrazno(DBRead("OB1_PNB"))

                txtOB2Naziv.Text = NullToPrazno(DBRead("OB2_NAZIV"))
                txtOB2Iznos.Text = FormatNumber(NullToNula(DBRead("OB2_IZNOS")), 2)
                txtOB2Banka.Text = NullToPrazno(DBRead("OB2_BANKA"))
                txtOB2Racun.Text = NullToPrazno(DBRead("OB2_RACUN"))
                txtOB2PNB.Text = NullToPrazno(DBRead("OB2_PNB"))

                txtOB3Naziv.Text = NullToPrazno(DBRead("OB3_NAZIV"))
                txtOB3Iznos.Text = FormatNumber(NullToNula(DBRead("OB3_IZNOS")), 2)
                txtOB3Banka.Text = NullToPrazno(DBRead("OB3_BANKA"))
                txtOB3Racun.Text = NullToPrazno(DBRead("OB3_RACUN"))
                txtOB3PNB.Text = NullToPrazno(DBRead("OB3_PNB"))

                txtDOD1Naziv.Text = NullToPrazno(DBRead("DOD1_NAZIV"))
                txtDOD1Iznos.Text = FormatNumber(NullToNula(DBRead("DOD1_IZNOS")), 2)

                txtDOD2Naziv.Text = NullToPrazno(DBRead("DOD2_NAZIV"))
                txtDOD2Iznos.Text = FormatNumber(NullToNula(DBRead("DOD2_IZNOS")), 2)

            Loop
            ' The reader is closed before Preracun and SaveSta so the connection is free for any
            ' command they issue.
            DBRead.Close()

            Preracun()
            SaveSta(PLZID, False)

        Next

        ' The buffered user table is released, and LV is refreshed once after all users have been
        ' saved.
        DT.Dispose()
        PopulateLV()


    End Sub

End Class
