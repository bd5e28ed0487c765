' Shows wage-sheet headers (year, month, part) in LB and the lines of the selected header in LV,
' each filled from a stored procedure, and lets the user add or edit headers in pnlZag. LockZag
' switches the form between browsing and header editing by enabling pnlZag, resizing it, disabling
' navigation and swapping the captions and roles of cmdNewSta and cmdModifySta. Because of this,
' both click handlers branch on pnlZag.Enabled and pnlSta.Visible to decide whether they save,
' cancel or open a window. lblCodeZag holds "-1" while a new header is being entered. PopulateLB
' must run before PopulateLV, which reads the ID of the selected LB row.
Partial Public Class PlaceFBIH
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets captions from LoadRes; ColumnHeader1 to 5 match the five LB columns written by
    ''' PopulateLB, and 6 to 10 match the five LV columns written by PopulateLV.
    ''' </summary>
    Private Sub Resursi()

      Me.Text = LoadRes(372, -1) & " (FBiH)"
      ' Escape closes the form while browsing; LockZag moves this to cmdModifySta during header
      ' editing and back afterwards.
      Me.CancelButton = cmdExit

      cmdNewZag.Text = LoadRes(41, cvbZero)
      cmdModifyZag.Text = LoadRes(42, cvbZero)
      cmdNewSta.Text = LoadRes(218, cvbZero)
      cmdModifySta.Text = LoadRes(42, cvbZero)
      cmdPrint.Text = LoadRes(44, cvbZero)
      cmdExit.Text = LoadRes(22, cvbZero)

      ColumnHeader1.Text = "ID"
      ColumnHeader2.Text = LoadRes(177, -1)
      ColumnHeader3.Text = "Mjesec"
      ColumnHeader4.Text = LoadRes(409, -1)
      ColumnHeader5.Text = LoadRes(410, -1)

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

      lblTitleSati.Text = LoadRes(377, -1)
      lblTitleStopa.Text = LoadRes(199, -1)
      lblTitleIznos.Text = LoadRes(295, -1)

      lblRed.Text = LoadRes(422, -1) & ":"
      lblVan.Text = LoadRes(423, -1) & ":"
      lblBol.Text = LoadRes(424, -1) & ":"

      lblUkupno.Text = LoadRes(411, -1) & ":"

      lblPIOSta.Text = LoadRes(416, -1) & ":"
      lblZdrSta.Text = LoadRes(415, -1) & ":"
      lblNezSta.Text = LoadRes(417, -1) & ":"
      ' One label covers three tax rates, joined with slashes, because the line panel shows them
      ' together.
      lblPorezSta.Text = LoadRes(418, -1) & "/" & LoadRes(419, -1) & "/" & LoadRes(627, -1) & ":"

      lblBruto.Text = LoadRes(425, -1) & ":"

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

    ''' <summary>
    ''' For users whose PL is 1, sets MyReadOnly and hides the four editing buttons; Print and Exit
    ''' stay available.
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
    ''' Fills LB with one row per header, where the row text is PLZID and the subitems are year,
    ''' month number, month name and part. Null columns become values through NullToNula.
    ''' </summary>
    Private Sub PopulateLB()

      Dim SQL As String = "PlaceFBIH_LB"
      Dim SQLC As New SqlClient.SqlCommand(SQL, AppGetDB)
      SQLC.CommandType = CommandType.StoredProcedure
      Dim SQLDR As SqlClient.SqlDataReader = SQLC.ExecuteReader
      SQLC.Dispose()
      Dim LI As ListViewItem

      LB.Items.Clear()
      Do While SQLDR.Read
        LI = New ListViewItem
        ' This text is the key that PopulateLV and cmdNewSta_Click later pass on as the header ID.
        LI.Text = SQLDR("PLZID")
        LI.SubItems.Add(NullToNula(SQLDR("Godina")))
        LI.SubItems.Add(NullToNula(SQLDR("Mjesec")))
        LI.SubItems.Add(Mjesec(NullToNula(SQLDR("Mjesec"))))
        LI.SubItems.Add(NullToNula(SQLDR("Dio")))
        LB.Items.Add(LI)
      Loop
      SQLDR.Close()

      ' Selecting the first row gives PopulateLV a header to read; with no rows nothing is
      ' selected and PopulateLV clears LV.
      If LB.Items.Count > 0 Then
        LB.Items(0).Selected = True
      End If

    End Sub

    ''' <summary>
    ''' With no LB selection it clears LV and returns, so LV never shows lines of a header that is
    ''' not selected.
    ''' </summary>
    Friend Sub PopulateLV()

      If LB.SelectedItems.Count = 0 Then
        LV.Items.Clear()
        Exit Sub
      End If

      Dim SQL As String = "PlaceFBIH_LV"
      Dim SQLC As New SqlClient.SqlCommand(SQL, AppGetDB)
      SQLC.CommandType = CommandType.StoredProcedure
      Dim SQLP As SqlClient.SqlParameter
      SQLP = New SqlClient.SqlParameter("@PLZID", SqlDbType.Int)
      ' The row text is a string, so it is converted to the Int parameter @PLZID when the command
      ' runs.
      SQLP.Value = LB.SelectedItems(0).Text
      SQLC.Parameters.Add(SQLP)
      Dim SQLDR As SqlClient.SqlDataReader = SQLC.ExecuteReader
      SQLC.Dispose()
      Dim LI As ListViewItem

      LV.Items.Clear()
      Do While SQLDR.Read
        LI = New ListViewItem
        LI.Text = SQLDR("PLSID")
        LI.SubItems.Add(NullToPrazno(SQLDR("UserName")))
        ' Hours are shown with no decimals and amounts with two, matching the formats ClearSta
        ' uses.
        LI.SubItems.Add(FormatNumber(NullToNula(SQLDR("Sati")), 0))
        LI.SubItems.Add(FormatNumber(NullToNula(SQLDR("Neto")), 2))
        LI.SubItems.Add(FormatNumber(NullToNula(SQLDR("Cash")), 2))
        LV.Items.Add(LI)
      Loop
      SQLDR.Close()

      If LV.Items.Count > 0 Then
        LV.Items(0).Selected = True
      End If

    End Sub

    ''' <summary>
    ''' Offers the fixed years 2003 to 2025 and preselects the current year if it falls in that
    ''' range.
    ''' </summary>
    Private Sub PopulateCBOGodine()

      Dim CH As clsComboHolder
      Dim I As Integer
      Dim N As Integer

      cboGodina.Items.Clear()

      For I = 2003 To 2025
        CH = New clsComboHolder
        CH.ID = I
        CH.Naziv = I
        cboGodina.Items.Add(CH)
      Next

      N = Now.Year

      ' A year outside the list is clamped to 2025, so in 2030 the last item (index 22) is
      ' selected.
      If N < 2003 Or N > 2025 Then N = 2025

      For I = 0 To cboGodina.Items.Count - 1
        If cboGodina.Items(I).id <> "%" Then
          If cboGodina.Items(I).id = N Then
            cboGodina.SelectedIndex = I
            Exit Sub
          End If
        End If
      Next

    End Sub

    ''' <summary>
    ''' Item IDs are month numbers 1 to 12 and names come from Mjesec; January is preselected.
    ''' </summary>
    Private Sub PopulateCBOMjesec()

      Dim CH As clsComboHolder
      Dim I As Integer

      cboMjesec.Items.Clear()

      For I = 1 To 12
        CH = New clsComboHolder
        CH.ID = I
        CH.Naziv = Mjesec(I)
        cboMjesec.Items.Add(CH)
      Next
      cboMjesec.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Offers parts 1 to 9 with part 1 preselected.
    ''' </summary>
    Private Sub PopulateCBODio()

      Dim CH As clsComboHolder
      Dim I As Integer

      cboDio.Items.Clear()

      For I = 1 To 9
        CH = New clsComboHolder
        CH.ID = I
        CH.Naziv = I
        cboDio.Items.Add(CH)
      Next

      cboDio.SelectedIndex = 0

    End Sub

    Private Sub cmdNewZag_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNewZag.Click

      ' Ignored while a header is already being edited.
      If pnlZag.Enabled = True Then Exit Sub

      ' "-1" marks the header as new for the save path.
      lblCodeZag.Text = "-1"
      ' Novi = True unlocks year, month and part, which can only be chosen for a new header.
      LockZag(True, True)
      ClearZag()

      cboGodina.Focus()

    End Sub

    Private Sub cmdModifyZag_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdModifyZag.Click

      ' Editing an existing header leaves year, month and part locked, so focus goes to the fund
      ' of hours.
      If pnlZag.Enabled = True Then Exit Sub

      LockZag(True, False)
      txtFondSati.Focus()

    End Sub

    ''' <summary>
    ''' This button has three roles: saving the header while pnlZag is enabled, saving a line with
    ''' the selected header ID while pnlSta is visible, and otherwise opening PlaceFBIHServisi.
    ''' </summary>
    Private Sub cmdNewSta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNewSta.Click

      If pnlZag.Enabled Then
        SaveZag()
      ElseIf pnlSta.Visible Then
        SaveSta(LB.SelectedItems(0).Text, True)
      Else
        Dim Ex As Exception
        If LB.SelectedItems.Count = 0 Then Exit Sub
        Try
          ' Any earlier instance is closed first, and any error from that is ignored, so Show
          ' starts it afresh with this form as owner.
          PlaceFBIHServisi.Close()
        Catch Ex
        End Try
        PlaceFBIHServisi.Owner = Me
        PlaceFBIHServisi.Show()
        PlaceFBIHServisi.BringToFront()
      End If

    End Sub

    Private Sub cmdModifySta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdModifySta.Click

      ' While a header is being edited, this button is the cancel action: LockZag(False, False)
      ' leaves edit mode and reloads the header.
      If pnlZag.Enabled Then
        LockZag(False, False)
        Sviraj("OTKAZ")
      ElseIf pnlSta.Visible Then
        LockSta(False)
      Else
        ' Outside both edit modes it opens the selected LV line for editing; it does nothing if no
        ' line is selected.
        If LV.SelectedItems.Count = 0 Then Exit Sub
        ModifySta(LV.SelectedItems(0).Text)
      End If

    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click

      Sviraj("IZLAZ")
      Me.Close()

    End Sub

    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

      ' Printing needs a selected header.
      If LB.SelectedItems.Count = 0 Then Exit Sub
      Print()

    End Sub


    ''' <summary>
    ''' Resets every line field, with a 100 percent rate for regular hours and 0 for the others. It
    ''' also blanks the text of the three OB groups and the two DOD groups and zeroes their amounts.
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

    ''' <summary>
    ''' Sets default values for a new header: a fund of 160 hours, the base from MojaFirma and fixed
    ''' rates with three decimals.
    ''' </summary>
    Private Sub ClearZag()

      txtFondSati.Text = FormatNumber(160, 0)
      txtOsnovica.Text = FormatNumber(MojaFirma.Osnovica, 2)
      txtPIOR.Text = FormatNumber(25.0, 3)
      txtZDRR.Text = FormatNumber(19.118, 3)
      txtNEZR.Text = FormatNumber(2.941, 3)
      txtPIOF.Text = FormatNumber(10.294, 3)
      txtZDRF.Text = FormatNumber(5.882, 3)
      txtNEZF.Text = FormatNumber(0.735, 3)
      txtPorez.Text = FormatNumber(5.0, 3)
      txtPorezN.Text = FormatNumber(0.5, 3)
      txtPorezV.Text = FormatNumber(0.5, 3)

    End Sub

    ''' <summary>
    ''' Ulaz = True enters header editing: it enlarges pnlZag to 452 pixels high, disables the lists
    ''' and navigation buttons, and gives the two lower buttons their save and cancel captions. Ulaz
    ''' = False reverses all of this.
    ''' </summary>
    Private Sub LockZag(ByVal Ulaz As Boolean, ByVal Novi As Boolean)

      If Ulaz = True Then

        pnlZag.Enabled = True
        pnlZag.Size = New System.Drawing.Size(497, 452)

        cmdExit.Enabled = False
        cmdPrint.Enabled = False
        cmdNewZag.Enabled = False
        cmdModifyZag.Enabled = False

        LB.Enabled = False
        LV.Enabled = False

        cmdNewSta.Text = LoadRes(55, cvbZero)
        cmdModifySta.Text = LoadRes(45, cvbZero)
        ' Escape now triggers cmdModifySta, which cancels the header edit.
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

        pnlZag.Enabled = False
        ' The 103-pixel height shows only the top of the header panel while browsing.
        pnlZag.Size = New System.Drawing.Size(497, 103)

        cmdExit.Enabled = True
        cmdPrint.Enabled = True
        cmdNewZag.Enabled = True
        cmdModifyZag.Enabled = True

        LB.Enabled = True
        LV.Enabled = True

        'NEW
        cmdNewSta.Text = LoadRes(218, cvbZero)
        'MODIFY
        cmdModifySta.Text = LoadRes(42, cvbZero)
        Me.CancelButton = cmdExit

        cboGodina.Enabled = True
        cboMjesec.Enabled = True
        cboDio.Enabled = True

        ' Every exit from header editing through this method ends by calling LoadZag.
        LoadZag()

      End If


    End Sub

  End Class
