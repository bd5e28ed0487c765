' Shows a salary item in the form's boxes, handles keyboard and mouse events on the header list LB
' and the item list LV, and looks up a user's coefficient and name by UserID. Selecting a header
' reloads LV and the header. Double-click or Return on an item opens it in ModifySta, and Delete
' removes the selected header or item. Both delete paths do nothing when nothing is selected or
' MyReadOnly is set. They also need ShowYesNo to leave gYesNo nonzero, and every query runs on the
' connection returned by AppGetDB.
Partial Public Class PlaceRS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the tblPlaSta_FBIH row whose PLSID matches StaID and copies each column into its box.
    ''' Sati and hour columns get 0 decimals and amounts get 2. If several rows matched, the last
    ''' one read would stay on screen. If none match, the boxes keep their old values.
    ''' </summary>
    Friend Sub LoadSta(ByVal StaID As Object)
        Dim SQL As String = ""
        SQL = "SELECT * FROM dbo.tblPlaSta_FBIH WHERE PLSID=@PLSID"
        Dim myCMD As New SqlClient.SqlCommand(SQL, AppGetDB) With {.CommandType = CommandType.Text}
        myCMD.Parameters.AddWithValue("@PLSID", StaID)
        Dim myReader As SqlClient.SqlDataReader = myCMD.ExecuteReader
        myCMD.Dispose()
        ' Resets the user ID before reading so the lookups below still get a numeric value when no
        ' row is found; with no row they look up UserID 0.
        lblUserID.Text = 0
        While myReader.Read
            lblCodeSta.Text = myReader("PLSID")
            lblUserID.Text = myReader("ZaposleniID")
            txtRedSati.Text = FormatNumber(NullToNula(myReader("RED_SATI")), 0)
            ' The regular rate is always shown as 100.00, whatever the row holds, and the
            ' other-pay rate is always blank; neither is read from the table.
            txtRedStopa.Text = FormatNumber(100, 2)
            txtRedIznos.Text = FormatNumber(NullToNula(myReader("RED_IZNOS")), 2)
            txtVanSati.Text = FormatNumber(NullToNula(myReader("VAN_SATI")), 0)
            txtVanStopa.Text = FormatNumber(NullToNula(myReader("VAN_STOPA")), 2)
            txtVanIznos.Text = FormatNumber(NullToNula(myReader("VAN_IZNOS")), 2)
            txtBolSati.Text = FormatNumber(NullToNula(myReader("BOL_SATI")), 0)
            txtBolStopa.Text = FormatNumber(NullToNula(myReader("BOL_STOPA")), 2)
            txtBolIznos.Text = FormatNumber(NullToNula(myReader("BOL_IZNOS")), 2)
            txtOstNaziv.Text = NullToPrazno(myReader("OST_NAZIV"))
            txtOstSati.Text = FormatNumber(NullToNula(myReader("OST_SATI")), 0)
            txtOstStopa.Text = ""
            txtOstIznos.Text = FormatNumber(NullToNula(myReader("OST_IZNOS")), 2)
            txtSATI.Text = FormatNumber(NullToNula(myReader("SATI")), 0)
            txtBruto.Text = FormatNumber(NullToNula(myReader("BRUTO")), 2)
            txtPIORSta.Text = FormatNumber(NullToNula(myReader("PIOR_IZNOS")), 2)
            txtZDRRSta.Text = FormatNumber(NullToNula(myReader("ZDRR_IZNOS")), 2)
            txtNEZRSta.Text = FormatNumber(NullToNula(myReader("NEZR_IZNOS")), 2)
            txtPorezSta.Text = FormatNumber(NullToNula(myReader("POR_IZNOS")), 2)
            txtPorezNSta.Text = FormatNumber(NullToNula(myReader("PORN_IZNOS")), 2)
            txtPorezVSta.Text = FormatNumber(NullToNula(myReader("POREZV_IZNOS")), 2)
            txtNeto.Text = FormatNumber(NullToNula(myReader("NETO")), 2)
            txtOB1Naziv.Text = NullToPrazno(myReader("OB1_NAZIV"))
            txtOB1Iznos.Text = FormatNumber(NullToNula(myReader("OB1_IZNOS")), 2)
            txtOB1Banka.Text = NullToPrazno(myReader("OB1_BANKA"))
            txtOB1Racun.Text = NullToPrazno(myReader("OB1_RACUN"))
            txtOB1PNB.Text = NullToPrazno(myReader("OB1_PNB"))
            txtOB2Naziv.Text = NullToPrazno(myReader("OB2_NAZIV"))
            txtOB2Iznos.Text = FormatNumber(NullToNula(myReader("OB2_IZNOS")), 2)
            txtOB2Banka.Text = NullToPrazno(myReader("OB2_BANKA"))
            txtOB2Racun.Text = NullToPrazno(myReader("OB2_RACUN"))
            txtOB2PNB.Text = NullToPrazno(myReader("OB2_PNB"))
            txtOB3Naziv.Text = NullToPrazno(myReader("OB3_NAZIV"))
            txtOB3Iznos.Text = FormatNumber(NullToNula(myReader("OB3_IZNOS")), 2)
            txtOB3Banka.Text = NullToPrazno(myReader("OB3_BANKA"))
            txtOB3Racun.Text = NullToPrazno(myReader("OB3_RACUN"))
            txtOB3PNB.Text = NullToPrazno(myReader("OB3_PNB"))
            txtDOD1Naziv.Text = NullToPrazno(myReader("DOD1_NAZIV"))
            txtDOD1Iznos.Text = FormatNumber(NullToNula(myReader("DOD1_IZNOS")), 2)
            txtDOD2Naziv.Text = NullToPrazno(myReader("DOD2_NAZIV"))
            txtDOD2Iznos.Text = FormatNumber(NullToNula(myReader("DOD2_IZNOS")), 2)
            txtMasa.Text = FormatNumber(NullToNula(myReader("MASA")), 2)
            txtCash.Text = FormatNumber(NullToNula(myReader("CASH")), 2)
        End While

        ' The reader is closed before CheckKoef and CheckUserName open their own readers through
        ' AppGetDB.
        myReader.Close()
        ' lblUserID.Text is converted to Integer for both lookups, so the label must hold a whole
        ' number such as "0" or "15".
        lblKoef.Text = CheckKoef(lblUserID.Text)
        lblIme.Text = CheckUserName(lblUserID.Text)
    End Sub

    Private Sub LB_KeyDown(sender As Object, e As KeyEventArgs) Handles LB.KeyDown
        If LB.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Delete Then DeleteZag()
    End Sub

    ''' <summary>
    ''' Clears and refills the item list for the new header before LoadZag shows the header's own
    ''' fields.
    ''' </summary>
    Private Sub LB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LB.SelectedIndexChanged
        PopulateLV()
        LoadZag()
    End Sub

    Private Sub LV_DoubleClick(sender As Object, e As EventArgs) Handles LV.DoubleClick
        If LV.SelectedItems.Count = 0 Then Exit Sub
        ModifySta(LV.SelectedItems(0).Text)
    End Sub

    ''' <summary>
    ''' The first column of an LV row is its PLSID, which both ModifySta and DeleteSta take as the
    ''' item key.
    ''' </summary>
    Private Sub LV_KeyDown(sender As Object, e As KeyEventArgs) Handles LV.KeyDown
        If LV.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode = Keys.Delete Then
            DeleteSta()
        ElseIf e.KeyCode = Keys.[Return] Then
            ModifySta(LV.SelectedItems(0).Text)
        End If
    End Sub

    Private Sub DeleteZag()
        If LB.SelectedItems.Count = 0 Then Exit Sub
        If MyReadOnly Then Exit Sub
        Dim SQL As String
        Dim Mess As String = ""
        ' Builds the confirmation text from columns 1, 3 and 4 of the selected header; values "A",
        ' "B", "C" give "A - B (C)", which is also written to the log.
        Mess = LB.SelectedItems(0).SubItems(1).Text & " - " & LB.SelectedItems(0).SubItems(3).Text & " (" & LB.SelectedItems(0).SubItems(4).Text & ")"
        ShowYesNo(JeziciStuff.LoadRes(58, -1), Mess, JeziciStuff.LoadRes(17, -1)) 'Brisanje zaglavlja|Dali sigurno zelite izbrisati:|Da|Ne
        ' gYesNo is set by ShowYesNo; any nonzero value counts as confirmation.
        If gYesNo <> 0 Then
            ' The header is removed by its PLZID from the first LB column, then every item row
            ' carrying the same PLZID is removed, so no items are left under a deleted header.
            SQL = "DELETE FROM dbo.tblPlaZag_FBIH WHERE PLZID=@PLZID"
            Dim myCmd1 As New SqlClient.SqlCommand(SQL, AppGetDB()) With {.CommandType = CommandType.Text}
            myCmd1.Parameters.AddWithValue("@PLZID", LB.SelectedItems(0).Text)
            myCmd1.ExecuteNonQuery()
            myCmd1.Dispose()
            SQL = "DELETE FROM dbo.tblPlaSta_FBIH WHERE PLZID=@PLZID"
            Dim myCmd2 As New SqlClient.SqlCommand(SQL, AppGetDB()) With {.CommandType = CommandType.Text}
            myCmd2.Parameters.AddWithValue("@PLZID", LB.SelectedItems(0).Text)
            myCmd2.ExecuteNonQuery()
            myCmd2.Dispose()
            Log("Delete Salary:" & Mess)
            ' The header list is refilled first so PopulateLV works from the new LB state.
            PopulateLB()
            PopulateLV()
        End If
    End Sub

    Private Sub DeleteSta()
        If LV.SelectedItems.Count = 0 Then Exit Sub 'OVO MORA ZBOG IZBORA LISTVIEW MAJIM SA SCROLL BARA A ONDA SE DESELECT
        If MyReadOnly Then Exit Sub
        ' The confirmation shows only the item's second column, which is also the text logged
        ' after deletion.
        ShowYesNo(JeziciStuff.LoadRes(58, -1), LV.SelectedItems(0).SubItems(1).Text, JeziciStuff.LoadRes(17, -1)) 'Brisanje stavke|Dali sigurno zelite izbrisati|Da|Ne
        If gYesNo <> 0 Then
            Dim SQL As String
            SQL = "DELETE FROM dbo.tblPlaSta_FBIH WHERE PLSID=@PLSID"
            Dim myCmd As New SqlClient.SqlCommand(SQL, AppGetDB()) With {.CommandType = CommandType.Text}
            myCmd.Parameters.AddWithValue("@PLSID", LV.SelectedItems(0).Text)
            myCmd.ExecuteNonQuery()
            myCmd.Dispose()
            Log("Delete Salary Item:" & LV.SelectedItems(0).SubItems(1).Text)
            ' Only LV is refreshed, because the header in LB still exists.
            PopulateLV()
        End If
    End Sub

    ''' <summary>
    ''' Returns the KOEF of the given user, or 0 when no tblUsers row matches; a null KOEF goes
    ''' through NullToNula.
    ''' </summary>
    Friend Function CheckKoef(ByVal UserID As Integer) As Double
        Dim SQL As String
        CheckKoef = 0
        SQL = "SELECT KOEF FROM dbo.tblUsers WHERE UserID=@UserID"
        Dim myCmd As New SqlClient.SqlCommand(SQL, AppGetDB()) With {.CommandType = CommandType.Text}
        myCmd.Parameters.AddWithValue("@UserID", UserID)
        Dim myReader As SqlClient.SqlDataReader = myCmd.ExecuteReader
        myCmd.Dispose()
        While myReader.Read
            CheckKoef = NullToNula(myReader("KOEF"))
        End While
        myReader.Close()
    End Function

    ''' <summary>
    ''' Returns the UserName of the given user, or an empty string when no tblUsers row matches; a
    ''' null name goes through NullToPrazno.
    ''' </summary>
    Private Function CheckUserName(ByVal UserID As Integer) As String
        Dim SQL As String
        CheckUserName = ""
        SQL = "SELECT UserName FROM dbo.tblUsers WHERE UserID=@UserID"
        Dim myCmd As New SqlClient.SqlCommand(SQL, AppGetDB()) With {.CommandType = CommandType.Text}
        myCmd.Parameters.AddWithValue("@UserID", UserID)
        Dim myReader As SqlClient.SqlDataReader = myCmd.ExecuteReader
        myCmd.Dispose()
        While myReader.Read
            CheckUserName = NullToPrazno(myReader("UserName"))
        End While
        myReader.Close()
    End Function

    ''' <summary>
    ''' Pravi preracun Bruto Neto Doprinosa kad se mjenja tekst. U sustini sve sto se mjenja.
    ''' </summary>
    Private Sub txtOVI_Leave(sender As System.Object, e As System.EventArgs) Handles txtRedSati.Leave, txtBolStopa.Leave, txtBolSati.Leave, txtVanStopa.Leave, txtVanSati.Leave, txtOstIznos.Leave, txtOstSati.Leave, txtOB1Iznos.Leave, txtDOD2Iznos.Leave, txtDOD1Iznos.Leave, txtOB3Iznos.Leave, txtOB2Iznos.Leave
        ' Runs on leaving any of the twelve listed boxes; boxes not in the Handles list, such as
        ' txtRedStopa, txtRedIznos or the computed totals, do not start a recalculation.
        Preracun()
    End Sub

End Class
