' Sets up the FBiH form's captions from resource numbers, limits editing by the user's PL value,
' and fills its lists and combo boxes from the database and fixed ranges. PopulateLB loads the
' header rows newest first and selects the top one. PopulateLV then needs a header selected in LB,
' whose Text it uses as the PLZID filter for the per-employee rows. The four command buttons
' change meaning with panel state: while pnlZag is enabled or pnlSta is visible, the new buttons
' save and the modify buttons cancel. ClearSta resets every per-employee entry field to zero or
' empty text.
Imports System.Data
Imports System.Data.SqlClient
Imports System.math
Imports DevExpress.XtraReports.UI

Partial Public Class NewPlaceFBIH
    Inherits System.Windows.Forms.Form

#Region "Resursi"

    ''' <summary>
    ''' Captions come from LoadRes by number, with 0 as the second argument for the buttons and -1
    ''' for everything else; the ID and month column headers and part of lblBruto are fixed text
    ''' instead.
    ''' </summary>
    Private Sub Resursi()
        Me.Text = LoadRes(766, -1) & " (FBiH)"
        ' Pressing Esc now clicks cmdExit, so it takes the same Sviraj call and Close as the
        ' button.
        Me.CancelButton = cmdExit
        cmdNewZag.Text = LoadRes(41, 0)
        cmdModifyZag.Text = LoadRes(42, 0)
        cmdNewSta.Text = LoadRes(218, 0)
        cmdModifySta.Text = LoadRes(42, 0)
        cmdPrint.Text = LoadRes(44, 0)
        cmdExit.Text = LoadRes(22, 0)

        ColumnHeader1.Text = "ID"
        ColumnHeader2.Text = LoadRes(177, -1)
        ColumnHeader3.Text = "Mjesec"
        ColumnHeader4.Text = LoadRes(409, -1)
        ColumnHeader5.Text = LoadRes(410, -1)
        ColumnHeader11.Text = LoadRes(516, -1)

        ColumnHeader6.Text = "ID"
        ColumnHeader7.Text = LoadRes(50, -1)
        ColumnHeader8.Text = LoadRes(377, -1)
        ColumnHeader9.Text = LoadRes(411, -1)
        ColumnHeader10.Text = LoadRes(412, -1)

        lblGodina.Text = LoadRes(177, -1) & ":"
        lblMjesec.Text = LoadRes(409, -1) & ":"
        lblDio.Text = LoadRes(410, -1) & ":"
        lblFondSati.Text = LoadRes(413, -1) & ":"
        lblOsnovica.Text = LoadRes(414, -1) & ":"
        lblZdr.Text = LoadRes(415, -1) & ":"
        lblPIO.Text = LoadRes(416, -1) & ":"
        lblNez.Text = LoadRes(417, -1) & ":"
        lblPorez.Text = LoadRes(418, -1) & ":"
        lblPorezN.Text = LoadRes(419, -1) & ":"
        lblPorezV.Text = LoadRes(627, -1) & ":"
        lblTeretZaposleni.Text = LoadRes(420, -1)
        lblTeretFirma.Text = LoadRes(421, -1)
        lblLicniOdbitak.Text = LoadRes(767, -1)
        lblTitleSati.Text = LoadRes(377, -1)
        lblTitleStopa.Text = LoadRes(199, -1)
        lblTitleIznos.Text = LoadRes(295, -1)
        lblRed.Text = LoadRes(422, -1) & ":"
        lblVan.Text = LoadRes(423, -1) & ":"
        lblBol.Text = LoadRes(424, -1) & ":"
        ' Some labels join two or three resource strings with "/" because one field pair on the
        ' form shows several values.
        lblUkupno.Text = LoadRes(411, -1) & "/" & LoadRes(425, -1) & " II:"
        lblPIOSta.Text = LoadRes(416, -1) & ":"
        lblZdrSta.Text = LoadRes(415, -1) & ":"
        lblNezSta.Text = LoadRes(417, -1) & ":"
        lblPorezSta.Text = LoadRes(418, -1) & "/" & LoadRes(419, -1) & "/" & LoadRes(627, -1) & ":"
        lblBruto.Text = "Minuli" & "/" & LoadRes(377, -1) & "/" & LoadRes(425, -1) & ":"
        lblObNaziv.Text = LoadRes(426, -1)
        lblObRata.Text = LoadRes(427, -1)
        lblObBanka.Text = LoadRes(251, -1)
        lblObRacun.Text = LoadRes(253, -1)
        lblObPNB.Text = LoadRes(428, -1)
        lblDodNaziv.Text = LoadRes(429, -1)
        lblDodIznos.Text = LoadRes(295, -1)
        lblMasa.Text = LoadRes(430, -1) & ":"
        lblCash.Text = LoadRes(412, -1) & ":"

    End Sub

#End Region

#Region "Function and Sub"

    ''' <summary>
    ''' A PL value of 1 sets MyReadOnly and hides all four editing buttons; any other value leaves
    ''' the form's editing state as it was.
    ''' </summary>
    Private Sub UserRights()
        If CurrentUser.PL = 1 Then
            MyReadOnly = True
            cmdNewZag.Visible = False
            cmdModifyZag.Visible = False
            cmdNewSta.Visible = False
            cmdModifySta.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Reloads every header row sorted by year, then month, then part, all descending, so index 0
    ''' is always the latest; cmdModifyZag relies on this when it treats any index above 0 as an
    ''' older calculation.
    ''' </summary>
    Private Sub PopulateLB()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Dim myCommand As SqlClient.SqlCommand
        Dim myReader As SqlClient.SqlDataReader
        Dim myLSTitem As ListViewItem
        Dim mySQLQuery As String = ""

        mySQLQuery = "SELECT PLZID, GODINA, MJESEC, DIO, DATUM_ISPLATE "
        mySQLQuery = mySQLQuery & "FROM dbo.tblNewPlaZag_FBIH "
        mySQLQuery = mySQLQuery & "ORDER BY GODINA DESC, MJESEC DESC, DIO DESC "

        myCommand = New SqlClient.SqlCommand(mySQLQuery, AppGetDB)
        myCommand.CommandType = CommandType.Text
        myReader = myCommand.ExecuteReader()
        myCommand.Dispose()

        LB.Items.Clear()

        Do While myReader.Read

            myLSTitem = New ListViewItem
            ' The PLZID goes into the item's Text because PopulateLV and cmdNewSta read it back
            ' from there as the header key.
            myLSTitem.Text = myReader.Item("PLZID")
            myLSTitem.SubItems.Add(NullToNula(myReader.Item("Godina")))
            myLSTitem.SubItems.Add(NullToNula(myReader.Item("Mjesec")))
            ' The month appears twice, once as the raw number and once passed through Mjesec.
            myLSTitem.SubItems.Add(Mjesec(NullToNula(myReader.Item("Mjesec"))))
            myLSTitem.SubItems.Add(NullToNula(myReader.Item("Dio")))
            myLSTitem.SubItems.Add(NullToPrazno(myReader.Item("DATUM_ISPLATE")))
            LB.Items.Add(myLSTitem)

        Loop

        myReader.Close()

        ' Selecting the first row leaves a header in place for PopulateLV, Print and the edit
        ' buttons; with no rows, nothing is selected.
        If LB.Items.Count > 0 Then LB.Items.Item(0).Selected = True

        System.Windows.Forms.Cursor.Current = Cursors.Default


    End Sub

    ''' <summary>
    ''' Lists the rows that belong to the header selected in LB, sorted by user name; with no
    ''' selection it only empties LV and returns.
    ''' </summary>
    Friend Sub PopulateLV()

        If LB.SelectedItems.Count = 0 Then
            LV.Items.Clear()
            Exit Sub '** bail out
        End If

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Dim myCommand As SqlClient.SqlCommand
        Dim myReader As SqlClient.SqlDataReader
        Dim myLSTitem As ListViewItem
        Dim mySQLQuery As String = ""

        mySQLQuery = "SELECT dbo.tblNewPlaSta_FBIH.PLSID, dbo.tblUsers.UserName, dbo.tblNewPlaSta_FBIH.SATI, dbo.tblNewPlaSta_FBIH.NETO, dbo.tblNewPlaSta_FBIH.CASH,  "
        mySQLQuery = mySQLQuery & " dbo.tblNewPlaSta_FBIH.BRUTO "
        mySQLQuery = mySQLQuery & "FROM dbo.tblNewPlaSta_FBIH INNER JOIN "
        ' Because of the inner join, a row whose ZaposleniID has no matching tblUsers entry is not
        ' listed.
        mySQLQuery = mySQLQuery & " dbo.tblUsers ON dbo.tblNewPlaSta_FBIH.ZaposleniID = dbo.tblUsers.UserID "
        mySQLQuery = mySQLQuery & "WHERE     (dbo.tblNewPlaSta_FBIH.PLZID = @PLZID) "
        mySQLQuery = mySQLQuery & "ORDER BY dbo.tblUsers.UserName "

        myCommand = New SqlClient.SqlCommand(mySQLQuery, AppGetDB)
        myCommand.CommandType = CommandType.Text

        Dim prmPLZID As SqlParameter = New SqlParameter("@PLZID", SqlDbType.Int)
        ' The selected item's Text holds the PLZID as a string, such as "17", and is sent as an
        ' Int parameter.
        prmPLZID.Value = Me.LB.SelectedItems(0).Text
        myCommand.Parameters.Add(prmPLZID)

        myReader = myCommand.ExecuteReader()
        myCommand.Dispose()

        LV.Items.Clear()

        Do While myReader.Read

            myLSTitem = New ListViewItem
            myLSTitem.Text = myReader.Item("PLSID")
            myLSTitem.SubItems.Add(NullToPrazno(myReader.Item("UserName")))
            ' Hours are shown with no decimals and the amounts with two.
            myLSTitem.SubItems.Add(FormatNumber(NullToNula(myReader.Item("Sati")), 0))
            myLSTitem.SubItems.Add(FormatNumber(NullToNula(myReader.Item("Neto")), 2))
            myLSTitem.SubItems.Add(FormatNumber(NullToNula(myReader.Item("Cash")), 2))
            LV.Items.Add(myLSTitem)

        Loop

        myReader.Close()

        If LV.Items.Count > 0 Then LV.Items.Item(0).Selected = True

        System.Windows.Forms.Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Offers the years 2003 to 2025 and preselects the current year when it falls in that range.
    ''' </summary>
    Private Sub PopulateCBOGodine()

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Dim cboItem As clsComboHolder
        Dim inti As Integer

        cboGodina.Items.Clear()

        For inti = 2003 To 2025
            cboItem = New CalnoVex.clsComboHolder
            cboItem.ID = inti
            cboItem.Naziv = inti
            cboGodina.Items.Add(cboItem)
        Next

        Dim elem As Integer
        elem = Now.Year
        ' Any year outside the range selects 2025. For example, both 2030 and 2001 fail the test
        ' and become 2025.
        If Not (elem >= 2003 And elem <= 2025) Then elem = 2025

        For inti = 0 To cboGodina.Items.Count - 1
            If cboGodina.Items.Item(inti).id <> "%" Then
                If cboGodina.Items.Item(inti).id = elem Then
                    cboGodina.SelectedIndex = inti
                    Exit For
                End If
            End If
        Next

        System.Windows.Forms.Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' IDs run from 1 to 12, the shown names come from Mjesec, and month 1 is preselected.
    ''' </summary>
    Private Sub PopulateCBOMjesec()

        Dim cboItem As clsComboHolder
        Dim inti As Integer

        cboMjesec.Items.Clear()

        For inti = 1 To 12
            cboItem = New CalnoVex.clsComboHolder
            cboItem.ID = inti
            cboItem.Naziv = Mjesec(inti)
            cboMjesec.Items.Add(cboItem)
        Next

        cboMjesec.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Parts 1 to 9 are offered, and part 1 is preselected.
    ''' </summary>
    Private Sub PopulateCBODio()

        Dim cboItem As clsComboHolder
        Dim inti As Integer
        cboDio.Items.Clear()
        For inti = 1 To 9
            cboItem = New CalnoVex.clsComboHolder
            cboItem.ID = inti
            cboItem.Naziv = inti
            cboDio.Items.Add(cboItem)
        Next
        cboDio.SelectedIndex = 0

    End Sub

#End Region

#Region "Controls Events"

    ''' <summary>
    ''' A click does nothing while the header panel is already enabled. Otherwise lblCodeZag is set
    ''' to "-1" before the panel is unlocked and then cleared.
    ''' </summary>
    Private Sub cmdNewZag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewZag.Click

        If Not pnlZag.Enabled Then
            lblCodeZag.Text = "-1"
            Call LockZag(True, True)
            Call ClearZag()
            Call cboGodina.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Any header other than the newest (index above 0) needs confirmation first. A Yes sets
    ''' StariObracuni, so later clicks skip the question. A No returns without unlocking and leaves
    ''' the flag as it was.
    ''' </summary>
    Private Sub cmdModifyZag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModifyZag.Click

        If pnlZag.Enabled = True Then Exit Sub 'ako je zaglavlje vec pokrenuto na modifikaciju, izlazi
        If LB.SelectedItems.Count = 0 Then Exit Sub

        If LB.SelectedItems.Item(0).Index > 0 Then
            If Not StariObracuni Then
                If MsgBox(LoadRes(818, -1), MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Exit Sub
                Else
                    StariObracuni = True 'Ovo znaci da smo za ovaj obracun ODGOVORILI sa YES i sada vise necemo traziti potvrdu
                End If
            End If
        End If
        Call LockZag(True, False)
        txtFondSati.Focus()

    End Sub

    ''' <summary>
    ''' The button has three roles. While the header panel is enabled it saves the header. While
    ''' pnlSta is visible it saves the employee row under the selected header's PLZID. Otherwise it
    ''' opens PlaceFBIHServisi in "Novi" mode.
    ''' </summary>
    Private Sub cmdNewSta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewSta.Click

        If pnlZag.Enabled Then
            SaveZag()
            Exit Sub
        End If

        If pnlSta.Visible Then
            SaveSta(CInt(LB.SelectedItems.Item(0).Text), True)
            Exit Sub
        End If

        If LB.SelectedItems.Count = 0 Then Exit Sub

        ' Any exception from Close is discarded, so the form is shown whether or not it was
        ' already open.
        Try
            PlaceFBIHServisi.Close()
        Catch ex As Exception

        End Try

        ' Setting Owner keeps PlaceFBIHServisi above this form and ties its minimizing to it.
        PlaceFBIHServisi.Owner = Me
        PlaceFBIHServisi.SetPosiljalac("Novi")
        PlaceFBIHServisi.Show()
        PlaceFBIHServisi.BringToFront()

    End Sub

    ''' <summary>
    ''' This button mirrors cmdNewSta. It cancels a header edit (with the "OTKAZ" Sviraj call), or
    ''' cancels a row edit through LockSta. Otherwise it passes the selected LV item's PLSID to
    ''' ModifySta.
    ''' </summary>
    Private Sub cmdModifySta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModifySta.Click

        If pnlZag.Enabled Then
            LockZag(False, False)
            Call Sviraj("OTKAZ")
            Exit Sub
        End If
        If pnlSta.Visible Then
            LockSta(False)
            Exit Sub
        End If

        If LV.SelectedItems.Count = 0 Then Exit Sub
        Call ModifySta(LV.SelectedItems(0).Text)

    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Call Sviraj("IZLAZ")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Printing needs a selected header; without one the click is ignored.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        If LB.SelectedItems.Count = 0 Then Exit Sub
        Call Print()

    End Sub

#End Region

    ''' <summary>
    ''' Numeric fields get a culture-formatted zero: 0 decimals for hours and 2 for amounts. The
    ''' regular-hours rate gets 100, while the overtime and sick-leave rates get 0.
    ''' </summary>
    Friend Sub ClearSta()
        txtRedSati.Text = FormatNumber(0, 0)
        txtRedStopa.Text = FormatNumber(100, 2)
        txtRedIznos.Text = FormatNumber(0, 2)
        txtVanSati.Text = FormatNumber(0, 0)
        txtVanStopa.Text = FormatNumber(0, 2)
        txtVanIznos.Text = FormatNumber(0, 2)
        txtBolSati.Text = FormatNumber(0, 0)
        txtBolStopa.Text = FormatNumber(0, 2)
        txtBolIznos.Text = FormatNumber(0, 2)

        txtOstNaziv.Text = ""
        txtOstSati.Text = FormatNumber(0, 0)
        ' Unlike the other rates, txtOstStopa is left empty rather than zero.
        txtOstStopa.Text = ""
        txtOstIznos.Text = FormatNumber(0, 2)
        txtSATI.Text = FormatNumber(0, 0)
        txtNETO.Text = FormatNumber(0, 2)
        txtPIORSta.Text = FormatNumber(0, 2)
        txtPIOFSta.Text = FormatNumber(0, 2)
        txtZDRRSta.Text = FormatNumber(0, 2)
        txtZDRFSta.Text = FormatNumber(0, 2)
        txtNEZRSta.Text = FormatNumber(0, 2)
        txtNEZFSta.Text = FormatNumber(0, 2)
        txtPorezSta.Text = FormatNumber(0, 2)
        txtPorezNSta.Text = FormatNumber(0, 2)
        txtPorezVSta.Text = FormatNumber(0, 2)
        txtBruto.Text = FormatNumber(0, 2)
        txtBrutoII.Text = FormatNumber(0, 2)

        ' The three OB blocks and the two DOD blocks are cleared alike: name and bank fields are
        ' blanked, and amounts are set to zero.
        txtOB1Naziv.Text = ""
        txtOB1Iznos.Text = FormatNumber(0, 2)
        txtOB1Banka.Text = ""
        txtOB1Racun.Text = ""
        txtOB1PNB.Text = ""

        txtOB2Naziv.Text = ""
        txtOB2Iznos.Text = FormatNumber(0, 2)
        txtOB2Banka.Text = ""
        txtOB2Racun.Text = ""
        txtOB2PNB.Text = ""

        txtOB3Naziv.Text = ""
        txtOB3Iznos.Text = FormatNumber(0, 2)
        txtOB3Banka.Text = ""
        txtOB3Racun.Text = ""
        txtOB3PNB.Text = ""

        txtDOD1Naziv.Text = ""
        txtDOD1Iznos.Text = FormatNumber(0, 2)
        txtDOD2Naziv.Text = ""
        txtDOD2Iznos.Text = FormatNumber(0, 2)
        ' The total fields txtMasa, txtCash and txtMinuli are reset too, so no figure from the
        ' previous row is carried over.
        txtMasa.Text = FormatNumber(0, 2)
        txtCash.Text = FormatNumber(0, 2)
        txtMinuli.Text = FormatNumber(0, 2)
    End Sub

End Class
