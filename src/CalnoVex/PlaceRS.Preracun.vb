' Computes one employee's pay on the PlaceRS form, checks whether a payroll header exists for the
' chosen period, and opens the print options window. Preracun reads hours, rates, base,
' coefficient and deduction figures from text boxes. From these it derives gross pay,
' contributions, taxes, net pay, cash paid and total cost, and writes each result back to its own
' text box. ImeObracun runs a parameterised query keyed on the item IDs of the year, month and
' part combo boxes. Print reopens the options form with this form as its owner.
Imports System.Data.SqlClient
Partial Public Class PlaceRS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes every payroll figure from the form's text boxes and returns nothing, so its
    ''' output exists only in the result boxes. Each intermediate value is rounded to two decimals
    ''' through FormatNumber before reuse, so later sums use the same figures shown on screen.
    ''' </summary>
    Friend Sub Preracun()

        ' Each empty input gets a formatted zero so the CDbl and CInt conversions below have a
        ' number to parse; the base defaults to 1 instead.
        If txtFondSati.Text = "" Then txtFondSati.Text = FormatNumber(0, 0)
        If txtOsnovica.Text = "" Then txtOsnovica.Text = FormatNumber(1, 2)
        ' The comparison converts the text to a number, so a base entered as zero is also replaced
        ' by 1.
        If txtOsnovica.Text = 0 Then txtOsnovica.Text = FormatNumber(1, 2)
        If txtPIOR.Text = "" Then txtPIOR.Text = FormatNumber(0, 3)
        If txtZDRR.Text = "" Then txtZDRR.Text = FormatNumber(0, 3)
        If txtNEZR.Text = "" Then txtNEZR.Text = FormatNumber(0, 3)
        If txtPorez.Text = "" Then txtPorez.Text = FormatNumber(0, 3)
        If txtPorezN.Text = "" Then txtPorezN.Text = FormatNumber(0, 3)
        If txtPorezV.Text = "" Then txtPorezV.Text = FormatNumber(0, 3)
        If txtRedSati.Text = "" Then txtRedSati.Text = FormatNumber(0, 3)
        If txtRedStopa.Text = "" Then txtRedStopa.Text = FormatNumber(0, 3)
        If txtVanSati.Text = "" Then txtVanSati.Text = FormatNumber(0, 3)
        If txtVanStopa.Text = "" Then txtVanStopa.Text = FormatNumber(0, 3)
        If txtBolSati.Text = "" Then txtBolSati.Text = FormatNumber(0, 3)
        If txtBolStopa.Text = "" Then txtBolStopa.Text = FormatNumber(0, 3)
        If txtOstSati.Text = "" Then txtOstSati.Text = FormatNumber(0, 3)
        If txtOstIznos.Text = "" Then txtOstIznos.Text = FormatNumber(0, 3)
        If txtOB1Iznos.Text = "" Then txtOB1Iznos.Text = FormatNumber(0, 3)
        If txtOB2Iznos.Text = "" Then txtOB2Iznos.Text = FormatNumber(0, 3)
        If txtOB3Iznos.Text = "" Then txtOB3Iznos.Text = FormatNumber(0, 3)
        If txtDOD1Iznos.Text = "" Then txtDOD1Iznos.Text = FormatNumber(0, 3)
        If txtDOD2Iznos.Text = "" Then txtDOD2Iznos.Text = FormatNumber(0, 3)
        If txtZDRF.Text = "" Then txtZDRF.Text = FormatNumber(0, 2)
        If txtPIOF.Text = "" Then txtPIOF.Text = FormatNumber(0, 2)
        If txtNEZF.Text = "" Then txtNEZF.Text = FormatNumber(0, 2)

        Dim iGod As Integer = cboGodina.SelectedItem.ID
        Dim iMj As Integer = cboMjesec.SelectedItem.ID
        Dim iDio As Integer = cboDio.SelectedItem.ID
        Dim iBrojReda As Integer = CInt(lblUserID.Text)

        Dim dKoef As Double = CDbl(lblKoef.Text)

        Dim dFondSati As Double = CDbl(txtFondSati.Text)
        Dim dOsnovica As Double = CDbl(txtOsnovica.Text)

        Dim dPorez As Double = 0
        Dim dPorezN As Double = 0
        Dim dPIOR As Double = CDbl(txtPIOR.Text)
        Dim dZDRR As Double = CDbl(txtZDRR.Text)
        Dim dNEZR As Double = CDbl(txtNEZR.Text)
        Dim dPorezi As Double = CDbl(txtPorez.Text)
        Dim dPorezNi As Double = CDbl(txtPorezN.Text)
        Dim dPorezVi As Double = CDbl(txtPorezV.Text)

        'fond sati bruto osnova
        Dim dRedSati As Double = CDbl(txtRedSati.Text)
        Dim dRedIznos As Double = 0

        ' CInt rounds overtime, sick and other hours to whole numbers, so fractional hours
        ' entered here are lost; their rates keep their decimals.
        Dim iVanSati As Integer = CInt(txtVanSati.Text)
        Dim iVanStopa As Double = CDbl(txtVanStopa.Text)
        Dim dVanIznos As Double = 0

        Dim iBolSati As Integer = CInt(txtBolSati.Text)
        Dim iBolStopa As Double = CDbl(txtBolStopa.Text)
        Dim dBolIznos As Double = 0

        Dim iOstSati As Integer = CInt(txtOstSati.Text)
        Dim dOstIznos As Double = CDbl(txtOstIznos.Text)
        Dim iSati As Integer = 0

        Dim dPIOS As Double = 0
        Dim dZDRS As Double = 0
        Dim dNEZS As Double = 0
        Dim dOsPrih As Double = 0
        Dim dPorezS As Double = 0
        Dim dNeto As Double = 0
        Dim dPorezNS As Double = 0
        Dim dPorezVS As Double = 0
        Dim dOsnPorez As Double = 0
        Dim dOsnPorezN As Double = 0
        Dim dCash As Double = 0
        Dim dBruto As Double = 0
        Dim dMasa As Double = 0

        Dim dOB1Iznos As Double = CDbl(txtOB1Iznos.Text)
        Dim dOB2Iznos As Double = CDbl(txtOB2Iznos.Text)
        Dim dOB3Iznos As Double = CDbl(txtOB3Iznos.Text)
        Dim dDOD1Iznos As Double = CDbl(txtDOD1Iznos.Text)
        Dim dDOD2Iznos As Double = CDbl(txtDOD2Iznos.Text)
        Dim dZDRF As Double = CDbl(txtZDRF.Text)
        Dim dPIOF As Double = CDbl(txtPIOF.Text)
        Dim dNEZF As Double = CDbl(txtNEZF.Text)

        ' Regular pay is the worked share of the hours fund times the coefficient times the base.
        ' For example, 80 of 160 hours with coefficient 2 and base 500 gives 0.5*2*500 = 500. A
        ' zero fund yields 0 rather than a division by zero.
        dRedIznos = If(dFondSati = 0, 0, ((dRedSati / dFondSati) * dKoef) * dOsnovica)
        dRedIznos = FormatNumber(dRedIznos, 2)
        txtRedIznos.Text = FormatNumber(dRedIznos, 2)
        ' Overtime uses the same hourly share, scaled by its percentage rate: 8 of 160 hours,
        ' coefficient 2, base 500 and rate 150 gives 0.05*2*500*1.5 = 75.
        dVanIznos = If(dFondSati = 0, 0, ((iVanSati / dFondSati) * dKoef) * dOsnovica * iVanStopa / 100)
        dVanIznos = FormatNumber(dVanIznos, 2)
        txtVanIznos.Text = FormatNumber(dVanIznos, 2)
        ' Sick pay follows the overtime formula with its own rate.
        dBolIznos = If(dFondSati = 0, 0, ((iBolSati / dFondSati) * dKoef) * dOsnovica * iBolStopa / 100)
        dBolIznos = FormatNumber(dBolIznos, 2)
        txtBolIznos.Text = FormatNumber(dBolIznos, 2)
        ' The hours total counts the other hours, but the other pay is an entered amount and is
        ' not derived from those hours.
        iSati = CInt(dRedSati + iVanSati + iBolSati + iOstSati)
        iSati = FormatNumber(iSati, 0)
        ' Gross is the three derived amounts plus the entered other amount.
        dBruto = dRedIznos + dVanIznos + dBolIznos + dOstIznos
        dBruto = FormatNumber(dBruto, 2)
        txtSATI.Text = FormatNumber(iSati, 0)
        txtBruto.Text = FormatNumber(dBruto, 2)
        ' Contributions and the V tax are percentages of gross; for example, a rate of 17 on a
        ' gross of 1000 gives 170.
        dPIOS = dBruto * dPIOR / 100
        dPIOS = FormatNumber(dPIOS, 2)
        dZDRS = dBruto * dZDRR / 100
        dZDRS = FormatNumber(dZDRS, 2)
        dNEZS = dBruto * dNEZR / 100
        dNEZS = FormatNumber(dNEZS, 2)
        dPorezVS = dBruto * dPorezVi / 100
        dPorezVS = FormatNumber(dPorezVS, 2)
        'UMANJENJE
        dOsPrih = dBruto - dPIOS - dZDRS - dNEZS - dPorezVS
        dOsPrih = FormatNumber(dOsPrih, 2)
        'LICNI ODBICI
        dOsnPorezN = dBruto - dPIOF
        If dOsnPorezN < 0 Then dOsnPorezN = 0
        dOsnPorez = dBruto - dOsnPorezN - dZDRF
        If dOsnPorez < 0 Then dOsnPorez = 0
        'PB
        dPorezS = dOsnPorez * dPorezi / 100
        dPorezS = FormatNumber(dPorezS, 2)
        dPorezNS = dOsnPorezN * dPorezNi / 100
        dPorezNS = FormatNumber(dPorezNS, 2)
        txtPIORSta.Text = FormatNumber(dPIOS, 2)
        txtZDRRSta.Text = FormatNumber(dZDRS, 2)
        txtNEZRSta.Text = FormatNumber(dNEZS, 2)
        txtPorezSta.Text = FormatNumber(dPorezS, 2)
        txtPorezNSta.Text = FormatNumber(dPorezNS, 2)
        txtPorezVSta.Text = FormatNumber(dPorezVS, 2)
        ' Net pay is the income base minus both taxes.
        dOsPrih = dOsPrih - dPorezS - dPorezNS
        txtNeto.Text = FormatNumber(dOsPrih, 2)
        txtBruto.Text = FormatNumber(dBruto, 2)
        ' Cash paid starts from net, subtracts the three OB amounts and adds the two DOD amounts.
        dCash = dOsPrih - dOB1Iznos - dOB2Iznos - dOB3Iznos + dDOD1Iznos + dDOD2Iznos
        dCash = FormatNumber(dCash, 2)
        txtCash.Text = FormatNumber(dCash, 2)
        ' Total cost adds only the DOD amounts to gross; the OB amounts do not change it.
        dMasa = dBruto + dDOD1Iznos + dDOD2Iznos
        dMasa = FormatNumber(dMasa, 2)
        txtMasa.Text = FormatNumber(dMasa, 2)

    End Sub

    ''' <summary>
    ''' Returns True when tblPlaZag_FBIH holds at least one row matching the selected year, month
    ''' and part IDs, and False when no row matches.
    ''' </summary>
    Private Function ImeObracun() As Boolean
        Dim bImeObr As Boolean = False
        Dim sSQL As String
        Dim READER As SqlDataReader
        Dim iGodina As Integer = cboGodina.SelectedItem.ID
        Dim iMjesec As Integer = cboMjesec.SelectedItem.ID
        Dim iDio As Integer = cboDio.SelectedItem.ID

        sSQL = "SELECT GODINA, MJESEC, DIO "
        sSQL &= "FROM dbo.tblPlaZag_FBIH "
        sSQL &= "WHERE GODINA=@GODINA AND MJESEC=@MJESEC AND DIO=@DIO"
        Dim MyCMD As New SqlCommand(sSQL, AppGetDB())
        MyCMD.CommandType = CommandType.Text
        MyCMD.Parameters.AddWithValue("@GODINA", iGodina)
        MyCMD.Parameters.AddWithValue("@MJESEC", iMjesec)
        MyCMD.Parameters.AddWithValue("@DIO", iDio)
        READER = MyCMD.ExecuteReader()
        MyCMD.Dispose()
        ' The loop only sets the flag, so any number of matching rows gives True.
        Do While READER.Read()
            'obracun je ime
            bImeObr = True

        Loop
        READER.Close()
        Return bImeObr
    End Function
    Private Sub Print()
        ' Any options form already open is closed first; an exception from closing it is swallowed
        ' so the form is still shown.
        Try : OptionsForm.Close() : Catch ex As Exception : End Try
        OptionsForm.Owner = Me
        ' The sender key "Place" and 0 are passed before Show, so the options form is set up
        ' before it appears.
        OptionsForm.SetPosiljalac("Place", 0)
        OptionsForm.Show()
        OptionsForm.BringToFront()
    End Sub

End Class
