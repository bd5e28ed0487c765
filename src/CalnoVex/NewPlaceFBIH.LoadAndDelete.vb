' Loads one payroll line into the edit fields, deletes payroll headers and lines picked in the LB
' and LV lists after a yes/no prompt, and reads single per-user values from tblUsers. Picking a
' header in LB refreshes LV, then loads the header. A double-click or Enter on LV passes the
' picked line's first column to ModifySta. The Delete key sends LB to DeleteZag and LV to
' DeleteSta, and each refreshes the lists it changed. Leaving certain hour, rate or amount boxes
' runs Preracun, and Print reopens the shared OptionsForm.
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
Partial Public Class NewPlaceFBIH
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills every field from the tblNewPlaSta_FBIH row whose PLSID equals StaID, then resolves the
    ''' employee's coefficient and name from lblUserID.
    ''' </summary>
    Friend Sub LoadSta(ByVal StaID As Object)
        Dim Sql As String = ""

        ' The LEFT JOIN still returns the line when ZaposleniID has no matching tblUsers row;
        ' GODINE is then NULL.
        Sql = "SELECT dbo.tblNewPlaSta_FBIH.*, dbo.tblUsers.GODINE FROM dbo.tblNewPlaSta_FBIH "
        Sql = Sql & " LEFT JOIN dbo.tblUsers ON dbo.tblUsers.UserID=dbo.tblNewPlaSta_FBIH.ZaposleniID "
        Sql = Sql & " WHERE dbo.tblNewPlaSta_FBIH.PLSID=@StaID"

        ' The command is disposed right after ExecuteReader; the open reader stays usable until
        ' Close below.
        Dim dbCommand As New SqlCommand(Sql, AppGetDB())
        dbCommand.CommandType = CommandType.Text
        dbCommand.Parameters.AddWithValue("@StaID", StaID)

        Dim dbReader As SqlDataReader = dbCommand.ExecuteReader()
        dbCommand.Dispose()
        ' Reset first so that, when no row matches, the user lookups below run for ID 0 while the
        ' other fields keep their earlier text.
        lblUserID.Text = 0
        ' PLSID selects at most the rows sharing that ID; if several came back, the last one read
        ' would win.
        Do While dbReader.Read() = True

            lblCodeSta.Text = dbReader.Item("PLSID")

            lblUserID.Text = dbReader.Item("ZaposleniID")

            ' Hour columns are shown with 0 decimals and money columns with 2, using the current
            ' culture's separators.
            txtRedSati.Text = VB.FormatNumber(NullToNula(dbReader.Item("RED_SATI")), 0)
            ' The regular-hours rate is not read from the row; it is always displayed as 100 with
            ' two decimals.
            txtRedStopa.Text = VB.FormatNumber(100, 2)
            txtRedIznos.Text = VB.FormatNumber(NullToNula(dbReader.Item("RED_IZNOS")), 2)

            txtVanSati.Text = VB.FormatNumber(NullToNula(dbReader.Item("VAN_SATI")), 0)
            txtVanStopa.Text = VB.FormatNumber(NullToNula(dbReader.Item("VAN_STOPA")), 2)
            txtVanIznos.Text = VB.FormatNumber(NullToNula(dbReader.Item("VAN_IZNOS")), 2)

            txtBolSati.Text = VB.FormatNumber(NullToNula(dbReader.Item("BOL_SATI")), 0)
            txtBolStopa.Text = VB.FormatNumber(NullToNula(dbReader.Item("BOL_STOPA")), 2)
            txtBolIznos.Text = VB.FormatNumber(NullToNula(dbReader.Item("BOL_IZNOS")), 2)

            txtOstNaziv.Text = NullToPrazno(dbReader.Item("OST_NAZIV"))
            txtOstSati.Text = VB.FormatNumber(NullToNula(dbReader.Item("OST_SATI")), 0)
            ' The rate for the other-hours category is blanked instead of loaded.
            txtOstStopa.Text = ""
            txtOstIznos.Text = VB.FormatNumber(NullToNula(dbReader.Item("OST_IZNOS")), 2)

            txtSATI.Text = VB.FormatNumber(NullToNula(dbReader.Item("SATI")), 0)

            txtNETO.Text = VB.FormatNumber(NullToNula(dbReader.Item("NETO")), 2)

            txtPIORSta.Text = VB.FormatNumber(NullToNula(dbReader.Item("PIOR_IZNOS")), 2)
            txtPIOFSta.Text = VB.FormatNumber(NullToNula(dbReader.Item("PIOF_IZNOS")), 2)

            txtZDRRSta.Text = VB.FormatNumber(NullToNula(dbReader.Item("ZDRR_IZNOS")), 2)
            txtZDRFSta.Text = VB.FormatNumber(NullToNula(dbReader.Item("ZDRF_IZNOS")), 2)

            txtNEZRSta.Text = VB.FormatNumber(NullToNula(dbReader.Item("NEZR_IZNOS")), 2)
            txtNEZFSta.Text = VB.FormatNumber(NullToNula(dbReader.Item("NEZF_IZNOS")), 2)

            txtPorezSta.Text = VB.FormatNumber(NullToNula(dbReader.Item("POR_IZNOS")), 2)
            txtPorezNSta.Text = VB.FormatNumber(NullToNula(dbReader.Item("PORN_IZNOS")), 2)
            txtPorezVSta.Text = VB.FormatNumber(NullToNula(dbReader.Item("POREZV_IZNOS")), 2)
            txtBruto.Text = VB.FormatNumber(NullToNula(dbReader.Item("BRUTO")), 2)
            txtBrutoII.Text = VB.FormatNumber(NullToNula(dbReader.Item("BRUTOII")), 2)

            txtOB1Naziv.Text = NullToPrazno(dbReader.Item("OB1_NAZIV"))
            txtOB1Iznos.Text = VB.FormatNumber(NullToNula(dbReader.Item("OB1_IZNOS")), 2)
            txtOB1Banka.Text = NullToPrazno(dbReader.Item("OB1_BANKA"))
            txtOB1Racun.Text = NullToPrazno(dbReader.Item("OB1_RACUN"))
            txtOB1PNB.Text = NullToPrazno(dbReader.Item("OB1_PNB"))

            txtOB2Naziv.Text = NullToPrazno(dbReader.Item("OB2_NAZIV"))
            txtOB2Iznos.Text = VB.FormatNumber(NullToNula(dbReader.Item("OB2_IZNOS")), 2)
            txtOB2Banka.Text = NullToPrazno(dbReader.Item("OB2_BANKA"))
            txtOB2Racun.Text = NullToPrazno(dbReader.Item("OB2_RACUN"))
            txtOB2PNB.Text = NullToPrazno(dbReader.Item("OB2_PNB"))

            txtOB3Naziv.Text = NullToPrazno(dbReader.Item("OB3_NAZIV"))
            txtOB3Iznos.Text = VB.FormatNumber(NullToNula(dbReader.Item("OB3_IZNOS")), 2)
            txtOB3Banka.Text = NullToPrazno(dbReader.Item("OB3_BANKA"))
            txtOB3Racun.Text = NullToPrazno(dbReader.Item("OB3_RACUN"))
            txtOB3PNB.Text = NullToPrazno(dbReader.Item("OB3_PNB"))

            txtDOD1Naziv.Text = NullToPrazno(dbReader.Item("DOD1_NAZIV"))
            txtDOD1Iznos.Text = VB.FormatNumber(NullToNula(dbReader.Item("DOD1_IZNOS")), 2)

            txtDOD2Naziv.Text = NullToPrazno(dbReader.Item("DOD2_NAZIV"))
            txtDOD2Iznos.Text = VB.FormatNumber(NullToNula(dbReader.Item("DOD2_IZNOS")), 2)

            txtMasa.Text = VB.FormatNumber(NullToNula(dbReader.Item("MASA")), 2)
            txtCash.Text = VB.FormatNumber(NullToNula(dbReader.Item("CASH")), 2)
            lblKoefPorez.Text = VB.FormatNumber(NullToNula(dbReader.Item("KoefPorez")), 2)
            txtMinuli.Text = VB.FormatNumber(NullToNula(dbReader.Item("MINULI")), 2)

            ' GODINE comes from the LEFT JOIN and is written without number formatting.
            lblGodine.Text = NullToNula(dbReader.Item("GODINE"))

        Loop
        dbReader.Close()
        ' These lookups run their own queries only after the reader is closed, so just one reader
        ' is open at a time; the label text is converted to Integer for the call, so "0" looks up
        ' user 0.
        lblKoef.Text = CheckKoef(lblUserID.Text)
        lblIme.Text = CheckUserName(lblUserID.Text)
    End Sub

    ''' <summary>
    ''' Delete on the header list removes the picked header, but only while something is picked.
    ''' </summary>
    Private Sub LB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LB.KeyDown
        If LB.SelectedItems.Count <> 0 Then
            If e.KeyCode = Keys.Delete Then
                DeleteZag()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The line list is rebuilt before the header fields are loaded for the new pick.
    ''' </summary>
    Private Sub LB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB.SelectedIndexChanged
        PopulateLV()
        LoadZag()
    End Sub

    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        If LV.SelectedItems.Count <> 0 Then
            ModifySta(LV.SelectedItems(0).Text)
        End If
    End Sub

    ''' <summary>
    ''' Delete removes the picked line; Enter opens it for editing the same way a double-click does.
    ''' </summary>
    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        If LV.SelectedItems.Count <> 0 Then
            If e.KeyCode = Keys.Delete Then
                DeleteSta()
            ElseIf e.KeyCode = Keys.Enter Then
                ModifySta(LV.SelectedItems(0).Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the picked header and all its lines, but only when the form is not read-only and the
    ''' user answers yes, which ShowYesNo reports through gYesNo.
    ''' </summary>
    Private Sub DeleteZag()
        If LB.SelectedItems.Count <> 0 Then
            If Not MyReadOnly Then
                Dim Sql As String
                Dim SaveString As String = ""

                ' Columns 1, 3 and 4 of the picked row build the prompt and log text, e.g. "A - B
                ' (C)".
                SaveString = LB.SelectedItems(0).SubItems(1).Text & " - " & LB.SelectedItems(0).SubItems(3).Text & " (" & LB.SelectedItems(0).SubItems(4).Text & ")"
                ShowYesNo(LoadRes(58, -1), SaveString, LoadRes(17, -1))
                If gYesNo Then
                    '-- Brise Zaglavlje
                    Sql = "DELETE FROM dbo.tblNewPlaZag_FBIH WHERE PLZID=@PLZID"
                    ' The header's key is the picked row's Text, its first column.
                    Dim dbCommand As New SqlCommand(Sql, AppGetDB())
                    dbCommand.CommandType = CommandType.Text
                    dbCommand.Parameters.AddWithValue("@PLZID", LB.SelectedItems(0).Text)
                    dbCommand.ExecuteNonQuery()
                    dbCommand.Dispose()

                    '-- Brise Stavke
                    Sql = "DELETE FROM dbo.tblNewPlaSta_FBIH WHERE PLZID=@PLZID"
                    ' Lines are matched on the same PLZID, so every line of the header goes in a
                    ' second statement.
                    Dim dbCommand1 As New SqlCommand(Sql, AppGetDB())
                    dbCommand1.CommandType = CommandType.Text
                    dbCommand1.Parameters.AddWithValue("@PLZID", LB.SelectedItems(0).Text)
                    dbCommand1.ExecuteNonQuery()
                    dbCommand1.Dispose()

                    Log("Delete Salary:" & SaveString)

                    '-- popuni listove
                    PopulateLB()
                    PopulateLV()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes a single payroll line by PLSID after the same read-only check and yes/no prompt; the
    ''' header list is left untouched.
    ''' </summary>
    Private Sub DeleteSta()
        If LV.SelectedItems.Count <> 0 Then
            If Not MyReadOnly Then
                ShowYesNo(LoadRes(58, -1), LV.SelectedItems(0).SubItems(1).Text, LoadRes(17, -1))
                If gYesNo Then
                    Dim Sql As String = "DELETE FROM dbo.tblNewPlaSta_FBIH WHERE PLSID=@PLSID"
                    Dim dbCommand As New SqlCommand(Sql, AppGetDB())
                    dbCommand.CommandType = CommandType.Text
                    dbCommand.Parameters.AddWithValue("@PLSID", LV.SelectedItems(0).Text)
                    dbCommand.ExecuteNonQuery()
                    dbCommand.Dispose()

                    ' The row's column 1 is read for the log before PopulateLV rebuilds the list.
                    Log("Delete Salary Item:" & LV.SelectedItems(0).SubItems(1).Text)

                    PopulateLV()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns KOEF for the user, or 0 when no tblUsers row matches; the Integer parameter is
    ''' placed straight into the SQL text.
    ''' </summary>
    Friend Function CheckKoef(ByVal UserID As Integer) As Double
        Dim Sql As String
        CheckKoef = 0
        Sql = "SELECT KOEF FROM dbo.tblUsers WHERE UserID=" & UserID
        Dim dbCommand As New SqlCommand(Sql, AppGetDB())
        dbCommand.CommandType = CommandType.Text
        Dim dbReader As SqlDataReader = dbCommand.ExecuteReader
        dbCommand.Dispose()
        Do While dbReader.Read = True
            CheckKoef = NullToNula(dbReader.Item("KOEF"))
        Loop
        dbReader.Close()
    End Function

    ''' <summary>
    ''' Returns the user's UserName, or an empty string when no row matches.
    ''' </summary>
    Private Function CheckUserName(ByVal UserID As Integer) As String
        Dim Sql As String
        CheckUserName = ""
        Sql = "SELECT UserName FROM dbo.tblUsers WHERE UserID=" & UserID
        Dim dbCommand As New SqlCommand(Sql, AppGetDB())
        dbCommand.CommandType = CommandType.Text
        Dim dbReader As SqlDataReader = dbCommand.ExecuteReader
        dbCommand.Dispose()
        Do While dbReader.Read = True
            CheckUserName = NullToPrazno(dbReader.Item("UserName"))
        Loop
        dbReader.Close()
    End Function

    ''' <summary>
    ''' Returns KOEFPOREZ for the user, or 0 when no row matches; it follows the same pattern as
    ''' CheckKoef.
    ''' </summary>
    Friend Function CheckKoefPorez(ByVal UserID As Integer) As Double
        Dim Sql As String
        CheckKoefPorez = 0
        Sql = "SELECT KOEFPOREZ FROM dbo.tblUsers WHERE UserID=" & UserID
        Dim dbCommand As New SqlCommand(Sql, AppGetDB())
        dbCommand.CommandType = CommandType.Text
        Dim dbReader As SqlDataReader = dbCommand.ExecuteReader
        dbCommand.Dispose()
        Do While dbReader.Read = True
            CheckKoefPorez = NullToNula(dbReader.Item("KOEFPOREZ"))
        Loop
        dbReader.Close()
    End Function

    ''' <summary>
    ''' Returns GODINE for the user, or 0 when no row matches; LoadSta gets the same column through
    ''' its join.
    ''' </summary>
    Friend Function CheckGodine(ByVal UserID As Integer) As Double
        Dim Sql As String
        CheckGodine = 0
        Sql = "SELECT GODINE FROM dbo.tblUsers WHERE UserID=" & UserID
        Dim dbCommand As New SqlCommand(Sql, AppGetDB())
        dbCommand.CommandType = CommandType.Text
        Dim dbReader As SqlDataReader = dbCommand.ExecuteReader
        dbCommand.Dispose()
        Do While dbReader.Read = True
            CheckGodine = NullToNula(dbReader.Item("GODINE"))
        Loop
        dbReader.Close()
    End Function

    ''' <summary>
    ''' Leaving any listed hour, rate or amount box recalculates through Preracun; txtRedStopa,
    ''' txtOstStopa, txtVanIznos and txtBolIznos are not in the list, so leaving them does not
    ''' recalculate.
    ''' </summary>
    Private Sub txtOVI_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRedSati.Leave, txtBolStopa.Leave, txtBolSati.Leave, txtVanStopa.Leave, txtVanSati.Leave, txtOstIznos.Leave, txtOstSati.Leave, txtOB1Iznos.Leave, txtDOD2Iznos.Leave, txtDOD1Iznos.Leave, txtOB3Iznos.Leave, txtOB2Iznos.Leave
        Preracun()
    End Sub

    ''' <summary>
    ''' True when a header already exists for the year, month and part chosen in the three combos.
    ''' </summary>
    Private Function ImeObracun() As Boolean
        ImeObracun = False

        ' Each combo needs a selected item that exposes ID; the member is resolved at run time.
        Dim Godina As Integer = cboGodina.SelectedItem.ID
        Dim Mjesec As Integer = cboMjesec.SelectedItem.ID
        Dim Dio As Integer = cboDio.SelectedItem.ID

        Dim Sql As String = ""
        Sql = "SELECT GODINA, MJESEC, DIO "
        Sql = Sql & "FROM dbo.tblNewPlaZag_FBIH "
        Sql = Sql & "WHERE GODINA=" & Godina & " AND MJESEC=" & Mjesec & " AND DIO=" & Dio

        Dim dbCommand As New SqlCommand(Sql, AppGetDB())
        dbCommand.CommandType = CommandType.Text
        Dim dbReader As SqlDataReader = dbCommand.ExecuteReader
        dbCommand.Dispose()
        ' Reaching any row is enough to return True; no column value is read.
        Do While dbReader.Read = True
            ImeObracun = True
        Loop
        dbReader.Close()
    End Function

    ''' <summary>
    ''' Reopens the shared options form as a child of this form, with this form as its owner.
    ''' </summary>
    Private Sub Print()
        '- close previous options form (if opened) -
        Try
            OptionsForm.Close()
        Catch ex As Exception
        End Try

        OptionsForm.Owner = Me

        ' Passes the source tag "PlaceNove" and 0 before the form is shown.
        OptionsForm.SetPosiljalac("PlaceNove", 0)

        OptionsForm.Show()
        OptionsForm.BringToFront()

    End Sub

End Class
