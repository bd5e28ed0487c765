' Loads one salary item row from tblPlaSta_FBIH into the form's fields, deletes salary headers
' (tblPlaZag_FBIH) together with their items or deletes single items, and looks up a user's
' coefficient and name by user ID. The LB list holds headers and the LV list holds items: picking
' a header refreshes LV and loads the header, Delete on either list calls the matching delete
' routine, and Enter or double-click on an item opens it through ModifySta. Both deletes stop when
' MyReadOnly is set or when the ShowYesNo prompt leaves gYesNo at 0, then rebuild the lists they
' affect. Every query runs on the connection returned by AppGetDB.
Imports System.Data.SqlClient

Partial Public Class PlaceFBIH
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' StaID is untyped and is passed straight to the PLSID parameter. If no row matches, the text
    ''' fields keep whatever they showed before, and only the user label is reset.
    ''' </summary>
    Friend Sub LoadSta(ByVal StaID)
        Dim SQLS As String = "SELECT * FROM dbo.tblPlaSta_FBIH WHERE PLSID=@PLSID"
        Dim DBCWrite As New SqlCommand(SQLS, AppGetDB)
        DBCWrite.CommandType = CommandType.Text
        DBCWrite.Parameters.AddWithValue("@PLSID", StaID)

        ' The reader is still read after the command is disposed and is closed only after the
        ' loop, before CheckKoef and CheckUserName open their own readers.
        Dim DR As SqlDataReader = DBCWrite.ExecuteReader
        DBCWrite.Dispose()

        ' Resetting to 0 lets CInt below succeed when no row is found, so the lookups then run for
        ' user 0.
        lblUserID.Text = 0
        While DR.Read

            lblCodeSta.Text = DR.Item("PLSID")
            lblUserID.Text = DR.Item("ZaposleniID")

            ' Hour columns are shown with 0 decimals and money or rate columns with 2, and each
            ' passes through NullToNula before formatting.
            txtRedSati.Text = FormatNumber(NullToNula(DR.Item("RED_SATI")), 0)   'Sati 
            ' The regular-hours rate is not read from the row and always shows 100 with two
            ' decimals.
            txtRedStopa.Text = FormatNumber(100, 2)
            txtRedIznos.Text = FormatNumber(NullToNula(DR.Item("RED_IZNOS")), 2)     'Iznos

            txtVanSati.Text = FormatNumber(NullToNula(DR.Item("VAN_SATI")), 0)    'Sati
            txtVanStopa.Text = FormatNumber(NullToNula(DR.Item("VAN_STOPA")), 2) 'Stopa
            txtVanIznos.Text = FormatNumber(NullToNula(DR.Item("VAN_IZNOS")), 2)    'Iznos

            txtBolSati.Text = FormatNumber(NullToNula(DR.Item("BOL_SATI")), 0)  'Sati
            txtBolStopa.Text = FormatNumber(NullToNula(DR.Item("BOL_STOPA")), 2)    'Stopa
            txtBolIznos.Text = FormatNumber(NullToNula(DR.Item("BOL_IZNOS")), 2)    'Iznos

            txtOstNaziv.Text = NullToPrazno(DR.Item("OST_NAZIV"))      'Naziv      
            txtOstSati.Text = FormatNumber(NullToNula(DR.Item("OST_SATI")), 0)      'Sati
            ' The "other" line has no rate column, so its rate box is cleared.
            txtOstStopa.Text = ""
            txtOstIznos.Text = FormatNumber(NullToNula(DR.Item("OST_IZNOS")), 2)        'Iznos

            txtSATI.Text = FormatNumber(NullToNula(DR.Item("SATI")), 0)      'SATI 
            txtNETO.Text = FormatNumber(NullToNula(DR.Item("NETO")), 2)      'NETO IZNOS 

            txtPIORSta.Text = FormatNumber(NullToNula(DR.Item("PIOR_IZNOS")), 2)     'PIOR  
            txtPIOFSta.Text = FormatNumber(NullToNula(DR.Item("PIOF_IZNOS")), 2)     'PIOF
            txtZDRRSta.Text = FormatNumber(NullToNula(DR.Item("ZDRR_IZNOS")), 2)     'ZDR   
            txtZDRFSta.Text = FormatNumber(NullToNula(DR.Item("ZDRF_IZNOS")), 2)     'ZDR   
            txtNEZRSta.Text = FormatNumber(NullToNula(DR.Item("NEZR_IZNOS")), 2)     'NEZ  
            txtNEZFSta.Text = FormatNumber(NullToNula(DR.Item("NEZF_IZNOS")), 2)     'NEZ   
            txtPorezSta.Text = FormatNumber(NullToNula(DR.Item("POR_IZNOS")), 2)     'POR   
            txtPorezNSta.Text = FormatNumber(NullToNula(DR.Item("PORN_IZNOS")), 2)   'POR   

            txtPorezVSta.Text = FormatNumber(NullToNula(DR.Item("POREZV_IZNOS")), 2)   'POR   
            txtBruto.Text = FormatNumber(NullToNula(DR.Item("BRUTO")), 2)           'BRUTO   
            txtBrutoII.Text = FormatNumber(NullToNula(DR.Item("BRUTOII")), 2)       'BRUTO   


            'OBUSTAVE
            txtOB1Naziv.Text = NullToPrazno(DR.Item("OB1_NAZIV"))
            txtOB1Iznos.Text = FormatNumber(NullToNula(DR.Item("OB1_IZNOS")), 2)
            txtOB1Banka.Text = NullToPrazno(DR.Item("OB1_BANKA"))
            txtOB1Racun.Text = NullToPrazno(DR.Item("OB1_RACUN"))
            txtOB1PNB.Text = NullToPrazno(DR.Item("OB1_PNB"))

            txtOB2Naziv.Text = NullToPrazno(DR.Item("OB2_NAZIV"))
            txtOB2Iznos.Text = FormatNumber(NullToNula(DR.Item("OB2_IZNOS")), 2)
            txtOB2Banka.Text = NullToPrazno(DR.Item("OB2_BANKA"))
            txtOB2Racun.Text = NullToPrazno(DR.Item("OB2_RACUN"))
            txtOB2PNB.Text = NullToPrazno(DR.Item("OB2_PNB"))

            txtOB3Naziv.Text = NullToPrazno(DR.Item("OB3_NAZIV"))
            txtOB3Iznos.Text = FormatNumber(NullToNula(DR.Item("OB3_IZNOS")), 2)
            txtOB3Banka.Text = NullToPrazno(DR.Item("OB3_BANKA"))
            txtOB3Racun.Text = NullToPrazno(DR.Item("OB3_RACUN"))
            txtOB3PNB.Text = NullToPrazno(DR.Item("OB3_PNB"))

            'DODACI
            txtDOD1Naziv.Text = NullToPrazno(DR.Item("DOD1_NAZIV"))
            txtDOD1Iznos.Text = FormatNumber(NullToNula(DR.Item("DOD1_IZNOS")), 2)
            txtDOD2Naziv.Text = NullToPrazno(DR.Item("DOD2_NAZIV"))
            txtDOD2Iznos.Text = FormatNumber(NullToNula(DR.Item("DOD2_IZNOS")), 2)

            'UTRIPAC
            txtMasa.Text = FormatNumber(NullToNula(DR.Item("MASA")), 2)
            txtCash.Text = FormatNumber(NullToNula(DR.Item("CASH")), 2)

        End While


        DR.Close()

        ' Runs after DR is closed, using the user ID read from the row or the 0 set above.
        lblKoef.Text = CheckKoef(CInt(lblUserID.Text))
        lblIme.Text = CheckUserName(CInt(lblUserID.Text))
    End Sub

    Private Sub LB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LB.KeyDown
        ' A nonzero count counts as True, so Delete is ignored when nothing is selected.
        If LB.SelectedItems.Count Then
            If e.KeyCode = Keys.Delete Then
                DeleteZag()
            End If
        End If
    End Sub

    Private Sub LB_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB.SelectedIndexChanged
        ' The item list is rebuilt before the header is loaded.
        PopulateLV()
        LoadZag()
    End Sub

    Private Sub LV_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LV.DoubleClick
        If LV.SelectedItems.Count Then
            ModifySta(LV.SelectedItems(0).Text)
        End If
    End Sub

    Private Sub LV_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LV.KeyDown
        If LV.SelectedItems.Count Then
            If e.KeyCode = Keys.Delete Then
                DeleteSta()
            ElseIf e.KeyCode = Keys.Enter Then
                ModifySta(LV.SelectedItems(0).Text)
            End If
        End If
    End Sub

    Private Sub DeleteZag()
        If LB.SelectedItems.Count = 0 Then : Exit Sub : End If
        If MyReadOnly Then : Exit Sub : End If
        Dim SQL As String

        Dim StoMeseca As String = ""
        ' Confirmation and log text come from subitems 1, 3 and 4; values X, Y and Z give "X - Y
        ' (Z)".
        StoMeseca = LB.SelectedItems(0).SubItems(1).Text & " - " & LB.SelectedItems(0).SubItems(3).Text & " (" & LB.SelectedItems(0).SubItems(4).Text & ")"

        ShowYesNo(LoadRes(58), StoMeseca, LoadRes(17))
        ' A gYesNo of 0 from the prompt cancels, and nothing is deleted.
        If gYesNo = 0 Then
            Exit Sub
        End If
        'Delete Zag
        SQL = "DELETE FROM dbo.tblPlaZag_FBIH WHERE PLZID=@PLZID"
        Dim DBCWrite As New SqlCommand(SQL, AppGetDB)
        DBCWrite.CommandType = CommandType.Text
        ' The header key is the text of the selected row's first column.
        DBCWrite.Parameters.AddWithValue("@PLZID", LB.SelectedItems(0).Text)

        DBCWrite.ExecuteNonQuery()
        DBCWrite.Dispose()

        'Delete Sta
        SQL = "DELETE FROM dbo.tblPlaSta_FBIH WHERE PLZID=@PLZID"
        Dim DBCWrite1 As New SqlCommand(SQL, AppGetDB)
        DBCWrite1.CommandType = CommandType.Text
        DBCWrite1.Parameters.AddWithValue("@PLZID", LB.SelectedItems(0).Text)

        DBCWrite1.ExecuteNonQuery()
        DBCWrite1.Dispose()

        Log("Delete Salary:" & StoMeseca)

        ' Both lists are rebuilt so neither still shows the removed header or its items.
        PopulateLB()
        PopulateLV()

    End Sub

    ''' <summary>
    ''' Removes one item by its PLSID; the header list is not refreshed.
    ''' </summary>
    Private Sub DeleteSta()
        If LV.SelectedItems.Count = 0 Then : Exit Sub : End If
        If MyReadOnly Then : Exit Sub : End If
        Dim SQL As String

        ShowYesNo(LoadRes(58), LV.SelectedItems(0).SubItems(1).Text, LoadRes(17))
        If gYesNo = 0 Then
            Exit Sub
        End If
        'Delete Sta
        SQL = "DELETE FROM dbo.tblPlaSta_FBIH WHERE PLSID=@PLSID"
        Dim DBCWrite1 As New SqlCommand(SQL, AppGetDB)
        DBCWrite1.CommandType = CommandType.Text
        DBCWrite1.Parameters.AddWithValue("@PLSID", LV.SelectedItems(0).Text)

        DBCWrite1.ExecuteNonQuery()
        DBCWrite1.Dispose()

        ' The log text is read from the selection before PopulateLV rebuilds the list.
        Log("Delete Salary Item:" & LV.SelectedItems(0).SubItems(1).Text)

        PopulateLV()

    End Sub

    ''' <summary>
    ''' Returns 0.0 when no user row matches; if several rows matched, the last one read would win.
    ''' The integer ID is written into the SQL text instead of being passed as a parameter.
    ''' </summary>
    Friend Function CheckKoef(ByVal UserID As Integer) As Double
        Dim KoefReturn As Double = 0.0
        Dim SQLQuery As String = "SELECT KOEF FROM dbo.tblUsers WHERE UserID=" & UserID

        Dim DBCWrite As New SqlCommand(SQLQuery, AppGetDB)
        DBCWrite.CommandType = CommandType.Text
        Dim DR As SqlDataReader = DBCWrite.ExecuteReader
        DBCWrite.Dispose()

        While DR.Read
            KoefReturn = NullToNula(DR.Item("KOEF"))
        End While

        DR.Close()
        CheckKoef = KoefReturn

    End Function

    ''' <summary>
    ''' Returns an empty string when no user row matches, built the same way as CheckKoef.
    ''' </summary>
    Private Function CheckUserName(ByVal UserID As Integer) As String
        Dim UserNameReturn As String = ""
        Dim SQLQuery As String = "SELECT UserName FROM dbo.tblUsers WHERE UserID=" & UserID

        Dim DBCWrite As New SqlCommand(SQLQuery, AppGetDB)
        DBCWrite.CommandType = CommandType.Text
        Dim DR As SqlDataReader = DBCWrite.ExecuteReader
        DBCWrite.Dispose()

        While DR.Read
            UserNameReturn = NullToPrazno(DR.Item("UserName"))
        End While

        DR.Close()
        CheckUserName = UserNameReturn
    End Function

    ''' <summary>
    ''' Leaving any of these amount, hour or rate boxes calls Preracun so derived totals follow each
    ''' edit.
    ''' </summary>
    Private Sub txtOVI_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOB1Iznos.Leave, txtOB2Iznos.Leave, txtOB3Iznos.Leave, txtDOD1Iznos.Leave, txtDOD2Iznos.Leave, txtRedSati.Leave, txtBolSati.Leave, txtBolStopa.Leave, txtVanSati.Leave, txtVanStopa.Leave, txtOstSati.Leave, txtOstIznos.Leave
        Preracun()
    End Sub

    ''' <summary>
    ''' Returns True when a header already exists for the selected year, month and part, and False
    ''' otherwise.
    ''' </summary>
    Private Function ImeObracun() As Boolean
        ImeObracun = False
        Dim DBCRead As SqlCommand
        Dim DR As SqlDataReader

        ' SelectedItem is an Object, so ID is resolved late-bound on each combo item.
        Dim GodinaId As Integer = cboGodina.SelectedItem.ID
        Dim MjesecID As Integer = cboMjesec.SelectedItem.ID
        Dim DioID As Integer = cboDio.SelectedItem.ID

        Dim SQLS As String
        SQLS = "SELECT GODINA, MJESEC, DIO "
        SQLS = SQLS & "FROM dbo.tblPlaZag_FBIH "
        SQLS = SQLS & "WHERE GODINA=" & GodinaId & " AND MJESEC=" & MjesecID & " AND DIO=" & DioID

        DBCRead = New SqlCommand(SQLS, AppGetDB)
        DBCRead.CommandType = CommandType.Text

        DR = DBCRead.ExecuteReader
        DBCRead.Dispose()

        ' Only the existence of a row matters; the selected columns are never read.
        While DR.Read
            ImeObracun = True
        End While
        DR.Close()

    End Function
End Class
