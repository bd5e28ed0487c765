' Loads one row of tblNewPlaSta_RS into the form's boxes, runs the confirmed deletes of header and
' item rows, and reads single values from tblUsers, all through the connection returned by
' AppGetDB. Selecting an entry in LB refreshes LV and then calls LoadZag. The Delete key on LB
' removes the header row and every item row sharing its PLZID, while Delete or Enter on LV removes
' or edits one item. Each delete rebuilds the lists afterwards, and leaving any of the twelve
' hooked edit boxes calls Preracun.
Partial Public Class NewPlaceRS
    Inherits System.Windows.Forms.Form

#Region "Load Zaposlenike"
    ''' <summary>
    ''' Every column of the row matching PLSID is copied into the labels and text boxes, and the
    ''' user lookups at the end then use the ZaposleniID just read. If several rows matched, the
    ''' last one read would win.
    ''' </summary>
    Friend Sub LoadSta(ByVal StaID As Object)
        Dim strSQL As String = ""
        strSQL = "SELECT * FROM dbo.tblNewPlaSta_RS WHERE PLSID=@PLSID"

        Dim sqlcomm As New SqlClient.SqlCommand(strSQL, AppGetDB)
        sqlcomm.CommandType = CommandType.Text
        sqlcomm.Parameters.AddWithValue("@PLSID", StaID)
        Dim dr As SqlClient.SqlDataReader = sqlcomm.ExecuteReader
        sqlcomm.Dispose()

        ' Reset before reading so that when no row matches, the lookups below use 0 instead of the
        ' previous user's ID. The other boxes then keep their old contents.
        lblUserID.Text = 0
        While dr.Read
            lblCodeSta.Text = dr("PLSID")
            lblUserID.Text = dr("ZaposleniID")

            ' Hours are formatted with no decimals and amounts and rates with two. NullToNula is
            ' applied first so that a NULL column can reach FormatNumber, e.g. a NULL RED_IZNOS
            ' shows as 0.00 in a locale that uses a period.
            txtRedSati.Text = FormatNumber(NullToNula(dr("RED_SATI")), 0)
            ' This rate is not read from the row: it always shows 100 with two decimals. The
            ' other-item rate on the next block is cleared instead.
            txtRedStopa.Text = FormatNumber(100, 2)
            txtRedIznos.Text = FormatNumber(NullToNula(dr("RED_IZNOS")), 2)
            txtVanSati.Text = FormatNumber(NullToNula(dr("VAN_SATI")), 0)
            txtVanStopa.Text = FormatNumber(NullToNula(dr("VAN_STOPA")), 2)
            txtVanIznos.Text = FormatNumber(NullToNula(dr("VAN_IZNOS")), 2)
            txtBolSati.Text = FormatNumber(NullToNula(dr("BOL_SATI")), 0)
            txtBolStopa.Text = FormatNumber(NullToNula(dr("BOL_STOPA")), 2)
            txtBolIznos.Text = FormatNumber(NullToNula(dr("BOL_IZNOS")), 2)
            txtOstNaziv.Text = NullToPrazno(dr("OST_NAZIV"))
            txtOstSati.Text = FormatNumber(NullToNula(dr("OST_SATI")), 0)
            txtOstStopa.Text = ""
            txtOstIznos.Text = FormatNumber(NullToNula(dr("OST_IZNOS")), 2)
            txtSATI.Text = FormatNumber(NullToNula(dr("SATI")), 0)
            txtNETO.Text = FormatNumber(NullToNula(dr("NETO")), 2)
            txtPIOSta.Text = FormatNumber(NullToNula(dr("PIO_IZNOS")), 2)
            txtZDRSta.Text = FormatNumber(NullToNula(dr("ZDR_IZNOS")), 2)
            txtNEZSta.Text = FormatNumber(NullToNula(dr("NEZ_IZNOS")), 2)
            txtPORSta.Text = FormatNumber(NullToNula(dr("POR_IZNOS")), 2)
            txtDJESta.Text = FormatNumber(NullToNula(dr("DJE_IZNOS")), 2)
            txtBruto.Text = FormatNumber(NullToNula(dr("BRUTO")), 2)
            txtBrutoII.Text = FormatNumber(NullToNula(dr("BRUTOII")), 2)

            txtOB1Naziv.Text = NullToPrazno(dr("OB1_NAZIV"))
            txtOB1Iznos.Text = FormatNumber(NullToNula(dr("OB1_IZNOS")), 2)
            txtOB1Banka.Text = NullToPrazno(dr("OB1_BANKA"))
            txtOB1Racun.Text = NullToPrazno(dr("OB1_RACUN"))
            txtOB1PNB.Text = NullToPrazno(dr("OB1_PNB"))

            txtOB2Naziv.Text = NullToPrazno(dr("OB2_NAZIV"))
            txtOB2Iznos.Text = FormatNumber(NullToNula(dr("OB2_IZNOS")), 2)
            txtOB2Banka.Text = NullToPrazno(dr("OB2_BANKA"))
            txtOB2Racun.Text = NullToPrazno(dr("OB2_RACUN"))
            txtOB2PNB.Text = NullToPrazno(dr("OB2_PNB"))

            txtOB3Naziv.Text = NullToPrazno(dr("OB3_NAZIV"))
            txtOB3Iznos.Text = FormatNumber(NullToNula(dr("OB3_IZNOS")), 2)
            txtOB3Banka.Text = NullToPrazno(dr("OB3_BANKA"))
            txtOB3Racun.Text = NullToPrazno(dr("OB3_RACUN"))
            txtOB3PNB.Text = NullToPrazno(dr("OB3_PNB"))

            txtDOD1Naziv.Text = NullToPrazno(dr("DOD1_NAZIV"))
            txtDOD1Iznos.Text = FormatNumber(NullToNula(dr("DOD1_IZNOS")), 2)

            txtDOD2Naziv.Text = NullToPrazno(dr("DOD2_NAZIV"))
            txtDOD2Iznos.Text = FormatNumber(NullToNula(dr("DOD2_IZNOS")), 2)

            txtMasa.Text = FormatNumber(NullToNula(dr("MASA")), 2)
            txtCash.Text = FormatNumber(NullToNula(dr("CASH")), 2)
        End While
        dr.Close()

        ' The label text is converted to Integer when passed, so it must hold a whole number. When
        ' no user row exists, the three lookups fall back to 0, 0 and an empty name.
        lblKoef.Text = CheckKoef(lblUserID.Text)
        lblKoefPorez.Text = CheckKoefPorez(lblUserID.Text)
        lblIme.Text = CheckUserName(lblUserID.Text)
    End Sub
#End Region

    Private Sub LB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LB.KeyDown
        ' Without a selection there is no header to delete, so the key is ignored.
        If LB.SelectedItems.Count = 0 Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Delete

                DeleteZag()
        End Select
    End Sub

    Private Sub LB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LB.SelectedIndexChanged
        ' LV is refilled before LoadZag runs for the newly selected header.
        PopulateLV()
        LoadZag()
    End Sub

    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        If LV.SelectedItems.Count = 0 Then Exit Sub
        ' The first column of the selected item is the PLSID handed to ModifySta.
        ModifySta(LV.SelectedItems.Item(0).Text)
    End Sub

    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        If LV.SelectedItems.Count = 0 Then Exit Sub
        Select Case e.KeyCode
            Case Keys.Delete : DeleteSta()
            Case Keys.Enter : ModifySta(LV.SelectedItems.Item(0).Text)
        End Select
    End Sub

    ''' <summary>
    ''' Nothing is removed unless ShowYesNo leaves gYesNo non-zero, and nothing at all happens while
    ''' MyReadOnly is True.
    ''' </summary>
    Private Sub DeleteZag()

        If LB.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly = True Then Exit Sub

        Dim strSQL As String

        Dim DelSta As String = ""
        ' Subitems 1, 3 and 4 of the selected header give a label of the form "A - B (C)". The
        ' same text is shown in the prompt and written to the log.
        DelSta = LB.SelectedItems.Item(0).SubItems.Item(1).Text & " - " & LB.SelectedItems.Item(0).SubItems.Item(3).Text & " (" & LB.SelectedItems.Item(0).SubItems.Item(4).Text & ")"
        ShowYesNo(LoadRes(58, -1), DelSta, LoadRes(17, -1))

        If gYesNo <> 0 Then

            ' The header row is deleted first. Its item rows are then removed with a second
            ' command keyed on the same PLZID, taken from the first column of the selection.
            strSQL = "DELETE FROM dbo.tblNewPlaZag_RS WHERE PLZID=@PLZID"
            Dim sqlcomm As New SqlClient.SqlCommand(strSQL, AppGetDB)
            sqlcomm.CommandType = CommandType.Text
            sqlcomm.Parameters.AddWithValue("@PLZID", LB.SelectedItems.Item(0).Text)
            sqlcomm.ExecuteNonQuery()
            sqlcomm.Dispose()

            strSQL = "DELETE FROM dbo.tblNewPlaSta_RS WHERE PLZID=@PLZID"
            Dim sqlcomA As New SqlClient.SqlCommand(strSQL, AppGetDB)
            sqlcomA.CommandType = CommandType.Text
            sqlcomA.Parameters.AddWithValue("@PLZID", LB.SelectedItems.Item(0).Text)
            sqlcomA.ExecuteNonQuery()
            sqlcomA.Dispose()

            Log("Delete Salary:" & DelSta)
            ' Both lists are rebuilt, because the deleted header and its items must disappear from
            ' LB and LV.
            PopulateLB()
            PopulateLV()
        End If

    End Sub

    ''' <summary>
    ''' Removes one item row by its PLSID after the same read-only check and confirmation used for
    ''' headers.
    ''' </summary>
    Private Sub DeleteSta()
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly = True Then Exit Sub

        ShowYesNo(LoadRes(58, -1), LV.SelectedItems.Item(0).SubItems.Item(1).Text, LoadRes(17, -1))
        If gYesNo <> 0 Then
            Dim strSQL As String = "DELETE FROM dbo.tblNewPlaSta_RS WHERE PLSID=@PLSID"
            Dim sqlcomm As New SqlClient.SqlCommand(strSQL, AppGetDB)
            sqlcomm.CommandType = CommandType.Text
            sqlcomm.Parameters.AddWithValue("@PLSID", LV.SelectedItems.Item(0).Text)
            sqlcomm.ExecuteNonQuery()
            sqlcomm.Dispose()
            ' The selection still exists here because PopulateLV runs only afterwards, so subitem
            ' 1 can still be logged.
            Log("Delete Salary Item:" & LV.SelectedItems.Item(0).SubItems.Item(1).Text)
            PopulateLV()
        End If

    End Sub

    ''' <summary>
    ''' Returns KOEF for the user, or 0 when no row is found or the value is NULL. If several rows
    ''' matched, the last value read is kept.
    ''' </summary>
    Friend Function CheckKoef(ByVal UserID As Integer) As Double
        Dim Koeficijent As Double = 0
        Dim strSQL As String = "SELECT KOEF FROM dbo.tblUsers WHERE UserID=" & UserID
        Dim sqlcomm As New SqlClient.SqlCommand(strSQL, AppGetDB)
        sqlcomm.CommandType = CommandType.Text
        Dim dr As SqlClient.SqlDataReader = sqlcomm.ExecuteReader
        sqlcomm.Dispose()

        While dr.Read
            Koeficijent = NullToNula(dr("KOEF"))
        End While
        dr.Close()

        Return Koeficijent
    End Function

    ''' <summary>
    ''' Returns the UserName for the ID, or an empty string when no row is found or the value is
    ''' NULL.
    ''' </summary>
    Private Function CheckUserName(ByVal UserID As Integer) As String
        Dim UserName As String = ""
        Dim strSQL As String = "SELECT UserName FROM dbo.tblUsers WHERE UserID=" & UserID
        Dim sqlcomm As New SqlClient.SqlCommand(strSQL, AppGetDB)
        sqlcomm.CommandType = CommandType.Text
        Dim dr As SqlClient.SqlDataReader = sqlcomm.ExecuteReader
        sqlcomm.Dispose()

        While dr.Read
            UserName = NullToPrazno(dr("UserName"))
        End While
        dr.Close()

        Return UserName
    End Function

    ''' <summary>
    ''' Same pattern as CheckKoef, reading KOEFPOREZ and defaulting to 0.
    ''' </summary>
    Friend Function CheckKoefPorez(ByVal UserID As Integer) As Double
        Dim KoeficijentPorezPIO As Double = 0
        Dim strSQL As String = "SELECT KOEFPOREZ FROM dbo.tblUsers WHERE UserID=" & UserID
        Dim sqlcomm As New SqlClient.SqlCommand(strSQL, AppGetDB)
        sqlcomm.CommandType = CommandType.Text
        Dim dr As SqlClient.SqlDataReader = sqlcomm.ExecuteReader
        sqlcomm.Dispose()

        While dr.Read
            KoeficijentPorezPIO = NullToNula(dr("KOEFPOREZ"))
        End While
        dr.Close()

        Return KoeficijentPorezPIO
    End Function

    Private Sub txtOVI_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOstSati.Leave, txtOstIznos.Leave, txtVanStopa.Leave, txtVanSati.Leave, txtRedSati.Leave, txtOB3Iznos.Leave, txtOB2Iznos.Leave, txtOB1Iznos.Leave, txtDOD2Iznos.Leave, txtDOD1Iznos.Leave, txtBolStopa.Leave, txtBolSati.Leave
        ' Recalculates after every hooked hours, rate or amount box loses focus, so the totals
        ' follow each edit.
        Preracun()
    End Sub

    ''' <summary>
    ''' Returns True when at least one tblNewPlaZag_RS row already has the ID values selected in
    ''' cboGodina, cboMjesec and cboDio, and False otherwise.
    ''' </summary>
    Private Function ImeObracun() As Boolean
        ImeObracun = False
        Dim strSQL As String
        Dim dr As SqlClient.SqlDataReader

        ' SelectedItem is read late-bound through its ID member, so each combo needs a selection
        ' whose item exposes ID. An empty selection makes these lines throw.
        Dim Godina As Integer = cboGodina.SelectedItem.ID
        Dim Mjesec As Integer = cboMjesec.SelectedItem.ID
        Dim Dio As Integer = cboDio.SelectedItem.ID

        strSQL = "SELECT GODINA, MJESEC, DIO "
        strSQL = strSQL & "FROM dbo.tblNewPlaZag_RS "
        strSQL = strSQL & "WHERE GODINA=" & Godina & " AND MJESEC=" & Mjesec & " AND DIO=" & Dio
        Dim sqlcomm As New SqlClient.SqlCommand(strSQL, AppGetDB)
        sqlcomm.CommandType = CommandType.Text
        dr = sqlcomm.ExecuteReader
        sqlcomm.Dispose()

        While dr.Read
            ' Only the existence of a row matters, so the loop just sets the flag.
            ImeObracun = True
        End While
        dr.Close()

    End Function

#Region "Print"
    Private Sub Print()
        Try
            ' Any open OptionsForm is closed first, and errors from closing are ignored.
            OptionsForm.Close()
        Catch ex As Exception
        End Try

        OptionsForm.Owner = Me
        ' The form is told its caller through SetPosiljalac with "PlaceNove" and 0 before it is
        ' shown, owned by this form.
        OptionsForm.SetPosiljalac("PlaceNove", 0)
        OptionsForm.Show()
        OptionsForm.BringToFront()

    End Sub
#End Region

End Class
