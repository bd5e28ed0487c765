' Recalculates a payroll entry on this form from its text boxes and writes every derived amount
' back into read-only style fields. Preracun first puts defaults into empty inputs, then derives
' hour-based amounts, sums them into NETO, applies each percentage rate to NETO, and builds Bruto,
' BrutoII, the payout and Masa from those results. Each intermediate value is passed through
' FormatNumber and stored back into a Double, so later steps work on figures already rounded to
' the displayed decimals. Print reopens OptionsForm as a child of this form.
Partial Public Class PlaceFBIH
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Must run before any displayed totals are trusted, because every output field is overwritten
    ''' here from the current input text and nothing is kept between calls.
    ''' </summary>
    Friend Sub Preracun()

        ' Empty inputs are filled with a formatted zero so the CDbl conversions below have text to
        ' parse.
        If txtFondSati.Text = "" Then
            txtFondSati.Text = FormatNumber(0, 0)
        End If
        ' An empty or zero base is replaced with 1.00, so the base used in the hour formulas is
        ' never zero.
        If txtOsnovica.Text = "" Then
            txtOsnovica.Text = FormatNumber(1, 2)
        End If
        If CDbl(txtOsnovica.Text) = 0 Then
            txtOsnovica.Text = FormatNumber(1, 2)
        End If
        If txtPIOR.Text = "" Then
            txtPIOR.Text = FormatNumber(0, 3)
        End If
        If txtPIOF.Text = "" Then
            txtPIOF.Text = FormatNumber(0, 3)
        End If
        If txtZDRR.Text = "" Then
            txtZDRR.Text = FormatNumber(0, 3)
        End If
        If txtZDRF.Text = "" Then
            txtZDRF.Text = FormatNumber(0, 3)
        End If
        If txtNEZR.Text = "" Then
            txtNEZR.Text = FormatNumber(0, 3)
        End If
        If txtNEZF.Text = "" Then
            txtNEZF.Text = FormatNumber(0, 3)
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

        If txtRedSati.Text = "" Then
            txtRedSati.Text = FormatNumber(0, 3)
        End If
        If txtRedStopa.Text = "" Then
            txtRedStopa.Text = FormatNumber(0, 3)
        End If


        If txtVanSati.Text = "" Then
            txtVanSati.Text = FormatNumber(0, 3)
        End If
        If txtVanStopa.Text = "" Then
            txtVanStopa.Text = FormatNumber(0, 3)
        End If
        If txtBolSati.Text = "" Then
            txtBolSati.Text = FormatNumber(0, 3)
        End If
        If txtBolStopa.Text = "" Then
            txtBolStopa.Text = FormatNumber(0, 3)
        End If
        If txtOstSati.Text = "" Then
            txtOstSati.Text = FormatNumber(0, 3)
        End If
        If txtOstIznos.Text = "" Then
            txtOstIznos.Text = FormatNumber(0, 3)
        End If

        If txtOB1Iznos.Text = "" Then
            txtOB1Iznos.Text = FormatNumber(0, 3)
        End If
        If txtOB2Iznos.Text = "" Then
            txtOB2Iznos.Text = FormatNumber(0, 3)
        End If
        If txtOB3Iznos.Text = "" Then
            txtOB3Iznos.Text = FormatNumber(0, 3)
        End If

        If txtDOD1Iznos.Text = "" Then
            txtDOD1Iznos.Text = FormatNumber(0, 3)
        End If
        If txtDOD2Iznos.Text = "" Then
            txtDOD2Iznos.Text = FormatNumber(0, 3)
        End If

        Dim GodinaID As Integer = CInt(cboGodina.SelectedItem.ID)
        Dim MjesecID As Integer = CInt(cboMjesec.SelectedItem.ID)
        Dim DioID As Integer = CInt(cboDio.SelectedItem.ID)
        Dim UserID As Integer = CInt(lblUserID.Text)

        ' The coefficient comes from a label, not an editable box, and is multiplied into all
        ' three hour-based amounts.
        Dim KoeficijentSati As Double = CDbl(lblKoef.Text)

        Dim FondSati As Double = CDbl(txtFondSati.Text)

        Dim Osnovica As Double = CDbl(txtOsnovica.Text)

        Dim StopaPioR As Double = CDbl(txtPIOR.Text)
        Dim StopaPioF As Double = CDbl(txtPIOF.Text)
        Dim StopaZDRR As Double = CDbl(txtZDRR.Text)
        Dim StopaZDRF As Double = CDbl(txtZDRF.Text)
        Dim StopaNEZR As Double = CDbl(txtNEZR.Text)
        Dim StopaNEZF As Double = CDbl(txtNEZF.Text)
        Dim StopaPorez As Double = CDbl(txtPorez.Text)
        Dim StopaPorezN As Double = CDbl(txtPorezN.Text)
        Dim StopaPorezV As Double = CDbl(txtPorezV.Text)


        Dim SIRedniSati As Double = CDbl(txtRedSati.Text)
        Dim SIRedniProsjek As Double = 0
        ' Overtime, sick-leave and other hours and rates are read as Double, the same as regular
        ' hours, so fractional values are kept.
        Dim SIVanrSati As Double = CDbl(txtVanSati.Text)
        Dim SIVanrStopa As Double = CDbl(txtVanStopa.Text)
        Dim SIVanrProsjek As Double = 0
        Dim SIBolDaniSati As Double = CDbl(txtBolSati.Text)
        Dim SIBolDaniStopa As Double = CDbl(txtBolStopa.Text)
        Dim SIBolDaniProsjek As Double = 0

        Dim SIOstaliSati As Double = CDbl(txtOstSati.Text)
        Dim SIOstaliIznos As Double = CDbl(txtOstIznos.Text)
        Dim UkupnoSati As Integer = 0

        Dim NETO As Double = 0
        Dim PioR As Double = 0
        Dim PioF As Double = 0
        Dim ZDRR As Double = 0
        Dim ZDRF As Double = 0
        Dim NEZR As Double = 0
        Dim NEZF As Double = 0
        Dim Porez As Double = 0
        Dim PorezN As Double = 0
        Dim PorezV As Double = 0
        Dim Bruto As Double = 0
        Dim BrutoII As Double = 0
        Dim ZaIsplatu As Double = 0
        Dim Masa As Double = 0

        Dim OBIznos1 As Double = CDbl(txtOB1Iznos.Text)
        Dim OBIznos2 As Double = CDbl(txtOB2Iznos.Text)
        Dim OBIznos3 As Double = CDbl(txtOB3Iznos.Text)
        Dim DODIznos1 As Double = CDbl(txtDOD1Iznos.Text)
        Dim DODIznos2 As Double = CDbl(txtDOD2Iznos.Text)

        ' The amount is the share of the hour fund worked, times the coefficient, times the base.
        ' For example, 80 of 160 hours with coefficient 1.5 and base 400 gives 0.5 × 1.5 × 400 =
        ' 300.00. A zero fund leaves the amount at 0 instead of dividing by zero.
        If FondSati <> 0 Then SIRedniProsjek = (SIRedniSati / FondSati) * KoeficijentSati * Osnovica
        ' FormatNumber returns a string, which is converted back to Double. This rounds the stored
        ' value to two decimals before it is summed.
        SIRedniProsjek = FormatNumber(SIRedniProsjek, 2)
        txtRedIznos.Text = FormatNumber(SIRedniProsjek, 2)
        ' Overtime applies its rate as a percentage. For example, 10 of 160 hours, with
        ' coefficient 1.5, base 400 and rate 150, gives 37.5 × 150 / 100 = 56.25.
        If FondSati <> 0 Then SIVanrProsjek = (((SIVanrSati / FondSati)) * KoeficijentSati * Osnovica) * SIVanrStopa / 100
        SIVanrProsjek = FormatNumber(SIVanrProsjek, 2)
        txtVanIznos.Text = FormatNumber(SIVanrProsjek, 2)
        If FondSati <> 0 Then SIBolDaniProsjek = (SIBolDaniSati / FondSati) * KoeficijentSati * Osnovica * SIBolDaniStopa / 100
        SIBolDaniProsjek = FormatNumber(SIBolDaniProsjek, 2)
        txtBolIznos.Text = FormatNumber(SIBolDaniProsjek, 2)

        ' CInt rounds the summed hours to a whole number. Other hours are counted here, but their
        ' amount is taken directly from txtOstIznos rather than derived from hours.
        UkupnoSati = CInt(SIRedniSati + SIVanrSati + SIBolDaniSati + SIOstaliSati)
        UkupnoSati = FormatNumber(UkupnoSati, 0)
        ' With the example values, NETO is 300.00 + 56.25 + 0 + 0 = 356.25.
        NETO = SIRedniProsjek + SIVanrProsjek + SIBolDaniProsjek + SIOstaliIznos
        NETO = FormatNumber(NETO, 2)

        txtSATI.Text = FormatNumber(UkupnoSati, 0)
        txtNETO.Text = FormatNumber(NETO, 2)

        ' Every rate is a percentage of NETO, rounded to cents. For example, a rate of 4 on 356.25
        ' gives 14.25.
        PioR = FormatNumber(NETO * StopaPioR / 100, 2)
        PioF = FormatNumber(NETO * StopaPioF / 100, 2)
        ZDRR = FormatNumber(NETO * StopaZDRR / 100, 2)
        ZDRF = FormatNumber(NETO * StopaZDRF / 100, 2)
        NEZR = FormatNumber(NETO * StopaNEZR / 100, 2)
        NEZF = FormatNumber(NETO * StopaNEZF / 100, 2)
        Porez = FormatNumber(NETO * StopaPorez / 100, 2)
        PorezN = FormatNumber(NETO * StopaPorezN / 100, 2)
        PorezV = FormatNumber(NETO * StopaPorezV / 100, 2)

        txtPIORSta.Text = FormatNumber(PioR, 2)
        txtPIOFSta.Text = FormatNumber(PioF, 2)
        txtZDRRSta.Text = FormatNumber(ZDRR, 2)
        txtZDRFSta.Text = FormatNumber(ZDRF, 2)
        txtNEZRSta.Text = FormatNumber(NEZR, 2)
        txtNEZFSta.Text = FormatNumber(NEZF, 2)
        txtPorezSta.Text = FormatNumber(Porez, 2)
        txtPorezNSta.Text = FormatNumber(PorezN, 2)
        txtPorezVSta.Text = FormatNumber(PorezV, 2)

        ' Bruto adds only the R-suffixed items and the three Porez items to NETO. The F-suffixed
        ' items are left for BrutoII.
        Bruto = NETO + PioR + ZDRR + NEZR + Porez + PorezN + PorezV
        Bruto = FormatNumber(Bruto, 2)
        txtBruto.Text = FormatNumber(Bruto, 2)

        BrutoII = Bruto + PioF + ZDRF + NEZF
        BrutoII = FormatNumber(BrutoII, 2)
        txtBrutoII.Text = FormatNumber(BrutoII, 2)

        ' The payout starts from NETO, subtracts the three OB amounts and adds the two DOD
        ' amounts. It does not depend on Bruto.
        ZaIsplatu = NETO - OBIznos1 - OBIznos2 - OBIznos3 + DODIznos1 + DODIznos2
        ZaIsplatu = FormatNumber(ZaIsplatu, 2)
        txtCash.Text = FormatNumber(ZaIsplatu, 2)

        ' Masa adds the DOD amounts on top of BrutoII but ignores the OB deductions.
        Masa = BrutoII + DODIznos1 + DODIznos2
        Masa = FormatNumber(Masa, 2)
        txtMasa.Text = FormatNumber(Masa, 2)

    End Sub

    Private Sub Print()
        ' Any exception from closing an existing OptionsForm is swallowed, so the form is always
        ' configured and shown below.
        Try
            OptionsForm.Close()
        Catch ex As Exception

        End Try
        OptionsForm.Owner = Me
        ' SetPosiljalac is told the request comes from "Place", with 0 as its second argument.
        OptionsForm.SetPosiljalac("Place", 0)
        OptionsForm.Show()
        OptionsForm.BringToFront()
    End Sub

End Class
