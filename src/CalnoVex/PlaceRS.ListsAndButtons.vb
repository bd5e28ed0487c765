' Drives a list-and-detail form: PopulateLB fills LB from the PlaceFBIH_LB stored procedure, and
' PopulateLV fills LV with the rows returned by PlaceFBIH_LV for the ID selected in LB. Two edit
' modes share one pair of buttons. LockZag enables pnlZag, and LockSta shows pnlSta. While either
' mode is active, cmdNewSta saves and cmdModifySta cancels; otherwise they add and modify. The
' click handlers test pnlZag.Enabled before pnlSta.Visible, so that order decides what each button
' does.
Partial Public Class PlaceRS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only a PL value of exactly 1 sets MyReadOnly and hides the four add and modify buttons, so
    ''' neither edit mode can be entered from them; any other value leaves the buttons as designed.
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

    Private Sub PopulateLB()
        Dim sCom As New SqlClient.SqlCommand("PlaceFBIH_LB", AppGetDB())
        Dim drSCDR As SqlClient.SqlDataReader
        Dim lviX As ListViewItem

        sCom.CommandType = CommandType.StoredProcedure
        drSCDR = sCom.ExecuteReader
        sCom.Dispose()

        ' LB is cleared first so that repeated calls do not duplicate rows. Each row keeps PLZID
        ' as its item text, which PopulateLV later sends back as @PLZID.
        LB.Items.Clear()
        While Not drSCDR.Read = False
            lviX = New ListViewItem
            lviX.Text = CStr(drSCDR.Item("PLZID"))
            lviX.SubItems.Add(NullToNula(drSCDR.Item("Godina")))
            lviX.SubItems.Add(NullToNula(drSCDR.Item("Mjesec")))
            ' The fourth column passes the same month value as the third column through Mjesec.
            lviX.SubItems.Add(Mjesec(NullToNula(drSCDR.Item("Mjesec"))))
            lviX.SubItems.Add(NullToNula(drSCDR.Item("Dio")))

            LB.Items.Add(lviX)
        End While
        drSCDR.Close()

        ' On an empty result nothing is selected, and PopulateLV then only clears LV without
        ' running a query.
        If LB.Items.Count > 0 Then LB.Items(0).Selected = True
    End Sub

    Friend Sub PopulateLV()
        Dim sPar As SqlClient.SqlParameter
        Dim drSCDR As SqlClient.SqlDataReader
        Dim lviX As ListViewItem

        ' With no selection in LB, LV is emptied and no command is created.
        If (LB.SelectedItems.Count = 0) Then
            LV.Items.Clear()
            Exit Sub
        End If

        Dim sCom As New SqlClient.SqlCommand("PlaceFBIH_LV", AppGetDB)
        sCom.CommandType = CommandType.StoredProcedure
        sPar = New SqlClient.SqlParameter("@PLZID", SqlDbType.Int)
        ' The selected item's text is the PLZID string written by PopulateLB; it is assigned to an
        ' Int parameter as text.
        sPar.Value = LB.SelectedItems(0).Text
        sCom.Parameters.Add(sPar)
        drSCDR = sCom.ExecuteReader
        sCom.Dispose()

        LV.Items.Clear()
        While Not drSCDR.Read = False
            lviX = New ListViewItem
            lviX.Text = CStr(drSCDR.Item("PLSID"))
            lviX.SubItems.Add(NullToPrazno(drSCDR.Item("UserName")))
            ' Hours are formatted with no decimals and money columns with two. For example, 1234.5
            ' shows as 1,234.50 when the regional settings use comma grouping.
            lviX.SubItems.Add(FormatNumber(NullToNula(drSCDR.Item("Sati")), 0))
            lviX.SubItems.Add(FormatNumber(NullToNula(drSCDR.Item("Bruto")), 2))
            lviX.SubItems.Add(FormatNumber(NullToNula(drSCDR.Item("Neto")), 2))
            lviX.SubItems.Add(FormatNumber(NullToNula(drSCDR.Item("Cash")), 2))

            LV.Items.Add(lviX)
        End While
        drSCDR.Close()

        ' Selects the first item only when the query returned rows.
        If LV.Items.Count > 0 Then LV.Items(0).Selected = True
    End Sub

    Private Sub PopulateCBOGodine()
        Dim daCBOHX As clsComboHolder
        Dim intX, intGodina As Integer

        cboGodina.Items.Clear()
        ' Fills a fixed range of years, giving each holder the same year string as both ID and
        ' Naziv.
        For intX = 2003 To 2025
            daCBOHX = New clsComboHolder
            daCBOHX.ID = CStr(intX)
            daCBOHX.Naziv = CStr(intX)
            cboGodina.Items.Add(daCBOHX)
        Next

        intGodina = DateAndTime.Now.Year
        ' A current year outside the range falls back to 2025. For example, a clock reading 2030
        ' selects 2025, so one year is always selected.
        If ((intGodina < 2003) Or intGodina > 2025) Then intGodina = 2025

        For intX = 0 To cboGodina.Items.Count - 1
            ' Items are Object, so id is late-bound and its string is compared with the integer
            ' year. The loop stops at the first match.
            If cboGodina.Items(intX).id <> "%" AndAlso cboGodina.Items(intX).id = intGodina Then
                cboGodina.SelectedIndex = intX
                Exit For
            End If
        Next intX
    End Sub

    Private Sub PopulateCBOMjesec()
        Dim daCBOHX As clsComboHolder
        Dim intX As Integer

        cboMjesec.Items.Clear()
        ' Month IDs run from 1 to 12 and show Mjesec text; the first month is selected by default.
        For intX = 1 To 12
            daCBOHX = New clsComboHolder
            daCBOHX.ID = CStr(intX)
            daCBOHX.Naziv = Mjesec(intX)
            cboMjesec.Items.Add(daCBOHX)
        Next

        cboMjesec.SelectedIndex = 0
    End Sub

    Private Sub PopulateCBODio()
        Dim daCBOHX As clsComboHolder
        Dim intX As Integer

        cboDio.Items.Clear()
        ' Dio IDs run from 1 to 9, and the first is selected by default.
        For intX = 1 To 9
            daCBOHX = New clsComboHolder
            daCBOHX.ID = CStr(intX)
            daCBOHX.Naziv = CStr(intX)
            cboDio.Items.Add(daCBOHX)
        Next

        cboDio.SelectedIndex = 0
    End Sub

    Private Sub cmdNewZag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewZag.Click
        'nije aktivno zaglavlje - dodavanje
        If pnlZag.Enabled = False Then
            ' The value "-1" in lblCodeZag marks a new entry; SaveZag reads it to choose between
            ' the new and the existing path.
            lblCodeZag.Text = "-1"

            ' Passing True for Novi unlocks the year, month and Dio combos, so they can be changed
            ' only for a new entry. ClearZag then writes the default values.
            LockZag(True, True)
            ClearZag()

            'namjesta focus
            cboGodina.Focus()
        End If
    End Sub

    Private Sub cmdModifyZag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModifyZag.Click
        'nije aktivno zaglavlje - ispravi
        If pnlZag.Enabled = False Then Call ModifyZag()
    End Sub

    Private Sub cmdNewSta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewSta.Click
        ' In pnlZag mode this button saves the panel instead of adding an item.
        If pnlZag.Enabled = True Then
            Call SaveZag()
            Exit Sub
        End If

        ' In pnlSta mode it saves the item for the selected LB row. Outside both modes, and only
        ' with an LB row selected, it opens PlaceFBIHServisi owned by this form.
        If pnlSta.Visible = True Then
            Call SaveSta(LB.SelectedItems(0).Text, True)
        ElseIf LB.SelectedItems.Count <> 0 Then
            Try
                ' Any exception from closing is swallowed so that Show still runs.
                PlaceFBIHServisi.Close()
            Catch ExCError As Exception
            End Try

            PlaceFBIHServisi.Owner = Me
            PlaceFBIHServisi.Show()
            PlaceFBIHServisi.BringToFront()
        End If
    End Sub

    Private Sub cmdModifySta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModifySta.Click
        'aktivno zaglavlje - otkaz
        If pnlZag.Enabled = True Then
            ' In pnlZag mode this button cancels: leaving the mode re-enables the lists and
            ' buttons and calls LoadZag.
            Call LockZag(False, False)
            Sviraj("OTKAZ")
            Exit Sub
        End If

        ' Otherwise it cancels pnlSta mode, or outside both modes passes the selected LV item's
        ' PLSID text to ModifySta.
        If pnlSta.Visible = True Then
            'aktivna stavka - otkaz
            Call LockSta(False)
        Else
            'neaktivna stavka - ispravi
            If LV.SelectedItems.Count > 0 Then Call ModifySta(LV.SelectedItems.Item(0).Text)
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Sviraj("IZLAZ")
        Me.Close()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' Printing requires an LB selection.
        If LB.SelectedItems.Count = 0 Then Exit Sub
        Call Print()
    End Sub

    Friend Sub ClearSta()
        ' Resets every item field. The first rate starts at 100 and the other rates at 0, while
        ' txtOstStopa and the name, bank, account and PNB fields are emptied instead of zeroed.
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
        txtOstStopa.Text = ""
        txtOstIznos.Text = FormatNumber(0, 2)
        txtSATI.Text = FormatNumber(0, 0)
        txtBruto.Text = FormatNumber(0, 2)
        txtPIORSta.Text = FormatNumber(0, 2)
        txtZDRRSta.Text = FormatNumber(0, 2)
        txtNEZRSta.Text = FormatNumber(0, 2)
        txtPorezSta.Text = FormatNumber(0, 2)
        txtPorezNSta.Text = FormatNumber(0, 2)
        txtPorezVSta.Text = FormatNumber(0, 2)
        txtNeto.Text = FormatNumber(0, 2)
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
        txtMasa.Text = FormatNumber(0, 2)
        txtCash.Text = FormatNumber(0, 2)
    End Sub

    Private Sub ClearZag()
        ' Writes the defaults for a new entry. Rates from txtPIOR to txtPorezV are shown with
        ' three decimals; the other fields use 0 or 2 decimals.
        txtFondSati.Text = FormatNumber(160, 0)
        txtOsnovica.Text = FormatNumber(1, 2)

        txtPIOR.Text = FormatNumber(24, 3)
        txtZDRR.Text = FormatNumber(15, 3)
        txtNEZR.Text = FormatNumber(1, 3)

        txtPorez.Text = FormatNumber(10, 3)
        txtPorezN.Text = FormatNumber(15, 3)
        txtPorezV.Text = FormatNumber(2, 3)

        txtZDRF.Text = FormatNumber(0, 2)
        txtPIOF.Text = FormatNumber(2300, 2)
        txtNEZF.Text = FormatNumber(10000, 2)
    End Sub

    ''' <summary>
    ''' Ulaz chooses between entering and leaving the mode; Novi matters only when entering.
    ''' </summary>
    Private Sub LockZag(ByVal Ulaz As Boolean, ByVal Novi As Boolean)
        If Ulaz = True Then
            'ulazak u zaglavlje
            pnlZag.Enabled = True
            ' The panel grows to a height of 452 on entry and shrinks back to 103 on leave. The
            ' lists and the other buttons are disabled so that only the save and cancel pair
            ' responds.
            pnlZag.Size = New Size(497, 452)

            cmdExit.Enabled = False
            cmdPrint.Enabled = False
            cmdNewZag.Enabled = False
            cmdModifyZag.Enabled = False

            LB.Enabled = False
            LV.Enabled = False

            ' Captions switch to resource texts 55 and 45; leaving the mode restores 218 and 42.
            cmdNewSta.Text = LoadRes(55, 0)
            cmdModifySta.Text = LoadRes(45, 0)

            ' The Esc key now triggers cmdModifySta, which cancels the active mode.
            Me.CancelButton = cmdModifySta

            If Novi = True Then
                cboGodina.Enabled = True
                cboMjesec.Enabled = True
                cboDio.Enabled = True
            Else
                cboGodina.Enabled = False
                cboMjesec.Enabled = False
                cboDio.Enabled = False
            End If
        Else
            'izlazak iz zaglavlja
            pnlZag.Enabled = False
            pnlZag.Size = New Size(497, 103)

            cmdExit.Enabled = True
            cmdPrint.Enabled = True
            cmdNewZag.Enabled = True
            cmdModifyZag.Enabled = True

            LB.Enabled = True
            LV.Enabled = True

            cmdNewSta.Text = LoadRes(218, 0)
            cmdModifySta.Text = LoadRes(42, 0)

            Me.CancelButton = cmdExit

            ' On leave the combos are re-enabled whatever state entry left them in.
            cboGodina.Enabled = True
            cboMjesec.Enabled = True
            cboDio.Enabled = True

            ' LoadZag runs on every leave, after a save and after a cancel alike.
            Call LoadZag()
        End If
    End Sub


    Private Sub LockSta(ByVal Ulaz As Boolean)
        If Ulaz = True Then
            'ulazak u stavku
            pnlSta.Location = New Point(225, 12)
            ' pnlSta is placed at a fixed point and shown while pnlZag is hidden; leaving reverses
            ' both.
            pnlSta.Visible = True

            cmdExit.Enabled = False
            cmdPrint.Enabled = False
            cmdNewZag.Enabled = False
            cmdModifyZag.Enabled = False

            LB.Enabled = False
            LV.Enabled = False

            pnlZag.Visible = False

            cmdNewSta.Text = LoadRes(55, 0)
            cmdModifySta.Text = LoadRes(45, 0)

            ' The Esc key cancels item mode through cmdModifySta; leaving the mode gives Esc back
            ' to cmdExit.
            Me.CancelButton = cmdModifySta
        Else
            'izlazak iz stavke
            pnlSta.Visible = False

            cmdExit.Enabled = True
            cmdPrint.Enabled = True
            cmdNewZag.Enabled = True
            cmdModifyZag.Enabled = True

            LB.Enabled = True
            LV.Enabled = True

            pnlZag.Visible = True

            cmdNewSta.Text = LoadRes(218, 0)
            cmdModifySta.Text = LoadRes(42, 0)

            Me.CancelButton = cmdExit
        End If
    End Sub

    Private Sub SaveZag()
        ' For a new entry, a True result from ImeObracun shows a message and keeps the mode open;
        ' otherwise NoviObracun runs and the mode ends. For an existing entry, the mode ends only
        ' when PostojeciObracun returns True, so False keeps the panel open for correction.
        If lblCodeZag.Text = "-1" Then
            'novi obračun
            If ImeObracun() = True Then
                MsgBox(LoadRes(431, -1))
            Else
                Call NoviObracun()
                Sviraj("STAVKA")
                LockZag(False, False)
            End If
        Else
            'postojeći obračun
            If PostojeciObracun() = True Then
                Sviraj("STAVKA")
                LockZag(False, False)
            End If
        End If
    End Sub
End Class
